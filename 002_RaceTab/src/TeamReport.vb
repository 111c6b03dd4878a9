Imports System.Web.UI
Namespace RaceTab
Public Class TeamReport
	Inherits Results


	Public PrintStyle As PrintStyleTypes = PrintStyleTypes.ByEvent
	Dim Team As Team
	Dim _TeamID As Integer

	Enum PrintStyleTypes
		ByAthlete
		ByEvent
	End Enum

	''' <summary>
	''' The setter also loads Team, but only for a positive id. PrintHeader reads Team.Name, so a
	''' report needs a positive TeamID before it is printed. The id is kept here rather than in
	''' the results filter, so each event is placed and scored with every team in it before this
	''' team's lines are picked out.
	''' </summary>
	Public Shadows Property TeamID() As Integer
		Get
			Return _TeamID
		End Get
		Set(ByVal value As Integer)
			_TeamID = value
			If value > 0 Then
				Team = Meet.Team_Get(value)
			End If
		End Set
	End Property

	Public Sub New(ByVal Meet As Meet, ByVal TeamID As Integer)
		MyBase.New(Meet)
		ReportName = "Team Report"
		' This assigns through Me so that the shadowing setter runs and Team gets loaded.
		Me.TeamID = TeamID
		Column_Heat = 3
		Column_Team = 0
	End Sub

	Public Overrides Function Print() As String
		If PrintStyle = PrintStyleTypes.ByAthlete Then Return PrintByAthlete()
		Return PrintByEvent()
	End Function

	Private Function PrintByAthlete() As String
		Dim strReturn As String = ""
		Dim t As DataTable = Meet.Athlete_GetByTeam(TeamID)

		Return strReturn
	End Function

	Private Function PrintByEvent() As String
		Dim strReturn As String = ""
		Dim t As DataTable = Meet.Event_GetAll(Gender)
		strReturn &= PrintHeader()
		' generate each event with results
		For Each r As DataRow In t.Rows
			Dim ev As MeetEvent = Meet.Event_Get(r("id"))
			Dim prevRL As ResultsLine = Nothing
			Dim rc As ResultsLineCollection = GetEventResults(ev)
			' An event with no results gives Nothing.
			If rc Is Nothing Then Continue For
			Dim thisTeamResults As List(Of ResultsLine) = rc.getByTeam(TeamID)
			' Events with no lines for this team are skipped entirely, including their trailing
			' blank line.
			If thisTeamResults.Count > 0 Then
				For Each rl As ResultsLine In thisTeamResults
					' A column header is printed whenever this line's round differs from the
					' previously printed line. prevRL starts over for each event.
					If Not rl.isSameRoundAs(prevRL) Then
						strReturn &= PrintColumnedEventHeader(rc, rl)
					End If
					strReturn &= PrintResultsLine(rc, rl)
					prevRL = rl
				Next
				strReturn &= LineBreak()
			End If
		Next
		Return strReturn
	End Function

	Private Function PrintHeader() As String
		Dim strTmp As String = Heading
		strTmp &= Center(Team.Name & " - Team Report", LineLength)
		strTmp &= LineBreak(2)
		Return strTmp
	End Function
End Class
End Namespace
