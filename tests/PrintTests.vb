Public Class PrintTests
    Inherits FormDriver

    <Fact>
    Public Sub PrintPageWritesThePageWithTheValuesTyped()
        Dim page As String = Path.Combine(Path.GetTempPath(), "Printer.png")
        File.Delete(page)
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        form.CentreName.Text = "St Mary's"

        form.cmdPrintPage.PerformClick()

        ' The centre name is printed at 2100 by 1530 twips: 146 by 106 dots at 100 to the inch.
        Using picture As New Bitmap(page)
            Assert.Equal(New Size(827, 1169), picture.Size)
            Assert.Contains(Enumerable.Range(146, 60), Function(x) picture.GetPixel(x, 115).GetBrightness() < 0.5)
        End Using
    End Sub
End Class
