' Stand-in for the GaDotNet analytics client (GaDotNet.Common). Plain stand-in: it builds the
' request objects the program asks for and sends nothing anywhere.
Namespace GaDotNet.Common.Data
    Public Class GoogleEvent
        Public Sub New(ByVal domainName As String, ByVal category As String, ByVal action As String, ByVal label As String, ByVal value As Integer)
        End Sub
    End Class

    Public Class GooglePageView
        Public Sub New(ByVal pageTitle As String, ByVal domainName As String, ByVal url As String)
        End Sub
    End Class

    Public Class TrackingRequest
        Public Property AnalyticsAccountCode As String
    End Class
End Namespace

Namespace GaDotNet.Common.Helpers
    Public Class RequestFactory
        Public Function BuildRequest(ByVal data As Object) As GaDotNet.Common.Data.TrackingRequest
            Return New GaDotNet.Common.Data.TrackingRequest()
        End Function
    End Class
End Namespace

Namespace GaDotNet.Common
    Public Class GoogleTracking
        Public Shared Sub FireTrackingEvent(ByVal request As GaDotNet.Common.Data.TrackingRequest)
        End Sub
    End Class
End Namespace
