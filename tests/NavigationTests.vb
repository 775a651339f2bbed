''' <summary>
''' Checks where frmGeneralInfo2 goes when the user leaves it. cmdNext goes to frmGeneralInfo and
''' cmdMenu goes to frmSelectSchool; with unsaved edits, each first asks a question, which the test
''' answers through Answer. Button1 opens frmSatellite. Closing the window directly ends the
''' program.
''' </summary>
Public Class NavigationTests
    Inherits FormDriver

    <Fact>
    Public Sub NextPageWithNothingUnsavedMovesOn()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()

        ' With nothing unsaved there is no question, and gStatus is back to 0 once the move is
        ' done.
        form.cmdNext.PerformClick()

        Assert.NotNull(OpenForm(Of frmGeneralInfo)())
        Assert.True(form.IsDisposed)
        Assert.Equal(0, gStatus)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub NextPageWithUnsavedEditsSavesOnNoAndMovesOn()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        FillRequired(form)
        ' To the question from cmdNext, No means save first and then move on; Yes means move on
        ' without saving.
        Answer("No")

        form.cmdNext.PerformClick()

        Assert.Equal("St Mary's", Rows("tbl_General_Information").Rows(0)("Centres_Name"))
        Assert.Equal(1, Rows("tbl_LogData").Rows.Count)
        Assert.NotNull(OpenForm(Of frmGeneralInfo)())
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub NextPageStaysWhenTheSaveFailsOnNo()
        ' The renamed column makes the save fail, so the form stays open with the typed values and
        ' no log row.
        DataAccess.ExecuteNonResultQuery("ALTER TABLE tbl_General_Information RENAME COLUMN Latitude TO Lat")
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        FillRequired(form)
        Answer("No")

        form.cmdNext.PerformClick()

        Assert.Equal("The Centre was not successfully saved.", Messages.Last())
        Assert.Equal(0, Rows("tbl_LogData").Rows.Count)
        Assert.Null(OpenForm(Of frmGeneralInfo)())
        Assert.Equal("St Mary's", form.CentreName.Text)
    End Sub

    <Fact>
    Public Sub NextPageWithoutACentreNameStaysOnNo()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        form.Email.Text = "centre@example.org"
        Answer("No")

        form.cmdNext.PerformClick()

        ' With no centre name, the check made before leaving fails and the form stays open without
        ' saving.
        Assert.Equal("Please Insert AET CENTRE name to continue.", Messages.Last())
        Assert.Equal(0, Rows("tbl_General_Information").Rows.Count)
        Assert.Null(OpenForm(Of frmGeneralInfo)())
        Assert.False(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub NextPageMovesOnWithoutSavingOnYes()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        FillRequired(form)
        Answer("Yes")

        form.cmdNext.PerformClick()

        Assert.Equal(0, Rows("tbl_General_Information").Rows.Count)
        Assert.NotNull(OpenForm(Of frmGeneralInfo)())
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub MenuWithUnsavedEditsLeavesWithoutSavingOnYes()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        FillRequired(form)
        Answer("Yes")

        form.cmdMenu.PerformClick()

        Assert.Equal(0, Rows("tbl_General_Information").Rows.Count)
        Assert.NotNull(OpenForm(Of frmSelectSchool)())
        Assert.True(form.IsDisposed)
        Assert.Equal(0, gStatus)
    End Sub

    <Fact>
    Public Sub MenuWithUnsavedEditsStaysOnNo()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        form.CentreName.Text = "St Mary's"
        Answer("No")

        ' On No, cmdMenu asks only once, and the edits stay on the form, still unsaved.
        form.cmdMenu.PerformClick()

        Assert.Single(Messages)
        Assert.Null(OpenForm(Of frmSelectSchool)())
        Assert.Equal("St Mary's", form.CentreName.Text)
        Assert.Equal(Color.Yellow, form.cmdSave.BackColor)
    End Sub

    <Fact>
    Public Sub MenuWithNothingUnsavedOpensTheCentreSelection()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()

        form.cmdMenu.PerformClick()

        Assert.NotNull(OpenForm(Of frmSelectSchool)())
        Assert.True(form.IsDisposed)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SatelliteOpensWithTheCentreNameAsTyped()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        form.CentreName.Text = "St Mary's, not saved"

        ' The satellite form takes the name from the text box, whether or not it has been saved.
        form.Button1.PerformClick()

        Assert.Equal("St Mary's, not saved", OpenForm(Of frmSatellite)().txtCentreName.Text)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowEndsTheProgram()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        form.Button1.PerformClick()

        ' A close with gStatus at 0 closes every form, including the satellite form opened above.
        form.Close()

        Assert.Empty(Application.OpenForms)
    End Sub
End Class
