Option Strict Off
Option Explicit On

Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' The centre data: a SQLite database, created from schema.sql when its file does not exist yet.
''' </summary>
Module DataAccess
    ' The database file. A test may point it at a file of its own.
    Public DatabasePath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AETSNAP.db")

    Private Function OpenConnection() As SqliteConnection
        Dim isNew As Boolean = Not File.Exists(DatabasePath)
        Dim conn As New SqliteConnection("Data Source=" & DatabasePath)
        conn.Open()
        If isNew Then
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")), conn)
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return conn
    End Function

    Public Function ExecuteSQL(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using conn As SqliteConnection = OpenConnection(), adapter As New SqliteDataAdapter(sql, conn)
            adapter.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs a statement, binding the values in order to its ? marks. Errors go through to the caller.
    ''' </summary>
    Public Sub ExecuteNonResultQuery(ByVal sql As String, ByVal ParamArray values() As Object)
        Using conn As SqliteConnection = OpenConnection(), cmd As New SqliteCommand(sql, conn)
            For Each value As Object In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
