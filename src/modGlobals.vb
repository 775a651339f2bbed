Option Strict Off
Option Explicit On

''' <summary>
''' The program's globals and the field helpers that its forms call.
''' </summary>
Module modGlobals
    ' The EMIS number of the centre chosen on frmSelectSchool.
    Public gEmisnumber As String
    Public gProvCD As Integer
    ' The survey year, written to Updated on every save.
    Public gYear As String = CStr(Year(Now))
    ' There is no login in this program, so the user is the account that runs it, with no code.
    Public g_user As String = Environment.UserName
    Public g_usercode As String = ""
    ' 1 while a form closes to move to another form; 0 when the user closes the window.
    Public gStatus As Integer = 0

    Public Sub setStatus()
        gStatus = 1
    End Sub

    Public Sub resetStatus()
        gStatus = 0
    End Sub

    ''' <summary>
    ''' Records who saved which table for which centre, and when.
    ''' </summary>
    Public Sub SaveLogData(ByVal user As String, ByVal userCode As String, ByVal tableName As String, ByVal emis As String, ByVal logDate As Date)
        DataAccess.ExecuteNonResultQuery("INSERT INTO tbl_LogData(UserName, UserCode, TableName, NatEmis, LogDate) VALUES(?, ?, ?, ?, ?)", user, userCode, tableName, emis, logDate)
    End Sub

    ''' <summary>
    ''' A code and number: ten digits, the first of them 0. For example, 0123456789.
    ''' </summary>
    Public Function isTelNumber(ByVal s As String) As Boolean
        Return s Like "0#########"
    End Function

    ''' <summary>
    ''' Removes every character that is not a digit, and leaves the caret at the end.
    ''' </summary>
    Public Sub TextIsInteger(ByVal box As TextBox)
        Dim kept As String = ""
        For Each c As Char In box.Text
            If Char.IsDigit(c) Then kept &= c
        Next
        KeepText(box, kept)
    End Sub

    ''' <summary>
    ''' Keeps a decimal number: digits, one leading minus sign and one decimal point. For example,
    ''' -25.7a becomes -25.7.
    ''' </summary>
    Public Sub TextIsDouble(ByVal box As TextBox)
        Dim kept As String = ""
        For Each c As Char In box.Text
            If Char.IsDigit(c) OrElse (c = "-"c AndAlso kept = "") OrElse (c = "."c AndAlso Not kept.Contains(".")) Then kept &= c
        Next
        KeepText(box, kept)
    End Sub

    Private Sub KeepText(ByVal box As TextBox, ByVal kept As String)
        If box.Text <> kept Then
            box.Text = kept
            box.SelectionStart = kept.Length
        End If
    End Sub
End Module
