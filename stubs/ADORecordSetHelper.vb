' Stand-in for Artinsoft.VB6.DB.ADO.ADORecordSetHelper, the VB6 migration library's record set,
' which is not to be had here. Only declarations name it, so it is empty.
Namespace Artinsoft.VB6.DB.ADO
    Public Class ADORecordSetHelper
    End Class
End Namespace
