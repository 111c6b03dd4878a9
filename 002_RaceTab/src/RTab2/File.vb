' Loads a RaceTab XML document and exposes read accessors that turn its setup, athletes, teams,
' events, rounds, entries, wind readings, divisions, leagues, groups and chips into Meet, Athlete,
' Team and Division objects or into DataTables. The constructor goes through OpenFile to
' OpenSource, which parses the text, reads /rtab/@version, and then either keeps or discards the
' document. Every accessor queries the shared _XmlDoc with XPath strings built from the ids it is
' given. The private GetElement and GetAttribute helpers return a default for a missing node and,
' unless told otherwise, append that node with the default value, so reading can change the
' in-memory document.
Imports System.Xml

Namespace RaceTab.RTab2
Public Class File
    ''' <summary>
    ''' The parsed file shared by every accessor. OpenSource replaces it, and sets it to Nothing
    ''' when the file version is below 2.
    ''' </summary>
    Private _XmlDoc As XmlDocument = New XmlDocument()
    Private _RtabVersion As Double

    ''' <summary>
    ''' Loading happens at construction, so a new instance already holds the parsed file, or
    ''' OpenSource has thrown.
    ''' </summary>
    Public Sub New(ByRef FilePath As String)
        OpenFile(FilePath)
    End Sub

    ''' <summary>
    ''' Open an XML string as the source
    ''' </summary>
    ''' <param name="Xml">XML string to open.</param>
    ''' <remarks>
    ''' Based on the new Versioning format for the source file
    ''' Raptor releases after 4.0.2.0 will use the version to 
    ''' discern how to handle the file.  This will most effectively
    ''' work if the major version number is dealt with.
    ''' </remarks>
    Public Sub OpenSource(Xml As String)
        ' A fresh document on each call means nothing from a previously opened file survives. With
        ' no XmlResolver, external resources such as DTDs named in the text are not fetched while
        ' loading.
        _XmlDoc = New XmlDocument()
        _XmlDoc.XmlResolver = Nothing
        Try
            _XmlDoc.LoadXml(Xml)
            ' The version is parsed with the invariant culture, so "2.1" means 2.1 whatever the
            ' machine's decimal separator. A missing version attribute makes SelectSingleNode
            ' return Nothing, and reading its InnerText then throws, which the catch below reports
            ' as an invalid file.
            _RtabVersion = Convert.ToDouble(_XmlDoc.SelectSingleNode("/rtab/@version").InnerText, System.Globalization.CultureInfo.InvariantCulture)
        Catch e As Exception
            ' Any parse or version-read failure is rethrown as a plain Exception whose message
            ' carries the full text of the original one.
            Throw New Exception("Invalid XML File: " & e.ToString)
        End Try

        ' Only exactly version 2 loads silently. For example, "2.5" shows the warning but keeps
        ' the document loaded, while "1.9" is rejected below.
        If _RtabVersion > 2 Then
            MessageBox.Show("You are attempting to open a file that is from a newer version of RaceTab.  It is likely you will run into compatability problems and errors.  It is strongly suggested that you get an updated version.")
            Return
        ElseIf _RtabVersion < 2 Then
            MessageBox.Show("You are attempting to open a file from an older version of RaceTab that is no longer supported. File cannot be converted.")
            ' The rejected document is dropped and the version is reset to 0, so the instance no
            ' longer holds file data.
            _XmlDoc = Nothing
            _RtabVersion = 0
            Return
        End If
    End Sub
    Public Sub OpenFile(ByVal FilePath As String)
        ' The whole file is read into memory as text and handed to OpenSource, which does the
        ' parsing and the version check.
        OpenSource(My.Computer.FileSystem.ReadAllText(FilePath))
    End Sub

    ''' <summary>
    ''' Returns ReturnValue when Value is DBNull.Value, and Value itself otherwise. The parameters
    ''' and result are untyped, so any object passes through unchanged.
    ''' </summary>
    Private Function IsNull(ByVal Value, Optional ByVal ReturnValue = "")
        If Value Is DBNull.Value Then
            Return ReturnValue
        Else
            Return Value
        End If
    End Function

    ''' <summary>
    ''' Get meet information stored in RaceTab
    ''' </summary>
    ''' <returns>Meet representation of meet information</returns>
    ''' <remarks>Conditions and Notes have been deprecated and given relatively arbitrary xpaths to undefined information.  A better way should be implemented.</remarks>
    Public Function GetMeet() As Meet
        ' All meet fields are read relative to /rtab/setup, which must exist. Missing children are
        ' appended to it by GetElement with their default values.
        Dim Start As XmlNode = _XmlDoc.SelectSingleNode("/rtab/setup")
        Dim ReturnVal As New Meet
        With ReturnVal
            ' Because GetElement creates by default, a setup without a name gains an empty name
            ' child. The location paths need an existing location element for that creation step.
            .Name = GetElement(Start, "name", "")
            .Venue = GetElement(Start, "location/venue", "")
            .City = GetElement(Start, "location/city", "")
            .State = GetElement(Start, "location/state", "")
            .Country = GetElement(Start, "location/country", "")
            .Conditions = GetElement(Start, "conditions", "")
            .Notes = GetElement(Start, "notes", "")
            Try
                ' The default is today's date as month-day-year text, which is also appended under
                ' the date element when start is missing. If the lookup or the conversion of the
                ' text on assignment throws, today's date is stored instead.
                .DateStart = GetElement(Start, "date/start", Today.ToString("MM-dd-yyyy"))
            Catch
                .DateStart = Today
            End Try
            Try
                ' Same fallback as the start date, applied to date/end.
                .DateEnd = GetElement(Start, "date/end", Today.ToString("MM-dd-yyyy"))
            Catch
                .DateEnd = Today
            End Try
            Try
                ' The sport is a Sport name (any case) or its number. Any other text falls back to
                ' Meet.Sport.CC in the catch.
                .Type = [Enum].Parse(GetType(Meet.Sport), GetElement(Start, "sport", "Outdoor"), True)
            Catch
                .Type = Meet.Sport.CC
            End Try
            Try
                ' When a telnotor child exists without an id, GetAttribute adds an empty id
                ' attribute to it. If the lookup or the assignment of the returned text throws, 0
                ' is stored.
                .TelnoTorId = GetAttribute(Start, "telnotor/@id", "")
            Catch
                .TelnoTorId = 0
            End Try
        End With

        Return ReturnVal
    End Function

    ''' <summary>
    ''' Get an athlete object for the specified ID.
    ''' </summary>
    ''' <param name="id">Athlete ID of Athlete to retrieve.</param>
    ''' <returns>Athlete object representation of RaceTab Athlete signified by ID</returns>
    ''' <exception cref="System.Exception">Athlete not found with specified ID.</exception>
    ''' <remarks></remarks>
    Public Function GetAthlete(id As Integer) As Athlete
        ' Temp is filled only when the athlete node exists. Otherwise the method throws rather
        ' than returning a partly empty object.
        Dim Temp As New Athlete
        ' The id is concatenated into the XPath, so it matches an id attribute whose text equals
        ' the integer's string form: id 42 matches '42' but not '042'.
        Dim Node As XmlNode = _XmlDoc.SelectSingleNode("/rtab/athletes/athlete[@id='" & id & "']")
        If Node IsNot Nothing Then
            ' name/first, name/last, team/@id, gender/@sex, year and the id attribute are read
            ' directly, so an athlete missing any of them ends the call with an exception. Most
            ' other fields go through GetElement or GetAttribute with defaults and creation turned
            ' off.
            Temp.FirstName = Node.SelectSingleNode("name/first").InnerText
            Temp.MiddleName = GetElement(Node.SelectSingleNode("name"), "middle", "", False)
            Temp.LastName = Node.SelectSingleNode("name/last").InnerText
            Temp.TeamId = CInt(Node.SelectSingleNode("team/@id").InnerText)
            Temp.GroupId = GetAttribute(Node, "group/@id", 0, False)
            ' Only "m" in any case gives "m". Every other value, including an empty attribute,
            ' becomes "f".
            If Node.SelectSingleNode("gender/@sex").InnerText.ToLower = "m" Then
                Temp.Gender = "m"
            Else
                Temp.Gender = "f"
            End If
            Temp.Year = Node.SelectSingleNode("year").InnerText
            Temp.Id = CInt(Node.SelectSingleNode("@id").InnerText)
            Temp.Hometown = GetElement(Node, "home/city", "", False)
            Temp.Homestate = GetElement(Node, "home/state", "", False)
            Temp.Address = GetElement(Node, "home/address", "", False)
            Temp.ZipCode = GetElement(Node, "home/zip", "", False)
            Temp.Phone = GetElement(Node, "home/phone", "", False)
            Temp.Fax = GetElement(Node, "home/fax", "", False)
            Temp.TShirtSize = GetElement(Node, "tshirt/size", "", False)
            Temp.TShirtColor = GetElement(Node, "tshirt/color", "", False)
            Try
                ' Age text defaults to "0". If assigning it to Age throws, the catch stores 0.
                Temp.Age = GetElement(Node, "age", "0", False)
            Catch
                Temp.Age = 0
            End Try
            Temp.PaidNote = GetElement(Node, "paid", "", False)
            ' paid/@value is compared with 0 after numeric conversion of its text: "0" or a
            ' missing attribute gives False, and "1" gives True.
            Temp.Paid = IIf(GetElement(Node, "paid/@value", "0", False) = 0, False, True)
            ' An empty or missing birth element leaves Birthdate as Nothing; otherwise the element
            ' text is assigned.
            If GetElement(Node, "birth", "", False).Length = 0 Then
                Temp.Birthdate = Nothing
            Else
                Temp.Birthdate = GetElement(Node, "birth", "", False)
            End If
            ' Ensures a telnotor child exists. With an empty Value, SetElement leaves an existing
            ' one untouched and otherwise appends an empty element. That gives the next
            ' GetAttribute call a parent for the id attribute it may create.
            SetElement(Node, "telnotor", "")
            ' Reads the id of the first telnotor child. If that child has no id, id="0" is added
            ' to it and "0" is returned.
            Temp.TelnoTorId = GetAttribute(Node, "telnotor/@id", "0")
            ' Chips link to athletes through their athlete attribute rather than being nested
            ' under the athlete. Each matching chip id is appended, followed by a comma.
            Dim Chips = _XmlDoc.SelectNodes("/rtab/chips/chip[@athlete='" & id & "']")
            For chipN As Integer = 0 To Chips.Count - 1
                Temp.Chips &= GetAttribute(Chips(chipN), "@id", "") & ","
            Next
            ' Trims the trailing comma: chips 12 and 15 build "12,15," and are stored as "12,15".
            If Temp.Chips.Length > 0 Then Temp.Chips = Temp.Chips.Substring(0, Temp.Chips.Length - 1)
            Return Temp
        Else
            Throw New Exception("Athlete not found with id#" & id)
        End If
    End Function

    ''' <summary>
    ''' Get a table of Athletes.
    ''' </summary>
    ''' <param name="Gender">Limit to a specific gender.</param>
    ''' <param name="Team">Limit to a specific team id.</param>
    ''' <returns>Athlete Table</returns>
    ''' <remarks></remarks>
    Public Function GetAthletesTable(Optional ByVal Gender As String = "",
                                     Optional ByVal Team As Integer = 0) As DataTable


        ' Every column except id is untyped text, so values assigned below are stored as strings.
        Dim Temp As DataTable = New DataTable
        'Add Columns
        Temp.Columns.Add("id", GetType(Integer))
        Temp.Columns.Add("first_name")
        Temp.Columns.Add("last_name")
        Temp.Columns.Add("athlete_name")
        Temp.Columns.Add("team_id")
        Temp.Columns.Add("team_name")
        Temp.Columns.Add("hometown")
        Temp.Columns.Add("year")
        Temp.Columns.Add("sex")
        Temp.Columns.Add("tshirt_size")
        Temp.Columns.Add("tshirt_color")
        Temp.Columns.Add("paid")
        Temp.Columns.Add("paid_note")

        Dim Node As XmlNode
        Dim Nodes As XmlNodeList

        ' A Team of 0 means no team filter. Any other value selects athletes whose team/@id equals
        ' it.
        If Team = 0 Then
            Nodes = _XmlDoc.SelectNodes("/rtab/athletes/athlete")
        Else
            Nodes = _XmlDoc.SelectNodes("/rtab/athletes/athlete[team/@id='" & Team & "']")
        End If

        For Each Node In Nodes
            ' Gender is compared against the upper-cased sex attribute, so the filter only matches
            ' when the caller passes "M" or "F" in upper case. Because Or evaluates both sides,
            ' GetAttribute runs even with no filter, and it adds sex="M" to a gender element that
            ' lacks one.
            If (Gender.Length = 0) Or (GetAttribute(Node, "gender/@sex", "M").ToUpper = Gender) Then
                Dim AtheleteId As String = Node.InnerXml
                Dim RowNum As Integer = Temp.Rows.Count
                Dim NRow As DataRow = Temp.NewRow()
                ' TeamId drives the team lookups below, and the team_id column holds the athlete's
                ' own team/@id converted to an integer.
                Dim TeamId As Integer = Node.SelectSingleNode("team/@id").InnerText

                NRow("id") = Node.SelectSingleNode("@id").InnerText
                NRow("first_name") = Node.SelectSingleNode("name/first").InnerText
                NRow("last_name") = Node.SelectSingleNode("name/last").InnerText
                NRow("team_id") = TeamId
                NRow("athlete_name") = Node.SelectSingleNode("name/last").InnerText & ", " & Node.SelectSingleNode("name/first").InnerText

                Try
                    ' A team id with no matching team makes SelectSingleNode return Nothing. The
                    ' InnerText access then throws, and the catch leaves team_name empty.
                    NRow("team_name") = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & TeamId & "']/name").InnerText
                Catch
                    NRow("team_name") = ""
                End Try
                Try
                    ' The hometown column comes from the team's home city and state, not from the
                    ' athlete's own home element. If either part is missing, the whole value
                    ' becomes empty.
                    NRow("hometown") = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & TeamId & "']/home/city").InnerText & ", " &
                                       _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & TeamId & "']/home/state").InnerText
                Catch
                    NRow("hometown") = ""
                End Try

                NRow("year") = Node.SelectSingleNode("year").InnerText
                NRow("sex") = Node.SelectSingleNode("gender/@sex").InnerText.ToUpper

                Dim Paid As XmlNode = Node.SelectSingleNode("paid")
                If Paid IsNot Nothing Then
                    ' Paid is "Y" only when @value converts to 1. Any other value, or a missing
                    ' attribute defaulting to "0", gives "N". The note text is kept in both cases.
                    If GetAttribute(Paid, "@value", "0", False) = 1 Then
                        NRow("paid") = "Y"
                        NRow("paid_note") = Paid.InnerText
                    Else
                        NRow("paid") = "N"
                        NRow("paid_note") = Paid.InnerText
                    End If
                Else
                    NRow("paid") = ""
                    NRow("paid_note") = ""
                End If

                Dim TShirt As XmlNode = Node.SelectSingleNode("tshirt")
                If TShirt IsNot Nothing Then
                    ' When a tshirt element exists, both its size and color children are read
                    ' directly and must be present.
                    NRow("tshirt_size") = TShirt.SelectSingleNode("size").InnerText
                    NRow("tshirt_color") = TShirt.SelectSingleNode("color").InnerText
                Else
                    NRow("tshirt_size") = ""
                    NRow("tshirt_color") = ""
                End If
                Temp.Rows.Add(NRow)
            End If
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Get an array of all athletes on a single relay team
    ''' </summary>
    ''' <param name="EventId">ID of event with relay</param>
    ''' <param name="Round">Round of event with relay</param>
    ''' <param name="TeamId">ID of team</param>
    ''' <param name="Letter">Entry letter of team</param>
    ''' <returns>Array of Athletes</returns>
    ''' <remarks></remarks>
    Public Function GetRelayLegs(EventId As Integer, Round As Integer, TeamId As Integer, Letter As String) As Athlete()

        ' Locates the entry's team element for the given event, round, team id and relay letter,
        ' then takes its athlete children in document order as the legs.
        Dim Nodes As XmlNodeList = _XmlDoc.SelectSingleNode("/rtab/events/event[@id='" & EventId & "']/rounds/round[@number='" & Round & "']/entry/team[@id='" & TeamId & "' and @letter='" & Letter & "']").SelectNodes("athlete")
        ' An entry with no athlete children yields Nothing rather than an empty array, so callers
        ' must check for Nothing.
        If Nodes.Count > 0 Then
            Dim ReturnArray(Nodes.Count - 1) As Athlete
            For i As Integer = 0 To Nodes.Count - 1
                ' Each leg is resolved through GetAthlete. It throws for an id with no athlete
                ' record, and it adds a telnotor element to any athlete that has none.
                ReturnArray(i) = GetAthlete(Nodes(i).SelectSingleNode("@id").Value)
            Next
            Return ReturnArray
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Get a table of Teams
    ''' </summary>
    ''' <returns>Table of Teams</returns>
    ''' <remarks></remarks>
    Public Function GetTeamsTable() As DataTable
        Dim Temp As DataTable = New DataTable
        'Add Columns
        Temp.Columns.Add("id", GetType(Integer))
        Temp.Columns.Add("team_name")
        Temp.Columns.Add("abbreviation")
        Temp.Columns.Add("score")

        ' Produces one row per team in document order. The id, name, abbreviation and score
        ' attribute are all required.
        For Each Node As XmlNode In _XmlDoc.SelectNodes("/rtab/teams/team")
            Dim NRow As DataRow = Temp.NewRow()
            NRow("id") = Node.SelectSingleNode("@id").InnerText
            NRow("team_name") = Node.SelectSingleNode("name").InnerText
            NRow("abbreviation") = Node.SelectSingleNode("abbreviation").InnerText
            ' Only the exact lowercase text "no" gives "No"; "No", "yes" or any other value shows
            ' "Yes".
            NRow("score") = IIf(Node.SelectSingleNode("@score").InnerText = "no", "No", "Yes")
            Temp.Rows.Add(NRow)
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Find a Team with the specified ID
    ''' </summary>
    ''' <param name="Id">ID of Team to find</param>
    ''' <returns>Team object of team</returns>
    ''' <remarks></remarks>
    Public Function GetTeam(Id As Integer) As Team
        Dim Temp As New Team
        Dim Node As XmlNode = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & Id & "']")
        ' The team must exist, otherwise the method throws. Its id, name, abbreviation and score
        ' attribute are read directly and must be present.
        If Node IsNot Nothing Then
            Temp.Id = CInt(Node.SelectSingleNode("@id").InnerText)
            Temp.Name = Node.SelectSingleNode("name").InnerText
            Temp.Abbreviation = Node.SelectSingleNode("abbreviation").InnerText
            ' IsScored follows the same rule as GetTeamsTable: only exactly "no" is unscored.
            Temp.IsScored = IIf(Node.SelectSingleNode("@score").InnerText = "no", False, True)
            ' As in GetAthlete, an empty telnotor child is ensured first, so GetAttribute can
            ' attach id="0" to it when the id is missing.
            SetElement(Node, "telnotor", "")
            Temp.TelnoTorID = GetAttribute(Node, "telnotor/@id", "0")
            Dim Leagues As XmlNodeList = Node.SelectNodes("league/@id")
            Dim S As String = ""
            ' The count check matters because trimming the last character of an empty string would
            ' throw. Leagues 3 and 7 build "3,7," and are stored as "3,7"; no leagues leaves an
            ' empty string.
            If Leagues.Count > 0 Then
                For Each Lea As XmlNode In Leagues
                    S &= Lea.Value & ","
                Next
                S = S.Substring(0, S.Length - 1)
            End If
            Temp.Leagues = S
            Return Temp
        Else
            Throw New Exception("No team was found with id#" & Id)
        End If
    End Function

    ''' <summary>
    ''' Get a table of Rounds
    ''' </summary>
    ''' <returns>Table of Rounds</returns>
    ''' <remarks></remarks>
    Public Function GetRoundsTable() As DataTable
        Dim RoundsXpath As String = "/rtab/events/event/rounds/round"
        Dim Temp As DataTable = New DataTable

        Temp.Columns.Add("id", GetType(Integer))
        Temp.Columns.Add("event_name")
        Temp.Columns.Add("sex")
        Temp.Columns.Add("division")
        Temp.Columns.Add("score")
        Temp.Columns.Add("round")
        Temp.Columns.Add("round_name")
        Temp.Columns.Add("completed")
        Temp.Columns.Add("relay")

        For Each R As XmlNode In _XmlDoc.SelectNodes(RoundsXpath)
            ' Each round sits in event/rounds/round, so two ParentNode steps reach the event that
            ' supplies the shared columns. The id column is the event id, so an event with three
            ' rounds produces three rows with the same id.
            Dim Node As XmlNode = R.ParentNode.ParentNode
            Dim NRow As DataRow = Temp.NewRow
            Dim DivisionId As Integer = Node.SelectSingleNode("division/@id").InnerText
            NRow("id") = Node.SelectSingleNode("@id").InnerText
            NRow("event_name") = Node.SelectSingleNode("name").InnerText
            NRow("sex") = Node.SelectSingleNode("gender/@sex").InnerText.ToUpper
            Dim DivNode As XmlNode = _XmlDoc.SelectSingleNode("/rtab/divisions/division[@id='" & DivisionId & "']")
            ' A division id with no matching division leaves the column empty. Otherwise the
            ' division element's whole text is used as its name.
            NRow("division") = If(DivNode IsNot Nothing, DivNode.InnerText, "")
            NRow("round") = R.SelectSingleNode("@number").InnerText
            ' The round name is the number with a fixed prefix, for example "Round 2" for number
            ' 2.
            NRow("round_name") = "Round " & R.SelectSingleNode("@number").InnerText
            ' @score and @relay are compared with 1 after numeric conversion, so "1" gives True
            ' and "0" gives False. Both attributes must exist on the event.
            NRow("score") = IIf(Node.SelectSingleNode("@score").InnerText = 1, True, False)
            ' A round without a completed attribute gets completed="0" added by GetAttribute and
            ' reports False.
            NRow("completed") = IIf(GetAttribute(R, "@completed", 0) = 1, True, False)
            Dim Relay As Boolean = IIf(Node.SelectSingleNode("@relay").InnerText = 1, True, False)
            NRow("relay") = Relay
            Temp.Rows.Add(NRow)
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Get a table of events
    ''' </summary>
    ''' <param name="DivisionLimit">Restrict to Events of a specific division</param>
    ''' <param name="GenderLimit">Restrict to Events of a specific gender</param>
    ''' <param name="Relays">Restrict based on relays.  0 = No Restriction, greater than 1 = Only Relays, less than 0 = No Relays</param>
    ''' <returns>Table of Events</returns>
    ''' <remarks></remarks>
    Public Function GetEventsTable(Optional ByVal DivisionLimit As Integer = 0,
                                   Optional ByVal GenderLimit As String = "",
                                   Optional ByVal Relays As Integer = 0) As DataTable
        Dim EventsXpath As String = "/rtab/events/event"

        Dim Temp As DataTable = New DataTable
        'Add Columns
        Temp.Columns.Add("id", GetType(Integer))
        Temp.Columns.Add("event_name")
        Temp.Columns.Add("gender")
        Temp.Columns.Add("division")
        Temp.Columns.Add("division_id")
        Temp.Columns.Add("score")
        Temp.Columns.Add("rounds")
        Temp.Columns.Add("completed")
        Temp.Columns.Add("relay")

        For Each Node As XmlNode In _XmlDoc.SelectNodes(EventsXpath)
            Dim NRow As DataRow = Temp.NewRow
            ' division/@id is required and is converted to Integer. A value of 0 means the event
            ' has no division and skips the division lookup.
            Dim DivisionId As Integer = Node.SelectSingleNode("division/@id").InnerText
            NRow("id") = Node.SelectSingleNode("@id").InnerText
            NRow("event_name") = Node.SelectSingleNode("name").InnerText
            NRow("gender") = Node.SelectSingleNode("gender/@sex").InnerText.ToUpper
            NRow("division_id") = DivisionId
            If DivisionId > 0 Then
                ' A non-zero division id must match a division element, otherwise reading
                ' InnerText throws.
                NRow("division") = _XmlDoc.SelectSingleNode("/rtab/divisions/division[@id='" & DivisionId & "']").InnerText
            Else
                NRow("division") = ""
            End If
            Try
                ' A missing rounds/@count counts as a single round.
                NRow("rounds") = Node.SelectSingleNode("rounds/@count").InnerText
            Catch
                NRow("rounds") = 1
            End Try
            NRow("score") = IIf(Node.SelectSingleNode("@score").InnerText = 1, True, False)
            ' The event's completed attribute is required and is compared with 1 after numeric
            ' conversion.
            Dim CompVal As String = Node.SelectSingleNode("@completed").InnerText
            NRow("completed") = IIf(CompVal = 1, True, False)
            Dim Relay As Boolean = IIf(Node.SelectSingleNode("@relay").InnerText = 1, True, False)
            NRow("relay") = Relay
            ' The filter runs after the row is built, so every event is read in full even when it
            ' is dropped. Relays keeps all events at 0, only relays at 2 or more, and only
            ' non-relays below 0. A value of 1 passes none of these tests, so no event is added.
            ' GenderLimit is compared case-insensitively here, unlike the athlete gender filter.
            If (Relays = 0 Or (Relays > 1 And Relay) Or (Relays < 0 And Not Relay)) AndAlso
                    ((DivisionLimit = 0 Or DivisionLimit = DivisionId) And
                    ((GenderLimit = "") Or GenderLimit.ToUpper = Node.SelectSingleNode("gender/@sex").InnerText.ToUpper)) Then
                Temp.Rows.Add(NRow)
            End If
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Get a table of entries for an Event
    ''' </summary>
    ''' <param name="Id">ID of Event</param>
    ''' <param name="Round">Round of the event</param>
    ''' <returns>Table of Entries for the specified Event and Round</returns>
    ''' <remarks></remarks>
    Public Function GetEntriesTableByEvent(Id As Integer, Round As Integer) As DataTable
        ' The event's relay flag decides whether each entry is read as a single athlete or as a
        ' team. The event must have a relay attribute.
        Dim Relay As Integer = _XmlDoc.SelectSingleNode("/rtab/events/event[@id='" & Id & "']/@relay").InnerText
        Dim Temp As DataTable = New DataTable
        ' Entries keep document order within the chosen round, and the index column records that
        ' position, counting from 0.
        Dim EntriesList As XmlNodeList = _XmlDoc.SelectNodes("/rtab/events/event[@id='" & Id & "']/rounds/round[@number='" & Round & "']/entry")
        Dim n As XmlNode

        'Add Columns
        Temp.Columns.Add("heat")
        Temp.Columns.Add("lane")

        Temp.Columns.Add("athlete_id")
        Temp.Columns.Add("athlete_name")
        Temp.Columns.Add("athlete_gender")
        Temp.Columns.Add("athlete_age")
        Temp.Columns.Add("athlete_grade")
        Temp.Columns.Add("athlete_birthdate")

        Temp.Columns.Add("team_id")
        Temp.Columns.Add("team_name")
        Temp.Columns.Add("team_abbreviation")
        Temp.Columns.Add("team_letter")

        Temp.Columns.Add("seed")
        Temp.Columns.Add("index")

        Dim Ct As Integer = 0

        For Each n In EntriesList
            Dim Row As DataRow = Temp.NewRow()
            ' Missing heat or lane attributes are added to the entry as "0" and reported as "0".
            Row("heat") = GetAttribute(n, "@heat", "0")
            Row("lane") = GetAttribute(n, "@lane", "0")

            If Relay = 0 Then
                Dim AthleteId As Integer
                Try
                    ' A missing or non-numeric athlete id becomes 0, which leads to the blank row
                    ' values below. If the athlete child exists without an id, GetAttribute first
                    ' adds id="0" to it.
                    AthleteId = CInt(GetAttribute(n, "athlete/@id", "0"))
                Catch ex As Exception
                    AthleteId = 0
                End Try

                Dim Ath As XmlNode = _XmlDoc.SelectSingleNode("/rtab/athletes/athlete[@id='" & AthleteId & "']")
                Row("athlete_id") = AthleteId

                ' Integer text is never empty, so in effect only id 0 takes the blank branch at
                ' the end.
                If AthleteId.ToString.Length > 0 And AthleteId.ToString <> "0" Then
                    If Not Ath Is Nothing Then
                        ' With creation on, missing first and last name elements are appended
                        ' under the athlete's name element with empty text.
                        Dim First As String = GetElement(Ath, "name/first", "")
                        Dim Last As String = GetElement(Ath, "name/last", "")
                        Row("athlete_name") = Last & ", " & First
                        ' The team id is read again through an absolute path for the same athlete
                        ' and must exist.
                        Row("team_id") = _XmlDoc.SelectSingleNode("/rtab/athletes/athlete[@id='" & Row("athlete_id") & "']/team/@id").InnerText
                        Dim TId As String = Row("team_id")
                        Dim TName = ""
                        Dim TAb = ""
                        ' Team details are looked up only for a positive numeric team id. Such an
                        ' id must match a team element that has a name and an abbreviation.
                        If IsNumeric(TId) AndAlso TId > 0 Then
                            TName = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & Row("team_id") & "']/name").InnerText
                            TAb = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & Row("team_id") & "']/abbreviation").InnerText
                        End If
                        Row("team_name") = TName
                        Row("team_abbreviation") = TAb
                        ' Sex defaults to "m" and year to "", and both are written into the
                        ' athlete when missing. Age and birth are read without creating anything.
                        Row("athlete_gender") = GetAttribute(Ath, "gender/@sex", "m")
                        Row("athlete_grade") = GetElement(Ath, "year", "")
                        Row("athlete_age") = GetElement(Ath, "age", "", False)
                        Row("athlete_birthdate") = GetElement(Ath, "birth", "", False)
                    Else
                        Dim A As New Athlete
                        Row("athlete_name") = ""
                        Row("athlete_gender") = ""
                        Row("athlete_grade") = ""
                        Row("athlete_birthdate") = ""
                        Row("athlete_age") = ""
                        Row("team_name") = ""
                        Row("team_abbreviation") = ""
                        Row("team_id") = ""
                    End If
                Else
                    Row("athlete_name") = ""
                    Row("athlete_gender") = ""
                    Row("athlete_grade") = ""
                    Row("athlete_birthdate") = ""
                    Row("athlete_age") = ""
                    Row("team_name") = ""
                    Row("team_abbreviation") = ""
                    Row("team_id") = ""
                End If
            Else
                ' Relay entries carry a team child whose id names the team. The entry must have
                ' it, and it must match an existing team.
                Row("team_id") = n.SelectSingleNode("team/@id").InnerText
                Row("team_name") = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & Row("team_id") & "']/name").InnerText
                Row("team_abbreviation") = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & Row("team_id") & "']/abbreviation").InnerText
            End If

            Try
                ' A missing seed element leaves the column empty.
                Row("seed") = n.SelectSingleNode("seed").InnerText
            Catch
                Row("seed") = ""
            End Try


            Row("index") = Ct
            Temp.Rows.Add(Row)
            Ct += 1
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Get wind readings for a heat
    ''' </summary>
    ''' <param name="EventID">ID of Event</param>
    ''' <param name="Round">Round of Event</param>
    ''' <param name="Heat">Heat of Round</param>
    ''' <returns>Datatable of Wind Readings</returns>
    ''' <remarks></remarks>
    Public Function GetWindReadingForHeat(EventID As Integer, Round As Integer, Heat As Integer) As DataTable
        Dim T As New DataTable
        Dim N As XmlNode
        T.Columns.Add("value")
        T.Columns.Add("units")
        T.Columns.Add("heat")

        ' n2 is the round element, and the event and round must exist for either branch.
        Dim n2 As XmlNode = _XmlDoc.SelectSingleNode("/rtab/events/event[@id='" & EventID & "']/rounds/round[@number='" & Round & "']")
        ' A positive Heat returns at most one row: the reading whose heat attribute matches. A
        ' Heat of 0 or less returns every reading of the round, each with its own heat number.
        If Heat > 0 Then
            N = n2.SelectSingleNode("wind/reading[@heat='" & Heat & "']")
            If N IsNot Nothing Then
                Dim NR As DataRow = T.NewRow
                NR("value") = N.InnerText
                ' Each reading needs a units attribute.
                NR("units") = N.SelectSingleNode("@units").InnerText
                NR("heat") = Heat
                T.Rows.Add(NR)
            End If
        Else
            ' Without a wind element the table stays empty.
            If NodeExists(n2, "wind") Then
                Dim Readings As XmlNodeList = n2.SelectNodes("wind/reading")
                For Each Reading As XmlNode In Readings
                    Dim Nr As DataRow = T.NewRow
                    Nr("value") = Reading.InnerText
                    Nr("units") = Reading.SelectSingleNode("@units").InnerText
                    Nr("heat") = Reading.SelectSingleNode("@heat").InnerText
                    T.Rows.Add(Nr)
                Next
            End If
        End If
        Return T
    End Function

    ''' <summary>
    ''' Get a table of results for a heat
    ''' </summary>
    ''' <param name="EventId">ID of Event</param>
    ''' <param name="Round">Round of Event</param>
    ''' <param name="Heat">Heat of Event</param>
    ''' <param name="League">Restrict by League (0 = No Restriction)</param>
    ''' <returns>Table of Results for the specified Event and Round</returns>
    ''' <remarks>To get all heats, val should be &lt;= 0</remarks>
    Public Function GetResultsForHeat(EventId As Integer, Round As Integer, Heat As Integer, Optional ByVal League As Integer = 0) As DataTable
        ' Relay is taken from the event's relay attribute, which must exist for the method to run
        ' at all.
        Dim Relay As Integer = _XmlDoc.SelectSingleNode("/rtab/events/event[@id='" & EventId & "']/@relay").InnerText
        Dim EntryNodes As XmlNodeList
        ' With a Heat of 0 or less, the XPath also drops the round filter, so entries from every
        ' round of the event are returned and Round is ignored.
        If Heat > 0 Then
            EntryNodes = _XmlDoc.SelectNodes("/rtab/events/event[@id='" & EventId & "']/rounds/round[@number='" & Round & "']/entry[@heat='" & Heat & "']")
        Else
            EntryNodes = _XmlDoc.SelectNodes("/rtab/events/event[@id='" & EventId & "']/rounds/round/entry")
        End If

        Dim Temp As DataTable = New DataTable
        'Add Columns
        Temp.Columns.Add("index", GetType(Integer))
        Temp.Columns.Add("lane")
        Temp.Columns.Add("athlete_id", GetType(Integer))
        Temp.Columns.Add("athlete_name")
        Temp.Columns.Add("first_name")
        Temp.Columns.Add("last_name")
        Temp.Columns.Add("athlete_year")
        Temp.Columns.Add("athlete_age")
        Temp.Columns.Add("athlete_birth")
        Temp.Columns.Add("athlete_hometown")
        Temp.Columns.Add("group_id", GetType(Integer))

        Temp.Columns.Add("team_id", GetType(Integer))
        Temp.Columns.Add("team_name")
        Temp.Columns.Add("team_abbreviation")
        Temp.Columns.Add("leagues")

        Temp.Columns.Add("relay_designator")

        Temp.Columns.Add("score_team", GetType(Boolean))
        Temp.Columns.Add("seed")
        Temp.Columns.Add("place")
        Temp.Columns.Add("overall")
        Temp.Columns.Add("time")
        Temp.Columns.Add("heat")
        Temp.Columns.Add("note")

        Dim Ct As Integer = 0
        For Each EntryNode As XmlNode In EntryNodes
            ' Any exception while building an entry's row drops that entry silently. Ct only
            ' advances for added rows, so index runs from 0 without gaps among the returned rows.
            Try
                Dim NRow As DataRow = Temp.NewRow()
                NRow("index") = Ct
                ' The lane attribute is required here, unlike in GetEntriesTableByEvent, where it
                ' defaults to "0".
                NRow("lane") = EntryNode.SelectSingleNode("@lane").InnerText

                Dim AthleteId As String
                Dim IsValid As Boolean
                If Relay = 0 Then
                    AthleteId = GetAttribute(EntryNode, "athlete/@id", "")

                    ' A non-numeric or empty id leaves athlete_id as DBNull, which sends the row
                    ' to the outer blank branch with team_id 0.
                    If IsNumeric(AthleteId) Then
                        NRow("athlete_id") = AthleteId

                    End If
                    'Athlete Data
                    If IsNumeric(NRow("athlete_id")) Then
                        ' A numeric id that matches no athlete gives blank athlete fields and a
                        ' DBNull team_id.
                        Dim AthleteNode As XmlNode = _XmlDoc.SelectSingleNode("/rtab/athletes/athlete[@id='" & NRow("athlete_id") & "']")
                        If AthleteNode IsNot Nothing Then
                            'Name
                            NRow("first_name") = AthleteNode.SelectSingleNode("name/first").InnerText
                            ' These absolute paths ignore AthleteNode as context and find the same
                            ' athlete again from the document root, so they give the same values
                            ' as relative paths would.
                            NRow("last_name") = AthleteNode.SelectSingleNode("/rtab/athletes/athlete[@id='" & NRow("athlete_id") & "']/name/last").InnerText

                            'Age/Year
                            NRow("athlete_year") = AthleteNode.SelectSingleNode("/rtab/athletes/athlete[@id='" & NRow("athlete_id") & "']/year").InnerText
                            NRow("athlete_age") = GetElement(AthleteNode, "age", "", False)
                            NRow("athlete_birth") = GetElement(AthleteNode, "birth", "", False)

                            'Hometown
                            NRow("athlete_hometown") = GetElement(AthleteNode, "home/city", "", False) & ", " & GetElement(AthleteNode, "home/state", "", False)

                            'Group ID
                            NRow("group_id") = GetElement(AthleteNode, "group/@id", "0", False)

                            'Athlete Team Info
                            NRow("team_id") = AthleteNode.SelectSingleNode("/rtab/athletes/athlete[@id='" & NRow("athlete_id") & "']/team/@id").InnerText

                            ' The team comes from the athlete's own team/@id, not from the entry.
                            ' If no team matches, the team columns are blank and the athlete
                            ' counts as unscored.
                            Dim T As XmlNode = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & NRow("team_id") & "']")
                            If T IsNot Nothing Then
                                NRow("team_name") = T.SelectSingleNode("name").InnerText
                                NRow("team_abbreviation") = T.SelectSingleNode("abbreviation").InnerText
                                Dim S As String = T.SelectSingleNode("@score").InnerText
                                ' Here "yes" in any case marks a team as scored, as in the relay branch
                                ' below. GetTeam and GetTeamsTable treat anything but "no" as scored.
                                NRow("score_team") = IIf(S.ToLower = "yes", True, False)
                                ' League ids are joined with commas only between them, so leagues
                                ' 3 and 7 give "3,7".
                                Dim Leagues As XmlNodeList = T.SelectNodes("league/@id")
                                NRow("leagues") = ""
                                For i As Integer = 0 To Leagues.Count - 1
                                    NRow("leagues") &= Leagues(i).InnerText
                                    If i < Leagues.Count - 1 Then
                                        NRow("leagues") &= ","
                                    End If
                                Next
                            Else
                                NRow("team_name") = ""
                                NRow("team_abbreviation") = ""
                                NRow("score_team") = False
                            End If

                            'Athlete Name
                            NRow("athlete_name") = NRow("last_name") & ", " & NRow("first_name")

                        Else
                            'Athlete Data
                            NRow("first_name") = ""
                            NRow("last_name") = ""
                            NRow("athlete_year") = ""
                            NRow("athlete_age") = ""
                            NRow("athlete_birth") = ""
                            NRow("athlete_hometown") = ""
                            ' DBNull rather than 0 marks a numeric athlete id that matches no
                            ' athlete; a missing or non-numeric id gets 0 below.
                            NRow("team_id") = DBNull.Value
                            NRow("team_name") = ""
                            NRow("team_abbreviation") = ""
                            NRow("score_team") = False
                            NRow("athlete_name") = ""
                            NRow("group_id") = "0"
                        End If
                    Else
                        'Athlete Data
                        NRow("first_name") = ""
                        NRow("last_name") = ""
                        NRow("athlete_year") = ""
                        NRow("athlete_age") = ""
                        NRow("athlete_birth") = ""
                        NRow("athlete_hometown") = ""
                        NRow("team_id") = 0
                        NRow("team_name") = ""
                        NRow("team_abbreviation") = ""
                        NRow("score_team") = False
                        NRow("athlete_name") = ""
                        NRow("group_id") = "0"
                    End If
                Else
                    ' The relay entry must have team/@id. A non-numeric value leaves team_id as
                    ' DBNull and takes the blank-team branch.
                    Dim T As String = EntryNode.SelectSingleNode("team/@id").InnerText
                    If IsNumeric(T) Then
                        NRow("team_id") = T
                    End If
                    ' A team child without a letter gets letter="A" added and reports "A".
                    NRow("relay_designator") = GetAttribute(EntryNode, "team/@letter", "A")
                    'Team Data
                    If IsNumeric(NRow("team_id")) Then
                        ' A team id with no team record throws here, and the outer catch drops the
                        ' entry.
                        NRow("team_name") = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & NRow("team_id") & "']/name").InnerText
                        NRow("team_abbreviation") = _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & NRow("team_id") & "']/abbreviation").InnerText
                        ' The score rule here is "yes" in any case. A team without a score
                        ' attribute gets score="Yes" added to it and counts as scored.
                        NRow("score_team") = IIf(GetAttribute(_XmlDoc.SelectSingleNode("/rtab/teams"), "team[@id='" & NRow("team_id") & "']/@score", "Yes").ToLower = "yes", True, False)

                    Else
                        NRow("team_name") = ""
                        NRow("team_abbreviation") = ""
                        ' An entry without a usable team id counts as scored.
                        NRow("score_team") = True
                    End If
                End If
                NRow("seed") = GetElement(EntryNode, "seed", "")
                ' place and overall default to empty text, and they are added as empty attributes
                ' when a result element exists without them. The note and time are read without
                ' creating anything.
                NRow("place") = GetAttribute(EntryNode, "result/@place", "")
                NRow("overall") = GetAttribute(EntryNode, "result/@overall", "")
                NRow("note") = GetElement(EntryNode, "result/note", "", False)
                NRow("time") = GetElement(EntryNode, "result/time", "", False)
                ' A missing heat attribute is added to the entry as "0".
                NRow("heat") = GetAttribute(EntryNode, "@heat", "0")
                IsValid = True
                ' With a League above 0, only entries whose team has a league child with that id
                ' are kept.
                If League > 0 Then
                    If _XmlDoc.SelectSingleNode("/rtab/teams/team[@id='" & NRow("team_id") & "']/league[@id='" & League & "']") Is Nothing Then
                        IsValid = False
                    End If
                End If
                If IsValid Then
                    Temp.Rows.Add(NRow)
                    Ct += 1
                End If
            Catch ex As Exception
                'Ignore
            End Try
        Next

        Return Temp
    End Function

    Public Function GetEvent(Id As Integer) As MeetEvent
        Return Nothing
    End Function

    ''' <summary>
    ''' Get table of Divisions
    ''' </summary>
    ''' <returns>Table of Divisions</returns>
    ''' <remarks></remarks>
    Public Function GetDivisionsTable() As DataTable
        Dim Temp As DataTable = New DataTable
        Temp.Columns.Add("id", GetType(Integer))
        Temp.Columns.Add("name")

        For Each Node As XmlNode In _XmlDoc.SelectNodes("/rtab/divisions/division")
            Dim NRow As DataRow = Temp.NewRow()
            NRow("id") = Node.SelectSingleNode("@id").InnerText
            ' The name is the division element's full inner text, including the text of any child
            ' elements.
            NRow("name") = Node.InnerText
            Temp.Rows.Add(NRow)
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Get a single division
    ''' </summary>
    ''' <param name="Id">ID of division to get</param>
    ''' <returns>Division object or Nothing if doesn't exist</returns>
    Public Function GetDivision(Id As Integer) As Division
        Dim Node As XmlNode = _XmlDoc.SelectSingleNode("/rtab/divisions/division[@id='" & Id & "']")
        If Node IsNot Nothing Then
            ' The division name is the element text. The last two constructor arguments are fixed
            ' strings and are not read from the file.
            Return New Division(Id, Node.InnerText, "Girls", "Mixed")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Produces one row per league under /rtab/leagues. The id attribute is required, and the
    ''' element's full inner text becomes the name.
    ''' </summary>
    Public Function GetLeaguesTable() As DataTable
        Dim Temp As DataTable = New DataTable
        Temp.Columns.Add("id", GetType(Integer))
        Temp.Columns.Add("name")

        For Each Node As XmlNode In _XmlDoc.SelectNodes("/rtab/leagues/league")
            Dim NRow As DataRow = Temp.NewRow()
            NRow("id") = Node.SelectSingleNode("@id").InnerText
            NRow("name") = Node.InnerText
            Temp.Rows.Add(NRow)
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Produces one row per group under /rtab/groups. The id attribute is required, and the
    ''' element's full inner text becomes the name.
    ''' </summary>
    Public Function GetGroupsTable() As DataTable
        Dim Temp As DataTable = New DataTable
        Temp.Columns.Add("id", GetType(Integer))
        Temp.Columns.Add("name")

        For Each Node As XmlNode In _XmlDoc.SelectNodes("/rtab/groups/group")
            Dim NRow As DataRow = Temp.NewRow()
            NRow("id") = Node.SelectSingleNode("@id").InnerText
            NRow("name") = Node.InnerText
            Temp.Rows.Add(NRow)
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Gets an attribute of an xml node
    ''' </summary>
    ''' <param name="Start">Element to start from</param>
    ''' <param name="XPath">XPath to attribute (Start is always root)</param>
    ''' <param name="DefaultVal">Value returned, and created, when the attribute is non-existent</param>
    ''' <param name="CreateIfNotExists">Whether to automatically create the attribute when non-existent</param>
    ''' <returns>Value of the attribute or specified default value when non-existent.</returns>
    ''' <remarks></remarks>
    Private Function GetAttribute(ByRef Start As XmlElement, ByVal XPath As String, ByVal DefaultVal As String, Optional CreateIfNotExists As Boolean = True) As String
        ' Returns the InnerText of the first match. When nothing matches and creation is on, the
        ' attribute name is the text after the last "@". For "@x" it goes on Start; for "a/@x" it
        ' goes on the element at "a", but only if that element already exists. No missing
        ' ancestors are created. For example, "telnotor/@id" with no telnotor child creates
        ' nothing and returns DefaultVal.
        Dim Node As XmlNode = Start.SelectSingleNode(XPath)
        If Node IsNot Nothing Then
            Return Node.InnerText
        Else
            If CreateIfNotExists Then
                Dim Element As XmlNode
                If XPath.StartsWith("@") Then
                    'Attribute name follows element
                    Element = Start
                Else
                    ' With creation on, a path that neither starts with "@" nor contains "/" gives
                    ' LastIndexOf -1, and Substring throws. Callers therefore pass one of those
                    ' two forms.
                    Element = Start.SelectSingleNode(XPath.Substring(0, XPath.LastIndexOf("/")))
                End If
                If Element IsNot Nothing Then
                    ' The attribute name is everything after the last "@", so
                    ' "team[@id='5']/@score" creates score.
                    Dim NodeAttribute As XmlAttribute = _XmlDoc.CreateAttribute(XPath.Substring(XPath.LastIndexOf("@") + 1))
                    NodeAttribute.InnerText = DefaultVal
                    Element.Attributes.Append(NodeAttribute)
                End If
            End If
            ' The default is returned whether or not an attribute could be created.
            Return DefaultVal
        End If
    End Function

    ''' <summary>
    ''' Sets the text of the first node at XPath under Start, overwriting an existing attribute or
    ''' element text. When nothing matches and CreateIfPossible is on, it attaches a new attribute,
    ''' named after the last "@", to Start or to the element at the path's prefix.
    ''' </summary>
    Private Sub SetAttribute(ByRef Start As XmlElement, ByVal XPath As String, ByVal Value As String, Optional ByVal CreateIfPossible As Boolean = True)
        Dim Node As XmlNode = Start.SelectSingleNode(XPath)
        'Simple Case: Node already exists
        If Node IsNot Nothing Then
            Node.InnerText = Value
            Return
        End If
        If CreateIfPossible Then
            Dim Element As XmlNode
            If XPath.StartsWith("@") Then
                'Attribute name follows element
                Element = Start
            Else
                Element = Start.SelectSingleNode(XPath.Substring(0, XPath.LastIndexOf("/")))
            End If

            ' Only a missing parent exactly one step below Start is created: "timing/@id" appends
            ' a timing element and then the id attribute. A deeper path such as "a/b/@x" with
            ' "a/b" missing adds nothing, and a path beginning with "/" is excluded by the IndexOf
            ' test.
            If Element Is Nothing AndAlso XPath.Contains("/") And XPath.IndexOf("/") > 0 AndAlso XPath.IndexOf("/") = XPath.LastIndexOf("/") Then
                'Single level deeper that we can just add an element for
                Dim ElementName As String = XPath.Substring(0, XPath.LastIndexOf("/"))
                Element = Start.AppendChild(_XmlDoc.CreateElement(ElementName))
            End If

            If Element IsNot Nothing Then
                Dim Attribute As XmlAttribute = _XmlDoc.CreateAttribute(XPath.Substring(XPath.LastIndexOf("@") + 1))
                Attribute.InnerText = Value
                Element.Attributes.Append(Attribute)
            End If
        End If
    End Sub

    Private Function GetElement(ByRef Start As XmlElement, ByVal XPath As String, ByVal DefaultVal As String, Optional ByVal CreateIfNotExists As Boolean = True) As String
        Dim Node As XmlNode = Start.SelectSingleNode(XPath)
        If Node IsNot Nothing Then
            Return Node.InnerText
        Else
            If CreateIfNotExists Then
                Dim Element As XmlNode
                If XPath.Contains("/") Then
                    Element = Start.SelectSingleNode(XPath.Substring(0, XPath.LastIndexOf("/")))
                Else
                    Element = Start
                End If
                ' For example, "home/zip" under an athlete that has a home element but no zip
                ' appends a zip element holding the default to home.
                Dim E As XmlElement = _XmlDoc.CreateElement(XPath.Substring(XPath.LastIndexOf("/") + 1))
                E.InnerText = DefaultVal
                Element.AppendChild(E)
            End If
            Return DefaultVal
        End If
    End Function

    Private Sub SetElement(ByRef Parent As XmlElement, ByVal Xpath As String, ByVal Value As String)
        Dim Node As XmlNode = Parent.SelectSingleNode(Xpath)
        ' An existing node is overwritten only when Value is non-empty. When no node matches, a new
        ' element named after the last path step is appended directly to Parent.
        If Node IsNot Nothing And Value.Length > 0 Then
            Node.InnerText = Value
        ElseIf Node Is Nothing Then
            ' No ancestors are created: for "a/b" with nothing matching, the new b element goes
            ' straight under Parent, even if an a element exists.
            Dim Elem As XmlElement = _XmlDoc.CreateElement(Xpath.Substring(Xpath.LastIndexOf("/") + 1))
            If Value.Length > 0 Then Elem.InnerText = Value
            Parent.AppendChild(Elem)
        End If
    End Sub

    ''' <summary>
    ''' True when XPath finds at least one node under Parent.
    ''' </summary>
    Private Function NodeExists(ByRef Parent As XmlElement, ByVal Xpath As String) As Boolean
        If Parent.SelectSingleNode(Xpath) IsNot Nothing Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
End Namespace
