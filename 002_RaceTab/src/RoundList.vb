' Builds a fixed-width text schedule of the rounds that Meet.Round_GetAll returns for SessionId.
' Print first sets LineLength from the enabled column widths, then writes the optional heading, a
' centered title and a header row. It then writes one line per round, with a centered session
' banner whenever the session changes. A column appears only when its width field is above zero,
' and CalculateLineLength counts the same spaces Print adds around each column, so the two must
' change together. getDateString picks a time format that suits the width of the When column.
Imports RaceTab

Namespace RaceTab
Public Class RoundList
	Inherits TextDocument

#Region "Public Variables"
	Public ShowHeader As Boolean = True
	Public ShowFlag As Boolean = True
	Public ReportName As String = "Schedule of Events"
	Public SessionId As Integer = 0
#End Region

	Public Column_Blank As Integer = 0
	Public Column_EventNum As Integer = 0
	Public Column_When As Integer = 12
	Public Column_Name As Integer = 36
	Public Column_RoundNumber As Integer = 8
	Public Column_NumberOfHeats As Integer = 2

	Public Term_Blank As String = " "
	Public Term_Name As String = "Event Name"
	Public Term_EventNum As String = "#"
	Public Term_When As String = "Time"
  Public Term_RoundNumber As String = "Round"

	Public Sub New(ByRef Meet As Meet)
		MyBase.New(Meet, TextDocument.TypeOfReport.EventList)
	End Sub


	Public Overrides Function Print() As String
		' LineLength has to be set before anything is written, because the title, the "=" rules
		' and the session banners are all centered or repeated to it; with the default widths it
		' is 17 + 37 + 9 + 3 = 66.
		LineLength = CalculateLineLength()
		Dim OutString As String = ""
		' Starting at 0 means the first row always gets a session banner unless its session_id is
		' itself 0.
		Dim iLastSession As Integer = 0

		If ShowHeader Then OutString &= Heading

		Dim DT As DataTable = Meet.Round_GetAll(SessionId)
		If DT.Rows.Count > 0 Then
			OutString &= Center(ReportName, LineLength, " ") & LineBreak(1)
			OutString &= Repeat("="c, LineLength) & LineBreak(1)

			' The header cells go in the same order and use the same padding as the data cells
			' below (blank, when, number, name, round, heats), so the columns line up.
			If Column_Blank > 0 Then OutString &= Repeat(Term_Blank, Column_Blank) & " "
			If Column_When > 0 Then OutString &= "  " & Center(Term_When, Column_When, " ") & "   "
			If Column_EventNum > 0 Then OutString &= Left(Term_EventNum, Column_EventNum, " ") & " "
			If Column_Name > 0 Then OutString &= Left(Term_Name, Column_Name, " ") & " "
			If Column_RoundNumber > 0 Then OutString &= Left(Term_RoundNumber, Column_RoundNumber, " ") & " "
			' Right-aligned to the heats column: a width of 1 or 2 uses the short label "#H", and
			' a width of 3 or more uses "# Heats", trimmed or padded by Right.
			If Column_NumberOfHeats > 0 Then
				If Column_NumberOfHeats < 3 Then
					OutString &= " " & Right("#H", Column_NumberOfHeats, " ")
				Else
					OutString &= " " & Right("# Heats", Column_NumberOfHeats, " ")
				End If
			End If

			OutString &= LineBreak(1)
			OutString &= Repeat("="c, LineLength) & LineBreak(1)
			For Each row As DataRow In DT.Rows
				' A banner is printed on every change of session_id between adjacent rows, so a
				' session that shows up again later, not next to its earlier rows, gets a second
				' banner.
				If row("session_id") <> iLastSession Then
					OutString &= LineBreak(1) & Center(row("session_name").ToString.ToUpper, LineLength, " ") & LineBreak(1) & LineBreak(1)
				End If

				' In data rows the blank column is filled with underscores instead of Term_Blank,
				' which leaves a line to write on.
				If Column_Blank > 0 Then OutString &= Repeat("_"c, Column_Blank) & " "

				' A null start_time becomes "", and getDateString returns "" for it, so the cell
				' is just padding.
				If Column_When > 0 Then OutString &= "  " & Left(getDateString(Util.IfNull(row("start_time"), ""), Column_When), Column_When, " ") & "   "
				If Column_EventNum > 0 Then OutString &= Left(row("number"), Column_EventNum, " ") & " "
				If Column_Name > 0 Then OutString &= Left(row("event_name"), Column_Name, " ") & " "
				' A null round number or round count defaults to 1 before GetRoundName builds the
				' label.
				If Column_RoundNumber > 0 Then _
				  OutString &= Left(RaceTab.MeetEvent.GetRoundName(Util.IfNull(row("round_number"), 1), Util.IfNull(row("number_of_rounds"), 1)),
				                    Column_RoundNumber, " ") & " "
				If Column_NumberOfHeats > 0 Then
					OutString &= " " & Right(Util.IfNull(row("num_heats"), 1), Column_NumberOfHeats, " ")
				End If

				OutString &= LineBreak(1)
				iLastSession = row("session_id")
			Next row
		End If

		Return OutString

	End Function


	''' <summary>
	''' The format is chosen by the width it must fit: under 6 gives "h:mm", 6 to 8 adds AM/PM, 9 to
	''' 11 gives "ddd h:mm", 12 to 17 gives "ddd h:mm tt", and 18 or more adds month and day; the
	''' caller still pads or cuts the result to the width.
	''' </summary>
	Private Function getDateString(ByVal dateString As String, length As Integer) As String

		If dateString Is System.DBNull.Value Or dateString = Nothing Then Return ""
		If dateString.Length = 0 Then Return ""

		Dim d As DateTime = Util.StringToDateTime(dateString, Nothing)
		If length < 6 Then
			dateString = d.ToString("h:mm")
		ElseIf length < 9 Then
			dateString = d.ToString("h:mm tt")
		ElseIf length < 12 Then
			dateString = d.ToString("ddd h:mm")
		ElseIf length < 13 Then
			dateString = d.ToString("ddd h:mm tt")
		ElseIf length < 18 Then
			dateString = d.ToString("ddd h:mm tt")
		ElseIf length < 20 Then
			dateString = d.ToString("ddd MMM dd h:mm tt")
		Else
			dateString = d.ToString("ddd MMM dd h:mm tt")
		End If

		Return dateString

	End Function


	''' <summary>
	''' Each enabled column adds its width plus one separator space, except When, which adds 5 for
	''' the two leading and three trailing spaces Print puts around it; the heats column's 1 is the
	''' space Print writes before it.
	''' </summary>
	Private Function CalculateLineLength() As Integer
		Dim iTotal As Integer = 0
		If Column_Blank > 0 Then iTotal += Column_Blank + 1
		If Column_Name > 0 Then iTotal += Column_Name + 1
		If Column_EventNum > 0 Then iTotal += Column_EventNum + 1
		If Column_RoundNumber > 0 Then iTotal += Column_RoundNumber + 1
		If Column_When > 0 Then iTotal += Column_When + 5
		If Column_NumberOfHeats > 0 Then iTotal += Column_NumberOfHeats + 1
		Return iTotal
	End Function


End Class
End Namespace
