' Prints a fixed-width text list of the meet's events, filtered by gender, genre and division,
' with an optional heading, a centred title, a column header row and one row per event. Each of
' the three columns appears only when its width is above zero, both in the rows and in the line
' length. Padding, centring and line breaks come from the TextDocument base.
Namespace RaceTab
Public Class EventList
	Inherits TextDocument

	Public ShowHeader As Boolean = True
	Public ShowFlag As Boolean = True
	Public ReportName As String = "List of Events"
	Public Gender As String = ""
	Public DivisionId As Integer = 0
	Public Genre As MeetEvent.EventGenre = MeetEvent.EventGenre.None

	Public Column_Blank As Integer = 5
	Public Column_EventNum As Integer = 6
	Public Column_Name As Integer = 40

	Public Term_Blank As String = " "
	Public Term_Name As String = "Event Name"
	Public Term_EventNum As String = "#"

	Public Sub New(ByRef Meet As Meet)
		MyBase.New(Meet, TextDocument.TypeOfReport.EventList)
	End Sub

	Public Overrides Function Print() As String
		' With the default widths the line length is 5+1, 6+1 and 40+1, which is 53.
		Me.LineLength = CalculateLineLength()
		Dim ret As String = ""
		If Me.ShowHeader Then
			ret += Me.Heading
		End If

		Dim events As DataTable = Meet.Event_GetAll(Gender, Genre, DivisionId)
		' With no matching events only the heading, if shown, is returned.
		If events.Rows.Count > 0 Then

			ret &= Center(ReportName, LineLength, " ") & LineBreak(1)
			ret &= Repeat("="c, LineLength) & LineBreak(1)

			If Column_Blank > 0 Then
				ret &= Repeat(CChar(Term_Blank), Column_Blank) & " "
			End If
			If Column_EventNum > 0 Then
				ret += Left(Term_EventNum, Column_EventNum, " ") + " "
			End If
			If Column_Name > 0 Then
				ret += Left(Term_Name, Column_Name, " ") + " "
			End If
			ret &= LineBreak(1)
			ret &= Repeat("="c, LineLength) & LineBreak(1)

			For Each e As DataRow In events.Rows
				If Column_Blank > 0 Then
					' Event rows fill the blank column with underscores, where the header row
					' repeats the first character of Term_Blank.
					ret &= Repeat("_"c, Column_Blank) & " "
				End If
				If Column_EventNum > 0 Then
					ret += Left(CStr(e.Item("number")), Column_EventNum, " ") + " "
				End If
				If Column_Name > 0 Then
					ret += Left(CStr(e.Item("name")), Column_Name, " ") + " "
				End If
				ret &= LineBreak(1)
			Next

		End If
		Return ret
	End Function

	''' <summary>
	''' Each shown column counts its width plus one for the space written after it.
	''' </summary>
	Private Function CalculateLineLength() As Integer
		Dim ret As Integer = 0
		If Column_Blank > 0 Then
			ret += Column_Blank + 1
		End If
		If Column_Name > 0 Then
			ret += Column_Name + 1
		End If
		If Column_EventNum > 0 Then
			ret += Column_EventNum + 1
		End If
		Return ret
	End Function
End Class
End Namespace
