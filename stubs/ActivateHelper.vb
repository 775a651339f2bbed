' Stand-in for Artinsoft.VB6.Gui.ActivateHelper, the VB6 migration library's record of the
' active form, which is not to be had here.
Namespace Artinsoft.VB6.Gui
    Public Class ActivateHelper
        ' The form that was activated last.
        Public Shared myActiveForm As Object
    End Class
End Namespace
