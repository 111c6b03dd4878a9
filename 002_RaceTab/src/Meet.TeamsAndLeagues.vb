' Stores and reads the meet's teams and leagues through the shared Database helper, building most
' SQL by concatenating values passed through Database.Escape. Team_Save writes the teams row and
' then rebuilds that team's team_to_league and team_to_lane link rows. Team_Get reads those links
' back into a comma-separated league list and a lane dictionary, the same shapes Team_Save
' consumes. Writes set is_dirty=1 so Team_GetList(True) can pick out changed rows, and deletions
' pass the removed ids to DeletedRows_Save. The league functions are thin lookups over the leagues
' table.
Imports RaceTab.Util

Namespace RaceTab
Partial Public Class Meet

#Region "Teams"
    ''' <summary>
    ''' Returns Nothing unchanged when given Nothing, otherwise returns the same Team object, with
    ''' Id filled in after an insert. The update branch trims each string property directly, while
    ''' the insert branch swaps Nothing for an empty string first, so string properties must be
    ''' non-null whenever Id is above zero.
    ''' </summary>
    Public Function Team_Save(Team As Team) As Team
        If (Team Is Nothing) Then
            Return Team
        End If

        ' An Id above zero means the row already exists and is updated in place; zero or below
        ' means a new row is inserted.
        If (Team.Id > 0) Then
            Dim sql2 As New System.Text.StringBuilder
            sql2.Append("UPDATE teams SET ")
            sql2.Append("name=" & Database.Escape(Team.Name.Trim, True) & ", ")
            sql2.Append("abbreviation=" & Database.Escape(Team.Abbreviation.Trim, True) & ", ")
            ' IIf turns the Boolean into 1 or 0 before it is concatenated into the SQL text.
            sql2.Append("is_scored=" & IIf(Team.IsScored, 1, 0) & ", ")
            sql2.Append("telnotor_id=" & Team.TelnoTorID)
            sql2.Append(", address=" & Database.Escape(Team.Address.Trim, True))
            sql2.Append(", city=" & Database.Escape(Team.City.Trim, True))
            ' State and country are stored uppercased and trimmed, so " ny" is saved as "NY".
            sql2.Append(", state=" & Database.Escape(Team.State.ToUpper.Trim, True))
            sql2.Append(", zip=" & Database.Escape(Team.Zip.Trim, True))
            sql2.Append(", country=" & Database.Escape(Team.Country.ToUpper.Trim, True))
            sql2.Append(", county=" & Database.Escape(Team.County.Trim, True))
            sql2.Append(", phone=" & Database.Escape(Team.Phone.Trim, True))
            sql2.Append(", fax=" & Database.Escape(Team.Fax.Trim, True))
            sql2.Append(", email=" & Database.Escape(Team.Email.Trim, True))
            sql2.Append(", contact_name=" & Database.Escape(Team.ContactName.Trim, True))
            sql2.Append(", is_paid=" & IIf(Team.IsPaid, 1, 0))
            sql2.Append(", paid_note=" & Database.Escape(Team.PaidNote.Trim, True))
            sql2.Append(", association_no=" & Database.Escape(Team.AssociationNo.Trim, True))
            sql2.Append(", association_name=" & Database.Escape(Team.AssociationName.Trim, True))
            ' A missing primary league is written as 0, the value Team_PutInLeague treats as
            ' having no primary league yet.
            sql2.Append(", primary_league_id=" & IfNull(Team.PrimaryLeagueId, 0))
            sql2.Append(", import_source=" & Database.Escape(Team.ImportSource.Trim, True))
            sql2.Append(", import_id=" & Database.Escape(Team.ImportID.Trim, Nothing, False))
            ' Flags the row as changed so Team_GetList(True) returns it.
            sql2.Append(", is_dirty=1")
            sql2.Append(" WHERE id=" & Team.Id)
            Database.Execute(sql2.ToString, Nothing)
        Else
            Dim sql As String
            sql = "INSERT INTO teams (name, abbreviation, is_scored, telnotor_id,"
            sql += "address, city, state, zip, country, county, phone, fax, email, contact_name, is_paid, paid_note,"
            sql += " association_no, association_name, primary_league_id, import_source, import_id, is_dirty)"
            sql += " VALUES ("
            sql += Database.Escape(IfNull(Team.Name, "").Trim, True) & ", "
            sql += Database.Escape(IfNull(Team.Abbreviation, "").Trim, True) & ", "
            sql &= IIf(Team.IsScored, 1, 0) & ", "
            sql &= Team.TelnoTorID
            sql += ", " & Database.Escape(IfNull(Team.Address, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.City, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.State, "").ToUpper.Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.Zip, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.Country, "").ToUpper.Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.County, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.Phone, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.Fax, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.Email, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.ContactName, "").Trim, True)
            sql &= ", " & IIf(Team.IsPaid, 1, 0)
            sql += ", " & Database.Escape(IfNull(Team.PaidNote, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.AssociationNo, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.AssociationName, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.PrimaryLeagueId, 0), Nothing, False)
            sql += ", " & Database.Escape(IfNull(Team.ImportSource, "").Trim, True)
            sql += ", " & Database.Escape(IfNull(Team.ImportID, "").Trim, Nothing, False)
            sql += ", 1"
            sql += ")"
            Database.Execute(sql, Nothing)
            ' The new id must be assigned here because the link rows rebuilt below are keyed on
            ' Team.Id.
            Team.Id = Me.LastInsertID
        End If

        ' Leagues
        Database.Execute("DELETE FROM team_to_league WHERE team_id=" & Team.Id, Nothing)
        ' With a String, "= Nothing" is also true for an empty string, so a team whose league list
        ' is Nothing or "" but whose primary league is 7 gets the list "7". "And" evaluates both
        ' sides, which is harmless here.
        If (Team.Leagues = Nothing And Team.PrimaryLeagueId > 0) Then
            Team.Leagues = CStr(Team.PrimaryLeagueId)

        End If
        ' All old league links were deleted just above, so the saved links end up matching this
        ' list exactly. A list such as "3, 7" becomes leagues 3 and 7 after trimming. A piece that
        ' is not an integer makes CInt throw, after the old links are already gone.
        If (Team.Leagues IsNot Nothing AndAlso Team.Leagues.Length > 0) Then
            For Each strID As String In Team.Leagues.Split(",")
                Dim LeagueID As Integer = CInt(strID.Trim)
                Team_PutInLeague(Team.Id, LeagueID)
            Next
        End If
        ' Lanes
        Database.Execute("DELETE FROM team_to_lane WHERE team_id=" & Team.Id, Nothing)
        ' Only the dictionary values are used, as lane numbers. Each Team_PutInLane call first
        ' removes whichever team held that lane, so saving a team can take lanes away from other
        ' teams.
        If (Team.Lanes.Count > 0) Then
            For Each Lane As Integer In Team.Lanes.Values
                Team_PutInLane(Team.Id, Lane)
            Next
        End If
        Return Team
    End Function

    ''' <summary>
    ''' Keeps a lane to one team: if team 5 holds lane 3 and this is called with team 8 and lane 3,
    ''' team 5's row is deleted before team 8's row is inserted.
    ''' </summary>
    Public Sub Team_PutInLane(TeamID As Integer, Lane As Integer)
        Database.Execute("DELETE FROM team_to_lane WHERE lane=" & Lane, Nothing)
        Database.Execute("INSERT INTO team_to_lane (team_id, lane) VALUES (" & TeamID & ", " & Lane & ")", Nothing)
    End Sub


    ''' <summary>
    ''' The link is inserted without checking for an existing one. The update only touches a team
    ''' whose primary_league_id is still 0, so the first league a team is put into becomes its
    ''' primary, and later calls leave it alone.
    ''' </summary>
    Public Sub Team_PutInLeague(TeamID As Integer, LeagueID As Integer)
        Database.Execute("INSERT INTO team_to_league (team_id, league_id) VALUES (" & TeamID & ", " & LeagueID & ")", Nothing)
        Database.Execute("UPDATE teams SET primary_league_id=" & LeagueID & " WHERE id=" & TeamID & " AND primary_league_id=0", Nothing)
    End Sub

    Public Sub Team_RemoveFromLeague(TeamID As Integer, LeagueID As Integer)
        ' The link must be deleted before the update below runs, so that the subquery no longer
        ' finds the league being removed.
        Database.Execute("DELETE FROM team_to_league WHERE team_id=" & TeamID & " AND league_id=" & LeagueID, Nothing)
        ' A team taken out of its primary league takes the first league it is still in as primary, or 0.
        Database.Execute("UPDATE teams SET primary_league_id=IFNULL((SELECT league_id FROM team_to_league WHERE team_id=@team ORDER BY id LIMIT 1), 0) WHERE id=@team AND primary_league_id=@league", {New SQLite.SQLiteParameter("@team", TeamID), New SQLite.SQLiteParameter("@league", LeagueID)})
    End Sub

    ''' <summary>
    ''' With onlyDirty set, only rows flagged by a save, merge or athlete update are returned.
    ''' Either way the rows are sorted by name.
    ''' </summary>
    Public Function Team_GetList(Optional onlyDirty As Boolean = False) As DataTable
        Dim sql As String = "SELECT id, name, abbreviation, telnotor_id FROM teams" & IIf(onlyDirty, " WHERE is_dirty=1 ", "") & " ORDER BY name"
        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Returns only teams with a non-empty email. No return type is declared, so callers get an
    ''' Object that holds the DataTable.
    ''' </summary>
    Public Function Team_GetEmails()
        Dim sql As String = "SELECT name, contact_name, email FROM teams WHERE email <> ''"
        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' A LeagueID of 0 or less returns every team. A positive id limits the result to teams linked
    ''' to that league in team_to_league.
    ''' </summary>
    Public Function Team_GetAll(Optional LeagueID As Integer = 0) As DataTable
        Dim sql As String = "SELECT * FROM teams"
        If (LeagueID > 0) Then
            sql += " WHERE id IN (SELECT team_id FROM team_to_league WHERE league_id=" & LeagueID & ")"
        End If
        sql += " ORDER BY name"
        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Both the import source and the import id must match. The Object from GetOne is converted
    ''' implicitly to Integer on return.
    ''' </summary>
    Public Function Team_GetIDByImportID(ImportSource As String, ImportId As String) As Integer
        Dim sql As String = "SELECT id FROM teams WHERE import_source=" & Database.Escape(ImportSource, True) & " AND import_id=" & Database.Escape(ImportId, True)
        Dim result As Object = Database.GetOne(sql, Nothing, Nothing)
        Return result
    End Function

    ''' <summary>
    ''' The abbreviation is trimmed before an exact match, and the id is converted to Integer before
    ''' it is returned.
    ''' </summary>
    Public Function Team_GetIDByAbbreviation(teamAbbreviation As String)
        Dim sql As String = "SELECT id FROM teams WHERE abbreviation=" & Database.Escape(teamAbbreviation.Trim, Nothing, False)
        Dim result As Integer = Database.GetOne(sql, Nothing, Nothing)
        Return result
    End Function

    ''' <summary>
    ''' Tries up to three queries, and a result of 0 counts as no match and moves on to the next
    ''' one. For "North" with the default of 2: an exact "North" is tried first, then "North%"
    ''' (which matches "North High"), then "%North%" (which matches "Lake North"). It returns 0 if
    ''' every allowed pass finds nothing.
    ''' </summary>
    Public Function Team_GetIDByName(Name As String, Optional WildcardMatching As Integer = 2) As Integer
        ' WildcardMatching: 0 = don't allow wildcard at all; 1 = match start; 2 = match start or end
        Dim TeamId As Integer = 0

        Dim sql As String = "SELECT id FROM teams WHERE name=" & Database.Escape(Name.Trim, Nothing, False)
        TeamId = Database.GetOne(sql, Nothing, Nothing)
        If (WildcardMatching > 0 AndAlso TeamId = 0) Then ' Look for a wildcard match if an exact match wasn't found
            sql = "SELECT id FROM teams WHERE name LIKE " & Database.Escape(Name.Trim & "%", Nothing, False)
            TeamId = Database.GetOne(sql, Nothing, Nothing)
            If (WildcardMatching > 1 AndAlso TeamId = 0) Then ' Broaden the match if nothing was found
                sql = "SELECT id FROM teams WHERE name LIKE " & Database.Escape("%" & Name.Trim & "%", Nothing, False)
                TeamId = Database.GetOne(sql, Nothing, Nothing)
            End If
        End If
        Return TeamId
    End Function

    Public Function Team_GetRow(id As Integer) As DataRow
        Return Me.Database.GetRow("SELECT * FROM teams WHERE id=" & id)
    End Function

    ''' <summary>
    ''' Returns Nothing when no teams row has this id. The For Each loops below reuse the row
    ''' variable, so every teams column has to be read before them.
    ''' </summary>
    Public Function Team_Get(id As Integer) As Team
        Dim row As DataRow = Team_GetRow(id)
        If (row IsNot Nothing) Then
            Dim Team As New Team
            Team.Id = row("id")
            Team.Name = IfNull(row("name"), "")
            Team.Abbreviation = IfNull(row("abbreviation"), "")
            Team.IsScored = row("is_scored")
            Team.TelnoTorID = IfNull(row("telnotor_id"), 0)
            Team.Address = IfNull(row("address"), "")
            Team.City = IfNull(row("city"), "")
            Team.State = IfNull(row("state"), "")
            Team.Zip = IfNull(row("zip"), "")
            Team.Country = IfNull(row("country"), "")
            Team.County = IfNull(row("county"), "")
            Team.Phone = IfNull(row("phone"), "")
            Team.Fax = IfNull(row("fax"), "")
            Team.ContactName = IfNull(row("contact_name"), "")
            Team.Email = IfNull(row("email"), "")
            Team.IsPaid = IfNull(row("is_paid"), False)
            Team.PaidNote = IfNull(row("paid_note"), "")
            Team.AssociationName = IfNull(row("association_name"), "")
            Team.AssociationNo = IfNull(row("association_no"), "")
            Team.PrimaryLeagueId = IfNull(row("primary_league_id"), 0)
            Team.ImportSource = IfNull(row("import_source"), "")
            Team.ImportID = IfNull(row("import_id"), "")

            ' Builds ",3,7" from the link rows, and the Substring below drops the leading comma to
            ' give "3,7", the format Team_Save splits.
            Team.Leagues = ""
            Dim teamLeaguesTable As DataTable = Me.Database.GetAll("SELECT * FROM team_to_league WHERE team_id=" & id)
            For Each row In teamLeaguesTable.Rows
                Team.Leagues &= "," & row("league_id")
            Next
            If (Team.Leagues.Length > 0) Then
                Team.Leagues = Team.Leagues.Substring(1)
            End If

            Dim laneTable As DataTable = Me.Database.GetAll("SELECT * FROM team_to_lane WHERE team_id=" & id)
            For Each row In laneTable.Rows
                ' Each lane is keyed by the dictionary's count at insert time, so the keys run 0,
                ' 1, 2 in the order the rows come back.
                Team.Lanes.Add(Team.Lanes.Count, row("lane"))
            Next
            Return Team
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Moves to the team whose name sorts next and wraps around. With Alpha, Bravo and Charlie, the
    ''' call after Charlie finds no greater name, gets 0, and falls back to Alpha. The comparison is
    ''' strict, so other teams with the same name as the current one are not returned.
    ''' </summary>
    Public Function Team_GetNextID(team As Team) As Integer
        Dim nextID As Integer = 0
        nextID = Me.Database.GetOne("SELECT id FROM teams WHERE name > " & Database.Escape(team.Name, Nothing, False) & " ORDER BY name ASC, id ASC LIMIT 1", Nothing, Nothing)
        If (nextID <> 0) Then
            Return nextID
        Else
            Return Me.Database.GetOne("SELECT id FROM teams ORDER BY name ASC LIMIT 1", Nothing, Nothing)
        End If
    End Function


    ''' <summary>
    ''' Mirror of Team_GetNextID. From Alpha no smaller name exists, so it wraps to the team whose
    ''' name sorts last, Charlie.
    ''' </summary>
    Public Function Team_GetPrevID(team As Team) As Integer
        Dim nextID As Integer = 0
        Dim sql = "SELECT id FROM teams WHERE name < " & Database.Escape(team.Name, Nothing, False) & " ORDER BY name DESC, id DESC LIMIT 1"
        nextID = Me.Database.GetOne(sql, Nothing, Nothing)
        If (nextID <> 0) Then
            Return nextID
        Else
            Return Me.Database.GetOne("SELECT id FROM teams ORDER BY name DESC LIMIT 1", Nothing, Nothing)
        End If
    End Function

    ''' <summary>
    ''' Removes the team and its links, then its entries, then either detaches its athletes (the
    ''' default) or deletes them and their entries. Every removed id is passed to DeletedRows_Save.
    ''' </summary>
    Public Sub Team_Delete(Id As Integer, Optional MakeAthletesUnattached As Boolean = True)
        Me.Database.Execute("DELETE FROM teams WHERE id=" & Id, Nothing)
        Me.Database.Execute("DELETE FROM team_to_league WHERE team_id=" & Id, Nothing)
        Me.Database.Execute("DELETE FROM team_to_lane WHERE team_id=" & Id, Nothing)
        DeletedRows_Save("teams", CStr(Id))

        ' Delete team's entries
        Dim deleteEntries As List(Of String) = Me.Database.GetCol("SELECT id FROM entries WHERE team_id=" & Id, "")
        If (deleteEntries.Count > 0) Then
            Database.Execute("DELETE FROM entries WHERE team_id=" & Id, Nothing)
            ' Removes every relay leg whose entry no longer exists, not just the legs of this
            ' team's entries.
            Database.Execute("DELETE FROM relay_legs WHERE entry_id NOT IN (SELECT id FROM entries)", Nothing)
            DeletedRows_Save("entries", String.Join(",", deleteEntries))
        End If

        If (MakeAthletesUnattached) Then
            ' Unassign athletes
            Database.Execute("UPDATE athletes SET team_id=0, is_dirty=1 WHERE team_id=" & Id, Nothing)
        Else
            ' Delete team's athletes
            Dim deleteAthleteIDs As List(Of String) = Me.Database.GetCol("SELECT id FROM athletes WHERE team_id=" & Id, "")
            ' Entry ids are collected before the athletes are deleted, because afterwards the
            ' athlete ids can no longer be looked up by team.
            Dim deleteEntryIDs As List(Of String) = Me.Database.GetCol("SELECT id FROM entries WHERE athlete_id IN (" & String.Join(",", deleteAthleteIDs) & ")", "")
            If (deleteEntryIDs.Count > 0) Then
                Database.Execute("DELETE FROM entries WHERE id IN (" & String.Join(",", deleteEntryIDs) & ")", Nothing)
                DeletedRows_Save("entries", deleteEntryIDs)
            End If
            If (deleteAthleteIDs.Count > 0) Then
                Database.Execute("DELETE FROM athletes WHERE team_id=" & Id, Nothing)
                DeletedRows_Save("athletes", deleteAthleteIDs)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as Team_Delete, applied to all teams. "*" is passed to DeletedRows_Save in place
    ''' of individual team ids.
    ''' </summary>
    Public Sub Team_DeleteAll(Optional MakeAthletesUnattached As Boolean = True)
        Me.Database.Execute("DELETE FROM teams", Nothing)
        Me.Database.Execute("DELETE FROM team_to_league", Nothing)
        Me.Database.Execute("DELETE FROM team_to_lane", Nothing)
        DeletedRows_Save("teams", "*")

        ' Delete team's entries
        Dim deleteEntries As List(Of String) = Me.Database.GetCol("SELECT id FROM entries WHERE team_id > 0", "")
        ' Entries with team_id above 0 are treated as team entries. A team_id of 0 is the value
        ' used for unattached athletes.
        If (deleteEntries.Count > 0) Then
            Database.Execute("DELETE FROM entries WHERE id IN (" & String.Join(",", deleteEntries) & ")", Nothing)
            DeletedRows_Save("entries", deleteEntries)
        End If

        ' With detaching, every athlete that had a team gets team_id 0 and is flagged dirty.
        If (MakeAthletesUnattached) Then
            ' Unassign athletes
            Database.Execute("UPDATE athletes SET team_id=0, is_dirty=1 WHERE team_id > 0", Nothing)
        Else
            ' Delete team athletes
            Dim deleteAthleteIDs As List(Of String) = Me.Database.GetCol("SELECT id FROM athletes WHERE team_id > 0", "")
            If (deleteAthleteIDs.Count > 0) Then
                Database.Execute("DELETE FROM athletes WHERE id IN (" & String.Join(",", deleteAthleteIDs) & ")", Nothing)
                DeletedRows_Save("athletes", deleteAthleteIDs)

                ' Delete team's athletes' entries
                Dim deleteEntryIDs As List(Of String) = Me.Database.GetCol("SELECT id FROM entries WHERE athlete_id IN (" & String.Join(",", deleteAthleteIDs) & ")", "")
                If (deleteEntryIDs.Count > 0) Then
                    Database.Execute("DELETE FROM entries WHERE id IN (" & String.Join(",", deleteEntryIDs) & ")", Nothing)
                    DeletedRows_Save("entries", deleteEntryIDs)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Moves entries and athletes from FromID to ToID, flagging them dirty, and then deletes the
    ''' source team along with its league and lane links. ToID's own links are not changed, and
    ''' FromID's leagues and lanes are not carried over.
    ''' </summary>
    Public Sub Team_Merge(FromID As Integer, ToID As Integer)
        Me.Database.Execute("UPDATE entries SET team_id=" & ToID & ", is_dirty=1 WHERE team_id=" & FromID, Nothing)
        Me.Database.Execute("UPDATE athletes SET team_id=" & ToID & ", is_dirty=1 WHERE team_id=" & FromID, Nothing)
        Me.Database.Execute("UPDATE entries SET team_id=" & ToID & ", is_dirty=1 WHERE team_id=" & FromID, Nothing)
        Me.Database.Execute("DELETE FROM teams WHERE id=" & FromID, Nothing)
        Me.Database.Execute("DELETE FROM team_to_league WHERE team_id=" & FromID, Nothing)
        Me.Database.Execute("DELETE FROM team_to_lane WHERE team_id=" & FromID, Nothing)
        DeletedRows_Save("teams", CStr(FromID))
    End Sub

    ''' <summary>
    ''' Returns the team_to_lane rows sorted by lane number.
    ''' </summary>
    Public Function Team_GetLaneAssignments() As DataTable
        Return Me.Database.GetAll("SELECT * FROM team_to_lane ORDER BY lane")
    End Function

#End Region

#Region "Leagues"

    Public Function League_New(Name As String) As Integer
        Return Leagues.InsertValue("name", Name)
    End Function

    Public Function League_GetRow(id As Integer) As DataRow
        Return Me.Database.GetRow("SELECT * FROM leagues WHERE id=" & id)
    End Function

    ''' <summary>
    ''' Returns Nothing when no row exists. Otherwise it builds the League from the name column and
    ''' then sets its Id.
    ''' </summary>
    Public Function League_Get(Id As Integer) As League
        Dim row As DataRow = League_GetRow(Id)
        Dim League As League = Nothing
        If (row IsNot Nothing) Then
            League = New League(CStr(row("name")))
            League.Id = row("id")
        End If
        Return League
    End Function

    Public Function League_Count() As Integer
        Return Me.Database.GetOne("SELECT COUNT(*) FROM leagues", Nothing, Nothing)
    End Function

    Public Function League_GetAll() As DataTable
        Return Me.Database.GetAll("SELECT * FROM leagues ORDER BY name")
    End Function


    ''' <summary>
    ''' Matches the name exactly. Comparing an Integer with Nothing tests against 0, so both "no
    ''' row" and an id of 0 return Nothing.
    ''' </summary>
    Public Function League_GetByName(name As String) As League
        Dim sql As String = "SELECT id FROM leagues WHERE name=" & Database.Escape(name, Nothing, False)
        Dim LeagueID As Integer = Me.Database.GetOne(sql, Nothing, Nothing)
        If (LeagueID <> Nothing) Then
            Return Me.League_Get(LeagueID)
        Else
            Return Nothing
        End If
    End Function

#End Region


End Class
End Namespace
