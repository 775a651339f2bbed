' Stand-in for Artinsoft.VB6.Utils.MemoryHelper, the VB6 migration library's memory helper,
' which is not to be had here.
Namespace Artinsoft.VB6.Utils
    Public Class MemoryHelper
        ' Has the garbage collector collect and run the finalizers of what it found.
        Public Shared Sub ReleaseMemory()
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Sub
    End Class
End Namespace
