' Loads one centre's general information and contact details from tbl_General_Information into the
' form, checks them and writes them back, and prints them as a one-page form. The yellow back
' colour of cmdSave acts as the unsaved-changes flag. Every edit handler sets it, and only a
' successful saveGeneralInformation or the end of getGeneralInformation clears it. The navigation
' buttons read the flag before leaving. The globals gEmisnumber, gYear and gProvCD are shared with
' the rest of the program and decide which row is read and written and what values it gets.
' Leaving always calls setStatus before Close, because FormClosing reads gStatus to decide whether
' closing this form ends the whole application.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Drawing.Printing

Partial Friend Class frmGeneralInfo2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Goes back to frmGeneralInfo. With no pending changes it leaves at once. With pending changes
    ''' the user may save first, and if that save fails the form stays open so nothing typed is
    ''' lost.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        If cmdSave.BackColor = Color.Yellow Then
            ' Answering No here saves and moves on once the save succeeds, and Yes moves on without
            ' saving. Before saving, only the name, type and physical town and code are checked.
            ' The postal code, phone and coordinate checks in cmdSave_Click are not run on this
            ' path.
            If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.No Then

                If CentreName.Text = "" Then
                    MsgBox("Please Insert AET CENTRE name to continue.")
                    Exit Sub
                ElseIf CentreType.Text = "" Then
                    MsgBox("Please indicate whether it is a private or a public centre to continue.")
                    Exit Sub
                ElseIf TownOrCityOrVillage.Text = "" Or PostalCode2.Text = "" Then
                    MsgBox("You must complete the physical address of the centre before you can save your data.")
                    Exit Sub
                End If

                ' A False result means the database statement failed and a message was already
                ' shown, so the form must stay open rather than drop the user's edits.
                If Not saveGeneralInformation() Then Exit Sub

                ' Writes a log entry for the save. It runs only after a successful write, so a
                ' failed save never leaves a log record.
                SaveLogData(g_user, g_usercode, "tbl_General_Information", gEmisnumber, Now)

                ' setStatus must run before Close. FormClosing checks gStatus during Close and
                ' ends the whole application if it is still 0.
                frmGeneralInfo.Show()
                setStatus()
                Me.Close()
            Else
                frmGeneralInfo.Show()
                setStatus()
                Me.Close()
            End If
        Else

            frmGeneralInfo.Show()
            setStatus()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Returns to frmSelectSchool. With pending changes the user must confirm, and answering No
    ''' keeps this form open with its edits intact. Nothing is saved on this path.
    ''' </summary>
    Private Sub cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenu.Click
        If cmdSave.BackColor = Color.Yellow Then
            If cmdSave.BackColor = Color.Yellow Then
                ' The user leaves only on Yes. The empty Else means No simply returns to the form.
                If MsgBox("You have NOT saved your data. Are you sure you want to exit without saving?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                    frmSelectSchool.Show()
                    setStatus()
                    Me.Close()
                Else
                End If
            Else
                frmSelectSchool.Show()
                setStatus()
                Me.Close()
            End If
        Else
            frmSelectSchool.Show()
            setStatus()
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Prints the current on-screen values, not the stored row, so unsaved edits also appear on the
    ''' printout.
    ''' </summary>
    Private Sub cmdPrintPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintPage.Click
        printGeneralInfo()
    End Sub

    ''' <summary>
    ''' Checks the form in a fixed order and stops at the first failure. Before each message the
    ''' wait cursor is put back to the arrow, so the user is not left with a busy cursor. The
    ''' mandatory fields come first, then the postal codes, the phone numbers and the coordinates.
    ''' The database is touched only after every check passes.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click


        Me.Cursor = Cursors.WaitCursor

        If CentreName.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Please Insert the CENTRE name to continue.")
            Exit Sub
        ElseIf CentreType.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Please indicate whether it is a private or a public centre to continue.")
            Exit Sub
        ElseIf TownOrCityOrVillage.Text = "" Or PostalCode2.Text = "" Then
            Me.Cursor = Cursors.Arrow
            MsgBox("You must complete the physical address of the centre before you can save your data.")
            Exit Sub
        End If

        ' The postal-address code is optional: an empty box skips both the numeric check and the
        ' length check.
        If PostalCode.Text <> "" Then

            If IsNumeric(PostalCode.Text) Then

                ' The length is measured after trimming. "0123" passes, while "123" fails because
                ' it has three characters.
                If (Trim(PostalCode.Text).Length <> 4) Then
                    Me.Cursor = Cursors.Arrow
                    MsgBox("The postal code must contain four digits.")
                    Exit Sub
                End If

            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("The postal code can only contain numbers.")
                Exit Sub
            End If

        End If

        ' The physical code is mandatory, because the check above already rejected an empty
        ' PostalCode2, so it is always tested here.
        If IsNumeric(PostalCode2.Text) Then

            If (Trim(PostalCode2.Text).Length <> 4) Then
                Me.Cursor = Cursors.Arrow
                MsgBox("The postal code must contain four digits.")
                Exit Sub
            End If

        Else
            Me.Cursor = Cursors.Arrow
            MsgBox("The postal code can only contain numbers.")
            Exit Sub
        End If

        ' Each phone number is optional, but a non-empty one must be numeric and must also pass
        ' isTelNumber. Both failures show the same message.
        If CenterTelNumber.Text <> "" Then
            If IsNumeric(Trim(CenterTelNumber.Text)) Then
                If isTelNumber(Trim(CenterTelNumber.Text)) = True Then

                Else
                    Me.Cursor = Cursors.Arrow
                    MsgBox("You have entered an invalid Centre Telephone Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("You have entered an invalid Centre Telephone Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If CentreFaxNumber.Text <> "" Then
            If IsNumeric(Trim(CentreFaxNumber.Text)) Then
                If isTelNumber(Trim(CentreFaxNumber.Text)) = True Then

                Else
                    Me.Cursor = Cursors.Arrow
                    MsgBox("You have entered an invalid Centre Fax Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("You have entered an invalid Centre Fax Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If ManTelNumber.Text <> "" Then

            If IsNumeric(Trim(ManTelNumber.Text)) Then
                If isTelNumber(Trim(ManTelNumber.Text)) = True Then

                Else
                    Me.Cursor = Cursors.Arrow
                    MsgBox("You have entered an invalid Manager Telephone Number.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            Else
                Me.Cursor = Cursors.Arrow
                MsgBox("You have entered an invalid Manager Telephone Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If

        ' The coordinates are mandatory. Unlike the postal and phone fields there is no empty-text
        ' skip, and an empty box fails IsNumeric.
        If IsNumeric(Trim(longitude.Text)) Then
        Else
            Me.Cursor = Cursors.Arrow
            MsgBox("The Longitude you have entered is not a valid number.", MsgBoxStyle.Critical)
            Exit Sub

        End If

        ' The bounds are written just inside the stated range. 16 passes because 16 <= 15.999999
        ' is false, and 33.5 passes. 34 fails because 34 >= 34.0 is true, and 15.5 fails.
        If CDbl(longitude.Text) <= 15.999999 Or CDbl(longitude.Text) >= 34.0 Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Longitude value must be between 16 and 33", MsgBoxStyle.Critical)
            Exit Sub

        End If

        If IsNumeric(Trim(latitude.Text)) Then
        Else
            Me.Cursor = Cursors.Arrow
            MsgBox("The Latitude you have entered is not a valid number.", MsgBoxStyle.Critical)
            Exit Sub

        End If

        ' The range is inclusive at both ends: -35 passes because -35 <= -35.000001 is false, and
        ' -22 passes because -22 >= -21.999999 is false. -21.5 and -35.5 fail.
        If CDbl(latitude.Text) <= -35.000001 Or CDbl(latitude.Text) >= -21.999999 Then
            Me.Cursor = Cursors.Arrow
            MsgBox("Latitude value must be between -35 and -22", MsgBoxStyle.Critical)
            Exit Sub

        End If


        ' saveGeneralInformation restores the cursor and clears the yellow flag only when its
        ' statement succeeds, and says whether it did: only a successful save is logged.
        If saveGeneralInformation() Then
            SaveLogData(g_user, g_usercode, "tbl_General_Information", gEmisnumber, Now)
        End If


        ' Needed for the failure path. saveGeneralInformation returns False without resetting the
        ' cursor, so this line is what restores it.
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Doubles every single quote so that a value stays inside its quoted SQL literal. For example,
    ''' St John's becomes St John''s. Every text column written by saveGeneralInformation passes
    ''' through here.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Writes the form to the tbl_General_Information row whose natemis equals gEmisnumber. It
    ''' first reads that row to choose between INSERT and UPDATE, so each centre gets at most one
    ''' row from this code. It returns True only when the statement ran without an exception. On
    ''' True it also clears the unsaved flag and restores the cursor. On False it shows a message
    ''' and leaves both alone.
    ''' </summary>
    Private Function saveGeneralInformation() As Boolean

        ' The province text is turned into the shared gProvCD, for example Gauteng becomes 7. Text
        ' matching none of the nine cases leaves gProvCD at whatever value it already had.
        ' getGeneralInformation uses the same table in reverse.
        Select Case Province.Text
            Case "Western Cape"
                gProvCD = 1
            Case "Eastern Cape"
                gProvCD = 2
            Case "Northern Cape"
                gProvCD = 3
            Case "Free State"
                gProvCD = 4
            Case "KwaZulu Natal"
                gProvCD = 5
            Case "North West"
                gProvCD = 6
            Case "Gauteng"
                gProvCD = 7
            Case "Mpumalanga"
                gProvCD = 8
            Case "Limpopo"
                gProvCD = 9
        End Select

        ' Stays 0 when CentreType matches neither case. Reading back a 0 gives an empty
        ' CentreType, which cmdSave_Click then rejects.
        Dim centreTypeInteger As Integer = 0

        Select Case CentreType.Text
            Case "Public Centre"
                centreTypeInteger = 1
            Case "Private Centre"
                centreTypeInteger = 2
        End Select

        ' CInt(gEmisnumber) is built into the SQL as a bare number, so a value that cannot convert
        ' raises an exception here, before the Try blocks below are reached.
        Dim dt As DataTable = DataAccess.ExecuteSQL("SELECT * FROM tbl_General_Information WHERE natemis = " & CInt(gEmisnumber))

        Dim sql As String = ""


        If dt.Rows.Count = 0 Then
            ' Physical_City and Physical_Town both come from TownOrCityOrVillage. Postal_Town and
            ' Postal_City both come from TownOrCity. Longitude and Latitude are stored as quoted
            ' text rather than numbers. Updated receives gYear.
            sql = "Insert INTO tbl_General_Information(Updated, NatEmis, ProvinceCD, Centres_Name, Region, District, Physical_StreetNo, Physical_Street, Physical_City, Physical_Code, Postal_Box, Postal_Town, Postal_Code, Telephone_Number,TeleFax_Number,  Telephone_ManNumber, Email, CellPhone, Postal_Bag, post_office, physical_building, CentreType, Municipality, Physical_Town, Postal_City, Longitude, Latitude) " & _
                  "VALUES('" & gYear & "', " & CInt(gEmisnumber) & ", " & gProvCD & ", '" & SqlText(CentreName.Text) & "', '" & SqlText(EducationRegion.Text) & "', '" & SqlText(EducationDistrict.Text) & "', '" & SqlText(StreetNumber.Text) & "', '" & SqlText(StreetName.Text) & "', '" & SqlText(TownOrCityOrVillage.Text) & "', '" & SqlText(PostalCode2.Text) & "', '" & SqlText(POBox.Text) & "', '" & SqlText(TownOrCity.Text) & "', '" & SqlText(PostalCode.Text) & "', '" & SqlText(CenterTelNumber.Text) & "', '" & SqlText(CentreFaxNumber.Text) & "', '" & SqlText(ManTelNumber.Text) & "', '" & SqlText(Email.Text) & "', '" & SqlText(ManCellNumber.Text) & "', '" & SqlText(PrivateBag.Text) & "', '" & SqlText(PostOffice.Text) & "', '" & SqlText(Building.Text) & "', " & centreTypeInteger & ", '" & SqlText(LocalMunicipality.Text) & "', '" & SqlText(TownOrCityOrVillage.Text) & "', '" & SqlText(TownOrCity.Text) & "', '" & SqlText(longitude.Text) & "', '" & SqlText(latitude.Text) & "')"
            Try
                DataAccess.ExecuteNonResultQuery(sql)
            Catch ex As Exception
                MsgBox("The Centre was not successfully saved.")
                Return False
            End Try
        Else
            ' This needs to be an update.
            sql = "UPDATE tbl_General_Information SET Updated = '" & gYear & "', ProvinceCD = " & gProvCD & ", Centres_Name = '" & SqlText(CentreName.Text) & "', Region = '" & SqlText(EducationRegion.Text) & "', District = '" & SqlText(EducationDistrict.Text) & "', Physical_StreetNo = '" & SqlText(StreetNumber.Text) & "', Physical_Street = '" & SqlText(StreetName.Text) & "', Physical_City = '" & SqlText(TownOrCityOrVillage.Text) & "', Physical_Code = '" & SqlText(PostalCode2.Text) & "', Postal_Box = '" & SqlText(POBox.Text) & "', Postal_Town = '" & SqlText(TownOrCity.Text) & "', Postal_Code = '" & SqlText(PostalCode.Text) & "', Telephone_Number = '" & SqlText(CenterTelNumber.Text) & "', TeleFax_Number = '" & SqlText(CentreFaxNumber.Text) & "', Telephone_ManNumber = '" & SqlText(ManTelNumber.Text) & "', Email = '" & SqlText(Email.Text) & "', CellPhone = '" & SqlText(ManCellNumber.Text) & "', Postal_Bag = '" & SqlText(PrivateBag.Text) & "', post_office = '" & SqlText(PostOffice.Text) & "', physical_building = '" & SqlText(Building.Text) & "', CentreType = " & centreTypeInteger & ", Municipality = '" & SqlText(LocalMunicipality.Text) & "', Physical_Town = '" & SqlText(TownOrCityOrVillage.Text) & "', Postal_City = '" & SqlText(TownOrCity.Text) & "', Longitude = '" & SqlText(longitude.Text) & "', Latitude = '" & SqlText(latitude.Text) & "' WHERE Natemis = " & CInt(gEmisnumber)
            ' The UPDATE sets the same columns as the INSERT except NatEmis, which stays the key
            ' in the WHERE clause.
            Try
                DataAccess.ExecuteNonResultQuery(sql)
            Catch ex As Exception
                MsgBox("The Centre was not successfully saved.")
                Return False
            End Try
        End If

        ' The flag is cleared only after a successful INSERT or UPDATE, because both failure
        ' branches return before this line.
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Me.Cursor = Cursors.Arrow
        Return True

    End Function

    Private Sub frmGeneralInfo2_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Records this form in the shared ActivateHelper each time it gains focus, and assigns
        ' only when the stored form differs.
        If Not Artinsoft.VB6.Gui.ActivateHelper.myActiveForm Is eventSender Then
            Artinsoft.VB6.Gui.ActivateHelper.myActiveForm = eventSender
        End If
    End Sub
    ''' <summary>
    ''' Holds twelve control names, indexes 0 to 11, as the array bound of 11 gives.
    ''' </summary>
    Private visualControls() As String = New String(11) {"components", "ToolTipMain", "gridGeneralInfo", "Frame1", "cmdNext", "cmdSave", "cmdMenu", "cmdPrintPage", "lblEnter", "lblTab", "Frame2", "commandButtonHelper1"}
    Private Sub Form_Load()


    End Sub
    Private Sub frmGeneralInfo2_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Runs after the form has closed and calls ReleaseMemory from the helper library.
        Artinsoft.VB6.Utils.MemoryHelper.ReleaseMemory()
    End Sub

    Private Sub gridGeneralInfo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub gridGeneralInfo_KeyDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_KeyDownEvent)

    End Sub

    Private Sub gridGeneralInfo_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxFPSpread._DSpreadEvents_MouseDownEvent)

    End Sub


    ''' <summary>
    ''' Clears several inputs and then loads the stored row. The order matters. Clearing fires the
    ''' TextChanged handlers, which turn the save button yellow. getGeneralInformation runs last and
    ''' resets the flag, so a freshly opened form shows no pending changes.
    ''' </summary>
    Private Sub frmGeneralInfo2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Province.Text = ""
        CentreName.Text = ""
        EducationDistrict.Text = ""
        EducationRegion.Text = ""
        CentreType.Text = ""
        POBox.Text = ""
        PrivateBag.Text = ""
        PostOffice.Text = ""
        getGeneralInformation()

    End Sub

    ''' <summary>
    ''' Copies the row for gEmisnumber into the controls. A NULL column gives an empty box, and the
    ''' numeric codes become display text. If there is no row, the loop does nothing. The flag is
    ''' still cleared, and the fields cleared in Load stay empty. If there are several rows, the
    ''' last one read wins.
    ''' </summary>
    Private Sub getGeneralInformation()
        Dim dt As DataTable = DataAccess.ExecuteSQL("SELECT * FROM tbl_General_Information WHERE natemis = " & CInt(gEmisnumber))

        For Each dr As DataRow In dt.Rows

            ' Option Strict Off lets the column value be compared directly with the integer cases.
            ' A code outside 1 to 9 gives an empty Province.
            Select Case dr.Item("ProvinceCD")
                Case 1
                    Province.Text = "Western Cape"
                Case 2
                    Province.Text = "Eastern Cape"
                Case 3
                    Province.Text = "Northern Cape"
                Case 4
                    Province.Text = "Free State"
                Case 5
                    Province.Text = "KwaZulu Natal"
                Case 6
                    Province.Text = "North West"
                Case 7
                    Province.Text = "Gauteng"
                Case 8
                    Province.Text = "Mpumalanga"
                Case 9
                    Province.Text = "Limpopo"
                Case Else
                    Province.Text = ""
            End Select

            If IsDBNull(dr.Item("Centres_Name")) Then
                CentreName.Text = ""
            Else
                CentreName.Text = CStr(dr.Item("Centres_Name"))
            End If

            If IsDBNull(dr.Item("Region")) Then
                EducationRegion.Text = ""
            Else
                EducationRegion.Text = CStr(dr.Item("Region"))
            End If

            If IsDBNull(dr.Item("District")) Then
                EducationDistrict.Text = ""
            Else
                EducationDistrict.Text = CStr(dr.Item("District"))
            End If

            If IsDBNull(dr.Item("Physical_StreetNo")) Then
                StreetNumber.Text = ""
            Else
                StreetNumber.Text = CStr(dr.Item("Physical_StreetNo"))
            End If

            If IsDBNull(dr.Item("Physical_Street")) Then
                StreetName.Text = ""
            Else
                StreetName.Text = CStr(dr.Item("Physical_Street"))
            End If

            If IsDBNull(dr.Item("Physical_City")) Then
                TownOrCityOrVillage.Text = ""
            Else
                TownOrCityOrVillage.Text = CStr(dr.Item("Physical_City"))
            End If

            If IsDBNull(dr.Item("Physical_Code")) Then
                PostalCode2.Text = ""
            Else
                PostalCode2.Text = CStr(dr.Item("Physical_Code"))
            End If

            If IsDBNull(dr.Item("Postal_Box")) Then
                POBox.Text = ""
            Else
                POBox.Text = CStr(dr.Item("Postal_Box"))
            End If

            ' Postal_Town is assigned here, but Postal_City is written to the same TownOrCity box
            ' further down and replaces it whenever that column is not NULL.
            If IsDBNull(dr.Item("Postal_Town")) Then
                TownOrCity.Text = ""
            Else
                TownOrCity.Text = CStr(dr.Item("Postal_Town"))
            End If

            If IsDBNull(dr.Item("Postal_Code")) Then
                PostalCode.Text = ""
            Else
                PostalCode.Text = CStr(dr.Item("Postal_Code"))
            End If

            If IsDBNull(dr.Item("Telephone_Number")) Then
                CenterTelNumber.Text = ""
            Else
                CenterTelNumber.Text = CStr(dr.Item("Telephone_Number"))
            End If

            If IsDBNull(dr.Item("TeleFax_Number")) Then
                CentreFaxNumber.Text = ""
            Else
                CentreFaxNumber.Text = CStr(dr.Item("TeleFax_Number"))
            End If

            If IsDBNull(dr.Item("Telephone_ManNumber")) Then
                ManTelNumber.Text = ""
            Else
                ManTelNumber.Text = CStr(dr.Item("Telephone_ManNumber"))
            End If

            If IsDBNull(dr.Item("Email")) Then
                Email.Text = ""
            Else
                Email.Text = CStr(dr.Item("Email"))
            End If

            If IsDBNull(dr.Item("CellPhone")) Then
                ManCellNumber.Text = ""
            Else
                ManCellNumber.Text = CStr(dr.Item("CellPhone"))
            End If

            If IsDBNull(dr.Item("Postal_Bag")) Then
                PrivateBag.Text = ""
            Else
                PrivateBag.Text = CStr(dr.Item("Postal_Bag"))
            End If

            If IsDBNull(dr.Item("post_office")) Then
                PostOffice.Text = ""
            Else
                PostOffice.Text = CStr(dr.Item("post_office"))
            End If

            If IsDBNull(dr.Item("physical_building")) Then
                Building.Text = ""
            Else
                Building.Text = CStr(dr.Item("physical_building"))
            End If

            ' Mirrors the saved encoding: 1 gives Public Centre and 2 gives Private Centre. Any
            ' other number gives an empty box, so the save requires the type to be chosen again.
            If IsDBNull(dr.Item("CentreType")) Then
                CentreType.Text = ""
            Else
                Select Case dr.Item("CentreType")
                    Case 1
                        CentreType.Text = "Public Centre"
                    Case 2
                        CentreType.Text = "Private Centre"
                    Case Else
                        CentreType.Text = ""
                End Select
            End If

            If IsDBNull(dr.Item("Municipality")) Then
                LocalMunicipality.Text = ""
            Else
                LocalMunicipality.Text = CStr(dr.Item("Municipality"))
            End If

            ' This overwrites the value set from Postal_Town. Because the save writes TownOrCity
            ' to both columns, the two normally agree.
            If IsDBNull(dr.Item("Postal_City")) Then
                TownOrCity.Text = ""
            Else
                TownOrCity.Text = CStr(dr.Item("Postal_City"))
            End If

            If IsDBNull(dr.Item("Longitude")) Then
                longitude.Text = ""
            Else
                longitude.Text = CStr(dr.Item("Longitude"))
            End If

            If IsDBNull(dr.Item("Latitude")) Then
                latitude.Text = ""
            Else
                latitude.Text = CStr(dr.Item("Latitude"))
            End If

        Next

        ' Setting the boxes above fired their TextChanged handlers. Resetting the colour here
        ' makes the loaded values count as saved.
        cmdSave.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Draws GroupBox1 onto a bitmap and places it 25 units from the top-left of the page. The form
    ''' and group box are painted white only while the bitmap is taken. Afterwards both are set to
    ''' the system default colour, not to whatever colour they had before.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Me.BackColor = Color.White
        Me.GroupBox1.BackColor = Color.White
        Dim obj As Bitmap = New Bitmap(Me.GroupBox1.Width, Me.GroupBox1.Height)
        Me.GroupBox1.DrawToBitmap(obj, New Rectangle(0, 0, Me.GroupBox1.Width, Me.GroupBox1.Height))
        e.Graphics.DrawImage(obj, 25, 25)
        Me.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Me.GroupBox1.BackColor = System.Windows.Forms.Control.DefaultBackColor
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Every editable control follows this pattern: any change turns cmdSave yellow, which the
    ''' navigation buttons treat as unsaved data. Handlers for the numeric fields also call
    ''' TextIsInteger or TextIsDouble on the box first.
    ''' </summary>
    Private Sub CentreName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentreName.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub Province_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Province.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub CentreType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentreType.SelectedIndexChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub EducationRegion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EducationRegion.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub EducationDistrict_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EducationDistrict.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub POBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POBox.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub TownOrCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TownOrCity.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub PrivateBag_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrivateBag.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' TextIsInteger runs on the box before the flag is raised. The four-digit rule itself is
    ''' enforced only in cmdSave_Click.
    ''' </summary>
    Private Sub PostalCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostalCode.TextChanged
        TextIsInteger(PostalCode)
        cmdSave.BackColor = Color.Yellow
    End Sub


    Private Sub PostOffice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostOffice.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub Building_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Building.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub TownOrCityOrVillage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TownOrCityOrVillage.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub


    Private Sub StreetNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StreetNumber.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub PostalCode2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostalCode2.TextChanged
        TextIsInteger(PostalCode2)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub StreetName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StreetName.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub LocalMunicipality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalMunicipality.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub CenterTelNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterTelNumber.TextChanged
        TextIsInteger(CenterTelNumber)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub CentreFaxNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentreFaxNumber.TextChanged
        TextIsInteger(CentreFaxNumber)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub ManTelNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManTelNumber.TextChanged
        TextIsInteger(ManTelNumber)
        cmdSave.BackColor = Color.Yellow
    End Sub


    Private Sub ManCellNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManCellNumber.TextChanged
        TextIsInteger(ManCellNumber)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub Email_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Email.TextChanged
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub frmGeneralInfo2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' A close with gStatus still 0 ends the whole application, except the close that
    ''' Application.Exit itself makes. Any other value is reset here, so the next close is judged
    ''' afresh.
    ''' </summary>
    Private Sub frmGeneralInfo2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If gStatus = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        Else
            resetStatus()
        End If

    End Sub

    ''' <summary>
    ''' The coordinate boxes use TextIsDouble, not TextIsInteger, because they hold fractional
    ''' values such as -33.9.
    ''' </summary>
    Private Sub longitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles longitude.TextChanged
        TextIsDouble(longitude)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub latitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles latitude.TextChanged
        TextIsDouble(latitude)
        cmdSave.BackColor = Color.Yellow
    End Sub

    Private Sub cmdSatellite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the centre name into frmSatellite before showing it, so that form opens with the
    ''' current, possibly unsaved, name.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        frmSatellite.txtCentreName.Text = CentreName.Text
        frmSatellite.Show()
    End Sub

    ''' <summary>
    ''' Sends the form's current values to the default printer through the VB6-compatible Printer
    ''' object. Each item is printed as a bold label at a left column followed by its plain value at
    ''' a column to the right on the same CurrentY. Rows after the title block are placed at fixed
    ''' CurrentY values mostly 500 units apart. Nothing reaches the printer until EndDoc at the end.
    ''' </summary>
    Private Sub printGeneralInfo()

        Dim printOBJ As New Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
        printOBJ.FontSize = 12
        printOBJ.FontBold = True
        printOBJ.FontName = "Times New Roman"

        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 130
        printOBJ.Print(" EMIS NUMBER: " & gEmisnumber)
        ' A Print call with no argument ends the current line and moves CurrentY down, which
        ' spaces the heading from the EMIS line without setting CurrentY by hand.
        printOBJ.Print()

        printOBJ.CurrentX = 140
        printOBJ.Print(" GENERAL INFORMATION AND CONTACT DETAILS")

        printOBJ.CurrentX = 140
        printOBJ.Print()
        printOBJ.Print()

        printOBJ.CurrentX = 140
        printOBJ.Print(" 1.1 Center name: ")

        ' From here on CurrentY is set explicitly for every row, so the layout no longer depends
        ' on how far the earlier Print calls moved the position.
        printOBJ.CurrentX = 2100
        printOBJ.CurrentY = 1530
        ' FontBold is switched before each Print and applies only to text printed after the
        ' change. Labels are bold and values are not.
        printOBJ.FontBold = False
        printOBJ.Print(CentreName.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 2030
        printOBJ.Print("1.2 Province:")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 1600
        printOBJ.CurrentY = 2030
        printOBJ.Print(Province.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 4100
        printOBJ.CurrentY = 2030
        printOBJ.Print("1.3 Type of Centre: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 6300
        printOBJ.CurrentY = 2030
        printOBJ.Print(CentreType.Text)


        printOBJ.FontBold = True
        printOBJ.CurrentX = 141
        printOBJ.CurrentY = 2530
        printOBJ.Print("1.4 Educational Region (if applicatble): ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 4300
        printOBJ.CurrentY = 2530
        printOBJ.Print(EducationRegion.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 141
        printOBJ.CurrentY = 3030
        printOBJ.Print("1.5 Educational District (if applicatble): ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 4300
        printOBJ.CurrentY = 3030
        printOBJ.Print(EducationDistrict.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 141
        printOBJ.CurrentY = 3690
        printOBJ.Print("1.6 Post Address")
        printOBJ.FontBold = False

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 4030
        printOBJ.Print("1.6.1 P.O. Box: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2200
        printOBJ.CurrentY = 4030
        printOBJ.Print(POBox.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 4530
        printOBJ.Print("1.6.2 Private Bag: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2200
        printOBJ.CurrentY = 4550
        printOBJ.Print(PrivateBag.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 5030
        printOBJ.Print("1.6.3 Post Office: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2200
        printOBJ.CurrentY = 5030
        printOBJ.Print(PostOffice.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 5530
        printOBJ.Print("1.6.4 Town or City: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2500
        printOBJ.CurrentY = 5530
        printOBJ.Print(TownOrCity.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 6030
        printOBJ.Print("1.6.5 Postal Code: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2500
        printOBJ.CurrentY = 6090
        printOBJ.Print(PostalCode.Text)


        printOBJ.FontBold = True
        printOBJ.CurrentX = 141
        printOBJ.CurrentY = 6630
        printOBJ.Print("1.7 Physical Address")
        printOBJ.FontBold = False

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 7030
        printOBJ.Print("1.7.1 Building: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 1800
        printOBJ.CurrentY = 7030
        printOBJ.Print(Building.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 7530
        printOBJ.Print("1.7.2 Street Number: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2600
        printOBJ.CurrentY = 7530
        printOBJ.Print(StreetNumber.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 8030
        printOBJ.Print("1.7.3 Street Name: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2500
        printOBJ.CurrentY = 8030
        printOBJ.Print(StreetName.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 8530
        printOBJ.Print("1.7.4 Town or City: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2590
        printOBJ.CurrentY = 8530
        printOBJ.Print(TownOrCityOrVillage.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 9030
        printOBJ.Print("1.7.5 Postal Code: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2590
        printOBJ.CurrentY = 9030
        printOBJ.Print(PostalCode2.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 9530
        printOBJ.Print("1.8 Local Municipality: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2600
        printOBJ.CurrentY = 9530
        printOBJ.Print(LocalMunicipality.Text)


        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 10030
        printOBJ.Print("1.9 Centre Telephone Number (Code and number): ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 5500
        printOBJ.CurrentY = 10030
        printOBJ.Print(CenterTelNumber.Text)


        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 10530
        printOBJ.Print("1.10 Centre Fax Number (Code and number): ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 5500
        printOBJ.CurrentY = 10530
        printOBJ.Print(CentreFaxNumber.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 11030
        printOBJ.Print("1.11 Centre Manager's Telephone Number (Code and number): ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 7000
        printOBJ.CurrentY = 11030
        printOBJ.Print(ManTelNumber.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 11530
        printOBJ.Print("1.12 Centre Manager's Cell Phone Number (Code and number): ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 7000
        printOBJ.CurrentY = 11530
        printOBJ.Print(ManCellNumber.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 12030
        printOBJ.Print("1.13 Email address: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2500
        printOBJ.CurrentY = 12030
        printOBJ.Print(Email.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 140
        printOBJ.CurrentY = 12730
        printOBJ.Print("1.14 GIS Coordinates of the Main Centre")
        printOBJ.FontBold = False

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 13030
        printOBJ.Print("1.14.1 GIS Longitude: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2750
        printOBJ.CurrentY = 13030
        printOBJ.Print(longitude.Text)

        printOBJ.FontBold = True
        printOBJ.CurrentX = 250
        printOBJ.CurrentY = 13530
        printOBJ.Print("1.14.2 GIS Latitude: ")

        printOBJ.FontBold = False
        printOBJ.CurrentX = 2750
        printOBJ.CurrentY = 13530
        printOBJ.Print(latitude.Text)

        ' Finishes the page and sends the whole document to the printer. Without this call the
        ' printed output is not released.
        printOBJ.EndDoc()


    End Sub
    Private rs As Artinsoft.VB6.DB.ADO.ADORecordSetHelper
    Private vlong As Double
    Private vlat As Double
End Class
