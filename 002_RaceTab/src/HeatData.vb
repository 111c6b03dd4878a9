Imports System.Web.Script.Serialization

Namespace RaceTab
Public Class HeatData
    Public Id As Integer
    Public EventID As Integer
    Public Round As Integer
    Public Heat As Integer
    Public WindReading As String = ""
    Public WindUnits As String = ""
    Public BarHeights As String = ""
    Public Note As String = ""
    ''' <summary>
    ''' Nothing here is DateTime.MinValue. IpicoImporter compares against Nothing to treat the start
    ''' or end time as not set.
    ''' </summary>
    Public StartTime As DateTime = Nothing
    Public EndTime As DateTime = Nothing
    Public IsComplete As Boolean = False
    Public IsFat As Boolean = True
    Public Temperature As String = ""
    Public Humidity As String = ""
    Public Barometer As String = ""
    Public WindSpeed As String = ""
    Public WindDirection As String = ""

    ''' <summary>
    ''' Only event, round and heat are set; Id stays 0 until assigned elsewhere.
    ''' </summary>
    Public Sub New(ByVal eid As Integer, ByVal r As Integer, ByVal h As Integer)
        EventID = eid
        Round = r
        Heat = h
    End Sub

    ''' <summary>
    ''' Serializes every public field of this object with JavaScriptSerializer, including the
    ''' weather strings and the two DateTime values.
    ''' </summary>
    Public Function ToJSON() As String
        Dim s As New JavaScriptSerializer
        Return s.Serialize(Me)
    End Function

End Class
End Namespace
