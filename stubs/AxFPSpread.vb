' Stand-ins for the event argument types of the FarPoint Spread ActiveX grid, which is not to be
' had here. Only declarations name them, so they are empty.
Namespace AxFPSpread
    Public Class _DSpreadEvents_KeyDownEvent
    End Class

    Public Class _DSpreadEvents_MouseDownEvent
    End Class
End Namespace
