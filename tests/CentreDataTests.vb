''' <summary>
''' Checks how frmGeneralInfo2 loads, checks and saves General Information for centre 500123, with a
''' fresh database for each test. Each test reads the outcome from the rows in
''' tbl_General_Information and tbl_LogData, from the MsgBox texts in Messages, and from the colour
''' of cmdSave: yellow while edits are unsaved, the default colour otherwise. FillRequired gives
''' values that pass every check, so a test can change one field to reach one rule.
''' </summary>
Public Class CentreDataTests
    Inherits FormDriver

    <Fact>
    Public Sub OpeningAKnownCentreShowsItsRow()
        ' Seeds the row the form should load; province code 7 and centre type 2 are expected to
        ' show as the names asserted below.
        DataAccess.ExecuteNonResultQuery("INSERT INTO tbl_General_Information(NatEmis, ProvinceCD, Centres_Name, CentreType, Physical_Code, Longitude, Latitude) VALUES(?, ?, ?, ?, ?, ?, ?)", 500123, 7, "Known Centre", 2, "0002", "28.2", "-25.7")

        Dim form As frmGeneralInfo2 = ShowGeneralInfo()

        Assert.Equal("Known Centre", form.CentreName.Text)
        Assert.Equal("Gauteng", form.Province.Text)
        Assert.Equal("Private Centre", form.CentreType.Text)
        Assert.Equal("0002", form.PostalCode2.Text)
        Assert.Equal("-25.7", form.latitude.Text)
        ' A row that has just been loaded counts as saved, so the save button keeps its default
        ' colour.
        Assert.Equal(Control.DefaultBackColor, form.cmdSave.BackColor)
    End Sub

    <Fact>
    Public Sub OpeningANewCentreShowsEmptyFields()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()

        Assert.Equal("", form.CentreName.Text)
        Assert.Equal("", form.CentreType.Text)
        Assert.Equal("", form.TownOrCityOrVillage.Text)
        ' With no row for 500123 the fields stay empty, and the form still counts as saved.
        Assert.Equal(Control.DefaultBackColor, form.cmdSave.BackColor)
    End Sub

    <Fact>
    Public Sub SaveInsertsANewCentreThenUpdatesItsRow()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        FillRequired(form)

        form.cmdSave.PerformClick()

        ' Single fails unless there is exactly one row; integer columns come back as Long, hence
        ' 7L and 1L, with Public Centre stored as 1.
        Dim saved As DataRow = Rows("tbl_General_Information").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("St Mary's", saved("Centres_Name"))
        Assert.Equal(7L, saved("ProvinceCD"))
        Assert.Equal(1L, saved("CentreType"))
        Assert.Equal(Control.DefaultBackColor, form.cmdSave.BackColor)
        Dim log As DataRow = Rows("tbl_LogData").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("tbl_General_Information", log("TableName"))
        ' NatEmis in the log comes from gEmisnumber, which the FormDriver constructor sets.
        Assert.Equal("500123", log("NatEmis"))

        form.CentreName.Text = "St Mary's Centre"
        ' The second save must update the same row rather than add one, while each save adds its
        ' own log row, which gives two.
        form.cmdSave.PerformClick()

        Assert.Equal("St Mary's Centre", Rows("tbl_General_Information").Rows.Cast(Of DataRow)().Single()("Centres_Name"))
        Assert.Equal(2, Rows("tbl_LogData").Rows.Count)
        Assert.Empty(Messages)
    End Sub

    <Theory>
    <InlineData("CentreName", "", "Please Insert the CENTRE name to continue.")>
    <InlineData("CentreType", "", "Please indicate whether it is a private or a public centre to continue.")>
    <InlineData("TownOrCityOrVillage", "", "You must complete the physical address of the centre before you can save your data.")>
    <InlineData("PostalCode", "123", "The postal code must contain four digits.")>
    <InlineData("PostalCode2", "12", "The postal code must contain four digits.")>
    <InlineData("CenterTelNumber", "012345678", "You have entered an invalid Centre Telephone Number.")>
    <InlineData("CentreFaxNumber", "1234567890", "You have entered an invalid Centre Fax Number.")>
    <InlineData("ManTelNumber", "1234", "You have entered an invalid Manager Telephone Number.")>
    <InlineData("longitude", "", "The Longitude you have entered is not a valid number.")>
    <InlineData("longitude", "15.5", "Longitude value must be between 16 and 33")>
    <InlineData("latitude", "-21.9", "Latitude value must be between -35 and -22")>
    Public Sub EachCheckStopsTheSaveWithItsMessage(ByVal field As String, ByVal value As String, ByVal message As String)
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        FillRequired(form)
        ' Find also searches nested containers; Single fails if the name matches no control or
        ' more than one.
        Dim box As Control = form.Controls.Find(field, True).Single()
        ' Under Mono a list box is emptied by its selection, not by its text.
        If TypeOf box Is ComboBox Then CType(box, ComboBox).SelectedIndex = -1 Else box.Text = value

        form.cmdSave.PerformClick()

        ' There is exactly one message because FillRequired leaves every other check passing; the
        ' failing check stops the save before any row or log entry is written.
        Assert.Equal({message}, Messages)
        Assert.Equal(0, Rows("tbl_General_Information").Rows.Count)
        Assert.Equal(0, Rows("tbl_LogData").Rows.Count)
        Assert.Equal(Color.Yellow, form.cmdSave.BackColor)
    End Sub

    <Fact>
    Public Sub AFailedStatementLeavesTheDataUnsaved()
        ' Renaming the Latitude column makes the save fail; the message and the empty tables show
        ' that the failure is reported and nothing is kept.
        DataAccess.ExecuteNonResultQuery("ALTER TABLE tbl_General_Information RENAME COLUMN Latitude TO Lat")
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()
        FillRequired(form)

        form.cmdSave.PerformClick()

        Assert.Equal({"The Centre was not successfully saved."}, Messages)
        Assert.Equal(0, Rows("tbl_General_Information").Rows.Count)
        Assert.Equal(0, Rows("tbl_LogData").Rows.Count)
        Assert.Equal(Color.Yellow, form.cmdSave.BackColor)
    End Sub

    <Fact>
    Public Sub EditsMarkTheDataUnsavedAndBoxesDropWhatTheyCannotHold()
        Dim form As frmGeneralInfo2 = ShowGeneralInfo()

        form.Email.Text = "centre@example.org"
        ' Any edit turns the save button yellow.
        Assert.Equal(Color.Yellow, form.cmdSave.BackColor)

        form.PostalCode.Text = "0a1b"
        form.ManCellNumber.Text = "082 123-45"
        form.latitude.Text = "-25.7a"
        form.longitude.Text = "2-8.1.5"

        Assert.Equal("01", form.PostalCode.Text)
        Assert.Equal("08212345", form.ManCellNumber.Text)
        ' KeepText puts the caret after the 8 digits kept from 082 123-45.
        Assert.Equal(8, form.ManCellNumber.SelectionStart)
        Assert.Equal("-25.7", form.latitude.Text)
        ' These follow TextIsDouble: in 2-8.1.5 the minus is dropped because a digit came first,
        ' and so is the second point, which leaves 28.15.
        Assert.Equal("28.15", form.longitude.Text)
    End Sub
End Class
