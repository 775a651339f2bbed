Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The base of the tests: each test gets a database of its own, has the program's MsgBox answered
''' through its buttons (OK unless the test says otherwise), and ends with every form closed.
''' </summary>
Public MustInherit Class FormDriver
    Implements IDisposable

    Protected ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private WithEvents answerTimer As New Timer With {.Interval = 50}

    Protected Sub New()
        DataAccess.DatabasePath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".db")
        gEmisnumber = "500123"
        resetStatus()
        answerTimer.Start()
    End Sub

    ''' <summary>The next questions are answered by these buttons, in order.</summary>
    Protected Sub Answer(ByVal ParamArray buttons() As String)
        For Each b As String In buttons
            answers.Enqueue(b)
        Next
    End Sub

    Private Sub answerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerTimer.Tick
        Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
        If box Is Nothing Then Exit Sub
        Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
        Dim wanted As String = If(answers.Count > 0, answers.Dequeue(), "OK")
        box.Controls.OfType(Of Button)().First(Function(b) b.Text = wanted).PerformClick()
    End Sub

    Protected Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>General Information for centre 500123, as the program opens it.</summary>
    Friend Shared Function ShowGeneralInfo() As frmGeneralInfo2
        Dim form As New frmGeneralInfo2()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Fills every field that a save requires with valid values.</summary>
    Friend Shared Sub FillRequired(ByVal form As frmGeneralInfo2)
        form.CentreName.Text = "St Mary's"
        form.Province.Text = "Gauteng"
        form.CentreType.Text = "Public Centre"
        form.TownOrCityOrVillage.Text = "Pretoria"
        form.PostalCode2.Text = "0002"
        form.CenterTelNumber.Text = "0123456789"
        form.longitude.Text = "28.2"
        form.latitude.Text = "-25.7"
    End Sub

    Protected Shared Function Rows(ByVal table As String) As DataTable
        Return DataAccess.ExecuteSQL("SELECT * FROM " & table)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        answerTimer.Stop()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            setStatus()
            form.Close()
        Next
        resetStatus()
        File.Delete(DataAccess.DatabasePath)
    End Sub
End Class
