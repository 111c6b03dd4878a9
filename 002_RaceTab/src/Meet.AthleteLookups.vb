' Reads athletes, and the chips and classifications linked to them, from the meet database,
' returning raw DataTables for lists and an Athlete object for one record. The list lookups share
' one joined SELECT that differs only in its WHERE filter, with an optional gender filter and a
' last-then-first name order. Athlete_Get builds on Athlete_GetRow, then fills the team name,
' chips and classifications with separate queries. The next and previous ID lookups step through
' athletes in bib order and wrap around at either end.
Namespace RaceTab
Partial Public Class Meet

    ''' <summary>
    ''' Returns one row per distinct gender value on the team, with its athlete count in "num". A
    ''' NULL gender forms its own group.
    ''' </summary>
    Public Function Athlete_CountByTeamPerGender(TeamId As Integer) As DataTable
        Dim Arows As DataTable = Database.GetAll("SELECT gender, COUNT(id) AS num FROM athletes a WHERE team_id=" & TeamId & " GROUP BY gender")
        Return Arows
    End Function

    ''' <summary>
    ''' An empty Gender adds no gender filter, so every athlete on the team is returned. The LEFT
    ''' OUTER JOINs keep athletes with no team or group, leaving the joined name columns NULL.
    ''' </summary>
    Public Function Athlete_GetByTeam(TeamId As Integer, Optional Gender As String = "") As DataTable
        Dim sql As String
        sql = "SELECT a.*, a.lname || ', ' || a.fname AS full_name, g.name AS group_name, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state FROM athletes a LEFT OUTER JOIN teams t ON t.id=a.team_id LEFT OUTER JOIN groups g ON a.group_id=g.id WHERE team_id=" & TeamId
        If Gender.Length > 0 Then
            sql &= " AND gender=" & Database.Escape(Gender, Nothing, False)
        End If
        sql &= " ORDER BY a.lname, a.fname"
        Dim Arows As DataTable = Database.GetAll(sql)
        Return Arows
    End Function

    ''' <summary>
    ''' Builds the same joined column list as Athlete_GetByTeam but filters on wave_id, so callers
    ''' get identical columns from each list lookup.
    ''' </summary>
    Public Function Athlete_GetByWave(WaveID As Integer, Optional Gender As String = "") As DataTable
        Dim sql As String
        sql = "SELECT a.*, a.lname || ', ' || a.fname AS full_name"
        sql &= ", g.name AS group_name, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state"
        sql &= " FROM athletes a"
        sql &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
        sql &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
        sql &= " WHERE wave_id=" & WaveID
        If Gender.Length > 0 Then
            sql &= " AND gender=" & Database.Escape(Gender, Nothing, False)
        End If
        sql &= " ORDER BY a.lname, a.fname"
        Dim Arows As DataTable = Database.GetAll(sql)
        Return Arows
    End Function

    Public Function Athlete_GetByClassification(ClassificationID As Integer, Optional Gender As String = "") As DataTable
        Dim sql As String
        sql = "SELECT a.*, a.lname || ', ' || a.fname AS full_name"
        sql &= ", g.name AS group_name, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state"
        sql &= " FROM athletes a"
        sql &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
        sql &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
        ' Matches through the link table with a subquery, so an athlete with several link rows
        ' still appears once.
        sql &= " WHERE a.id IN (SELECT athlete_id FROM athlete_to_classification WHERE classification_id=" & ClassificationID & ")"
        If Gender.Length > 0 Then
            sql &= " AND gender=" & Database.Escape(Gender, Nothing, False)
        End If
        sql &= " ORDER BY a.lname, a.fname"
        Dim Arows As DataTable = Database.GetAll(sql)
        Return Arows
    End Function

    ''' <summary>
    ''' Group members come back with the same columns and name order as the other list lookups.
    ''' </summary>
    Public Function Athlete_GetByGroup(GroupID As Integer, Optional Gender As String = "") As DataTable
        Dim sql As String
        sql = "SELECT a.*, a.lname || ', ' || a.fname AS full_name"
        sql &= ", g.name AS group_name, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state"
        sql &= " FROM athletes a"
        sql &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
        sql &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
        sql &= " WHERE group_id=" & GroupID
        If Gender.Length > 0 Then
            sql &= " AND gender=" & Database.Escape(Gender, Nothing, False)
        End If
        sql &= " ORDER BY a.lname, a.fname"
        Dim Arows As DataTable = Database.GetAll(sql)
        Return Arows
    End Function

    ''' <summary>
    ''' Returns the raw athletes row or whatever GetRow gives for no match. Athlete_Get tests the
    ''' result for Nothing before using it.
    ''' </summary>
    Public Function Athlete_GetRow(ByVal id As Integer) As DataRow
        Dim row As DataRow = Database.GetRow("SELECT * FROM athletes WHERE id=" & id)
        Return row
    End Function

    ''' <summary>
    ''' Returns Nothing when no row exists; otherwise NULL columns become 0, an empty string or
    ''' False.
    ''' </summary>
    Public Function Athlete_Get(ByVal id As Integer) As Athlete
        Dim row As DataRow = Athlete_GetRow(id)
        If Not row Is Nothing Then
            Dim c As New Athlete
            c.Id = row("id")
            c.BibNo = Util.IfNull(row("bib_no"), 0)
            c.Address = Util.IfNull(row("address"), "")
            c.Age = Util.IfNull(row("age"), 0)
            c.Birthdate = Util.StringToDateTime(Util.IfNull(row("birthdate"), ""), DateTime.MinValue)
            c.EmailAddress = Util.IfNull(row("email"), "")
            c.CoachName = Util.IfNull(row("coach_name"), "")
            c.Fax = Util.IfNull(row("fax"), "")
            c.FirstName = Util.IfNull(row("fname"), "")
            c.GroupId = Util.IfNull(row("group_id"), 0)
            c.Homestate = Util.IfNull(row("state"), "")
            c.Hometown = Util.IfNull(row("city"), "")
            c.Country = Util.IfNull(row("country"), "")
            c.LastName = Util.IfNull(row("lname"), "")
            c.MiddleName = Util.IfNull(row("mname"), "")
            c.TelnoTorId = Util.IfNull(row("telnotor_id"), 0)
            c.EntryNote = Util.IfNull(row("note"), "")
            c.IsExhibition = Util.IfNull(row("is_exhibition"), False)
            ' A NULL is_paid counts as paid (True), while a NULL is_exhibition defaults to False.
            c.Paid = IIf(row("is_paid") Is DBNull.Value, True, row("is_paid"))
            c.PaidNote = Util.IfNull(row("paid_note"), "")
            c.Phone = Util.IfNull(row("phone"), "")
            c.Gender = Util.IfNull(row("gender"), "")
            c.TeamId = Util.IfNull(row("team_id"), 0)
            c.TShirtColor = Util.IfNull(row("tshirt_color"), "")
            c.TShirtSize = Util.IfNull(row("tshirt_size"), "")
            c.WaveId = Util.IfNull(row("wave_id"), 0)
            c.Year = Util.IfNull(row("grade"), "")
            c.ZipCode = Util.IfNull(row("zip"), "")
            c.AssociationNo = IIf(row("association_no") Is DBNull.Value, "", row("association_no"))
            c.AssociationName = IIf(row("association_name") Is DBNull.Value, "", row("association_name"))
            ' TeamName stays empty when team_id is 0 or NULL, or when Team_Get finds no team.
            c.TeamName = ""
            If c.TeamId > 0 Then
                Dim team As Team = Team_Get(row("team_id"))
                If Not team Is Nothing Then
                    c.TeamName = team.Name
                End If
            End If

            ' Chip codes are trimmed and joined with ", ". For example, chips "A1 " and "B2" give
            ' "A1, B2".
            Dim allChips As DataTable = Database.GetAll("SELECT * FROM chips WHERE athlete_id=" & id)
            For Each r As DataRow In allChips.Rows
                If c.Chips.Length > 0 Then
                    c.Chips &= ", " & r("chip_rfid").ToString.Trim
                Else
                    c.Chips &= r("chip_rfid").ToString.Trim
                End If
            Next

            ' Every ID is prefixed with ", ", and the leading two characters are removed
            ' afterwards. For example, IDs 3 and 7 build ", 3, 7", which becomes "3, 7". With no
            ' rows, nothing is stripped.
            Dim allClassifications As DataTable = Database.GetAll("SELECT * FROM athlete_to_classification WHERE athlete_id=" & id)
            For Each r As DataRow In allClassifications.Rows
                c.Classifications &= ", " & r("classification_id")
            Next
            If c.Classifications.Length > 0 Then
                c.Classifications = c.Classifications.Substring(2)
            End If

            Return c

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the athlete's full chip rows, where Athlete_Get keeps only the joined chip_rfid
    ''' text.
    ''' </summary>
    Public Function Athlete_GetChips(ByVal id As Integer) As DataTable
        Dim chip As DataTable = Database.GetAll("SELECT * FROM chips WHERE athlete_id=" & id)
        Return chip
    End Function

    Public Function Athlete_GetNextID(ByVal athlete As Athlete) As Integer
        Dim ID As Integer = 0
        Dim sql As String = ""
        ' Athletes with a bib step in bib order; those without one step by their "Last, First"
        ' name string through the other athletes without a bib, then on to the first bib holder.
        If athlete.BibNo > 0 Then
            ' Picks the smallest higher bib, breaking ties by name and then id. Athletes without a
            ' bib are never reached from a bib holder.
            sql = "SELECT id FROM athletes WHERE bib_no > " & athlete.BibNo & " ORDER BY bib_no ASC, lname ASC, fname ASC, id ASC LIMIT 1"
        Else
            ' MAX(...,0) sorts every athlete without a positive bib as 0, ahead of all bib
            ' holders. Take no-bib athletes "Adams, Jo" and "Baker, Al": from "Adams, Jo" the
            ' query picks "Baker, Al", and from "Baker, Al" it picks the lowest positive bib.
            sql = "SELECT id FROM athletes WHERE (IFNULL(CAST(bib_no AS INTEGER), 0) <= 0 AND lname || ', ' || fname > " & Database.Escape(athlete.LastName & ", " & athlete.FirstName, Nothing, False) & ") OR CAST(bib_no AS INTEGER) > 0 ORDER BY MAX(IFNULL(CAST(bib_no AS INTEGER), 0), 0) ASC, lname ASC, fname ASC, id ASC LIMIT 1"
        End If
        ID = Database.GetOne(sql, Nothing, Nothing)
        ' A result of 0 is treated as nothing found, which makes the lookup fall through to the
        ' wrap-around query.
        If ID <> 0 Then
            Return ID
        End If

        ' Wraps around to the first athlete in ascending bib order when no later athlete exists.
        Return Database.GetOne("SELECT id FROM athletes ORDER BY bib_no ASC, lname ASC, fname ASC, id ASC LIMIT 1", Nothing, Nothing)
    End Function

    Public Function Athlete_GetPrevID(ByVal athlete As Athlete) As Integer
        Dim ID As Integer = 0
        Dim sql As String = ""
        ' Bib holders step down to the largest lower bib, with ties taken in reverse name and id
        ' order.
        If athlete.BibNo > 0 Then
            sql = "SELECT id FROM athletes WHERE bib_no < " & athlete.BibNo & " ORDER BY bib_no DESC, lname DESC, fname DESC, id DESC LIMIT 1"
        Else
            ' Athletes without a bib step back by the "Last, First" string across all athletes,
            ' whether or not they hold a bib. The name comparison is strict, so an athlete with an
            ' identical name string is skipped.
            sql = "SELECT id FROM athletes WHERE lname || ', ' || fname < " & Database.Escape(athlete.LastName & ", " & athlete.FirstName, Nothing, False) & " ORDER BY lname DESC, fname DESC, bib_no DESC, id DESC LIMIT 1"
        End If
        ID = Database.GetOne(sql, Nothing, Nothing)
        If ID <> 0 Then
            Return ID
        End If

        ' With no earlier match, the lookup wraps around to the athlete with the highest bib in
        ' descending order.
        Return Database.GetOne("SELECT id FROM athletes ORDER BY bib_no DESC, lname DESC, fname DESC, id DESC LIMIT 1", Nothing, Nothing)
    End Function

End Class
End Namespace
