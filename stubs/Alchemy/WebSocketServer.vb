' PLACEHOLDER (phase 1 of the build): the owner of issue 8 writes this stand-in for real.
Namespace Alchemy
    Public Class WebSocketServer
        Public Sub New(ByVal port As Integer, ByVal address As System.Net.IPAddress)
        End Sub
    End Class
End Namespace
Namespace Alchemy.Classes
    Public Class UserContext
    End Class
End Namespace
