' Holds one timing session record with its tag, data, import origin, deletion flag and type, and
' turns the whole object into JSON.
Namespace RaceTab
Public Class TimingSession

    Public Id As Integer = 0
    Public Name As String = ""
    Public Tag As String = "" ' always a RFID tag or a BIB
    Public Data As String = ""
    Public Created As DateTime
    Public ImportSource As String = ""
    Public ImportId As String = ""
    Public IsDeleted As Boolean = False
    Public Type As SessionTypes = SessionTypes.Times

    Public Enum SessionTypes
        ''' <summary>
        ''' NoValue lies below the counted values, and Bibs follows Times, so it equals 1.
        ''' </summary>
        NoValue = -1
        Times = 0
        Bibs
    End Enum
    Public Sub New(SessionType As SessionTypes)
        Me.Type = SessionType
    End Sub

    Public Function ToJSON() As String
        Dim JSON As New System.Web.Script.Serialization.JavaScriptSerializer
        ' Every public field is written, with Type as its integer value.
        Return JSON.Serialize(Me)
    End Function

End Class
End Namespace
