Option Strict Off
Option Explicit On

Partial Friend Class frmSelectSchool
    Inherits System.Windows.Forms.Form
    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        ' frmGeneralInfo2 reads the centre by CInt(gEmisnumber), so only a whole number opens it.
        If Not Integer.TryParse(Trim(txtEmis.Text), Nothing) Then
            MsgBox("Please enter the EMIS number of the centre as a number.")
            Exit Sub
        End If

        gEmisnumber = Trim(txtEmis.Text)
        frmGeneralInfo2.Show()
        Me.Close()
    End Sub
End Class
