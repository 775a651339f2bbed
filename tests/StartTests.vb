''' <summary>
''' Checks that frmSelectSchool opens General Information only for a whole-number EMIS number and
''' closes itself when it does.
''' </summary>
Public Class StartTests
    Inherits FormDriver

    <Fact>
    Public Sub EmisNumberOpensGeneralInformationForThatCentre()
        ' Uses 500124 rather than the 500123 set by FormDriver, to show that gEmisnumber is taken
        ' from the text box.
        DataAccess.ExecuteNonResultQuery("INSERT INTO tbl_General_Information(NatEmis, ProvinceCD, Centres_Name) VALUES(?, ?, ?)", 500124, 7, "Known Centre")
        Dim start As New frmSelectSchool()
        start.Show()
        start.txtEmis.Text = "500124"

        start.cmdOpen.PerformClick()

        Dim info As frmGeneralInfo2 = OpenForm(Of frmGeneralInfo2)()
        Assert.Equal("Known Centre", info.CentreName.Text)
        Assert.Equal("500124", gEmisnumber)
        Assert.True(start.IsDisposed)
    End Sub

    <Fact>
    Public Sub EmptyEmisNumberIsRefused()
        Dim start As New frmSelectSchool()
        start.Show()

        ' An empty box fails Integer.TryParse, so one message appears and the start form stays
        ' open.
        start.cmdOpen.PerformClick()

        Assert.Single(Messages)
        Assert.Null(OpenForm(Of frmGeneralInfo2)())
        Assert.False(start.IsDisposed)
    End Sub
End Class
