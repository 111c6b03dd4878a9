' Holds one record entry as plain public fields. RecordDate starts as Nothing, which for a Date is
' Date.MinValue.
Namespace RaceTab
Public Class Record
  Public Id As Integer = 0
  Public RecordTypeId As Integer = 0
  Public EventCode As String = ""
  Public Gender As String = "M"
  Public RecordHolder As String = ""
  Public RecordDate As Date = Nothing
  Public Units As Integer = 0
  Public IsMetric As Boolean = False
  Public IsHidden As Boolean = False
End Class
End Namespace
