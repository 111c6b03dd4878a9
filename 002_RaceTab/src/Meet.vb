' Meet is one meet's data file: it opens the file through Database, binds fields to named tables,
' and exposes meet-wide settings as properties over name/value rows in the meta table. Getters
' read through the Meta object in Settings, passing a default that is used when a key has no row.
' Setters write either through Settings.SetValue or through UPDATE or REPLACE statements on meta.
' UPDATE only changes rows that already exist, so the constructor seeds a batch of keys when the
' file is new. Derived values such as sport kind, default lane counts, track length and the age
' date are worked out from the stored text on each read, with nothing cached.
Imports RaceTab
Imports System.IO

Namespace RaceTab
Partial Public Class Meet
    ''' <summary>
    ''' The open meet file. Every property reads or writes through it, either directly or through
    ''' Settings, which wraps the same Database.
    ''' </summary>
    Public Database As Database
    ''' <summary>
    ''' Created with each Meet; the constructor reads its SqlLogFolder to build SqlLogFile.
    ''' </summary>
    Public RaceTabSettings As New RaceTabSettings
    ''' <summary>
    ''' Table handles are looked up once in the constructor by table name and are not refreshed
    ''' afterwards.
    ''' </summary>
    Public Groups As DatabaseTable
    Public TimingSessions As DatabaseTable
    Public Leagues As DatabaseTable
    Public Classifications As DatabaseTable
    Public Waves As DatabaseTable
    Public DistributionList As DatabaseTable
    Public RelayLegs As DatabaseTable
    Public RawImportData As DatabaseTable
    Public DeletedRows As DatabaseTable
    ''' <summary>
    ''' Set in the constructor after Database exists. Getters call GetValue(key, default), and the
    ''' default applies when the key has no row.
    ''' </summary>
    Public Settings As Meta
    ''' <summary>
    ''' Instance used by AgeCalculationDate as its fallback date parser.
    ''' </summary>
    Public Util As New Util
    ''' <summary>
    ''' Built in the constructor from the settings folder and the cleaned file name.
    ''' </summary>
    Private SqlLogFile As String = ""

    Public ReadOnly Property FileName() As String
        Get
            ' The constructor passes the cleaned path to Database, so this can differ from the
            ' path the caller gave.
            Return Me.Database.FileName
        End Get
    End Property

    Public ReadOnly Property File() As FileInfo
        Get
            ' Builds a new FileInfo on each read, so size and times are taken when the property is
            ' read.
            Return My.Computer.FileSystem.GetFileInfo(Me.Database.FileName)
        End Get
    End Property

    Public ReadOnly Property SeasonYear() As Integer
        Get
            Dim theYear As Integer = 0
            ' IsMatch finds the pattern anywhere in the text. The year is then cut from the first
            ' four characters, which assumes the value starts with the year-first date.
            Dim regex As New System.Text.RegularExpressions.Regex("[0-9]{4}-[0-9]{2}-[0-9]{2}")
            ' An empty or unparsable StartDate reaches CDate in the other branch and raises an
            ' exception instead of returning 0.
            If regex.IsMatch(StartDate) Then
                'its in SQL format!
                theYear = StartDate.Substring(0, 4)
            Else
                ' Any other format is the date as the current culture writes it (the setters
                ' store a Date's text), so it is read back the same way.
                theYear = CDate(StartDate).Year
            End If
            Return theYear
        End Get
    End Property

    Public Property MeetName() As String
        Get
            ' Returns an empty string when no 'Meet Name' row exists.
            Return Settings.GetValue("Meet Name", "")
        End Get
        Set(ByVal value As String)
            ' Written through Meta, unlike the UPDATE-based setters below.
            Settings.SetValue("Meet Name", value)
        End Set
    End Property

    Public ReadOnly Property AgeCalculationDate() As Date
        Get
            ' There are three modes. "Meet" uses the start date. "Year" uses the last day of the
            ' end date's year. Any other stored text is parsed as a date.
            Try
                ' The constructor does not seed 'Age Calculation', so new meets get the default
                ' "Meet" and measure age at the start date.
                Dim ageCalc As String = Settings.GetValue("Age Calculation", "Meet")
                If ageCalc = "Meet" Then
                    Return CDate(StartDate)
                ElseIf ageCalc = "Year" Then
                    'assume age is as of 12/31/year
                    Return New Date(CDate(Me.EndDate).Year, 12, 31)
                Else
                    ' A custom value must be date text that CDate accepts; otherwise the Catch
                    ' below takes over.
                    Return CDate(ageCalc)
                End If
            Catch ex As Exception
                ' Any failure in the branches above, including an unparsable StartDate in "Meet"
                ' mode, falls back to Util's parser on StartDate.
                Return Util.StringToDateTime(Me.StartDate, Nothing)
            End Try
        End Get
    End Property

    Public Property StartDate() As String
        Get
            Return Settings.GetValue("Start Date", "")
        End Get
        Set(ByVal value As String)
            ' Escape turns the value into the SQL literal placed after value=. The UPDATE changes
            ' nothing if the 'Start Date' row is absent.
            Me.Database.Execute("UPDATE meta Set value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Start Date'", Nothing)
        End Set
    End Property

    Public Property EndDate() As String
        Get
            Return Me.Settings.GetValue("End Date", "")
        End Get
        Set(ByVal value As String)
            ' Read back as text by IsMultiDay, AgeCalculationDate and SeasonYear, so the format
            ' written here affects all three.
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='End Date'", Nothing)
        End Set
    End Property

    Public Property Sport() As String
        Get
            Return Me.Settings.GetValue("Sport", "")
        End Get
        Set(ByVal value As String)
            ' The stored text drives IsIndoor, IsOutdoor, IsTrack, IsSnowshoe and IsCrossCountry,
            ' and through IsIndoor the lane and track-length defaults.
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Sport'", Nothing)
        End Set
    End Property

    Public Property Venue() As String
        Get
            Return Me.Settings.GetValue("Venue Name", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Venue Name'", Nothing)
        End Set
    End Property

    Public Property VenueId As Integer
        Get
            ' Reads the same key as TelnoTorVenueID, so both properties share one stored value.
            Return Settings.GetValue("TelnoTor Venue ID", "")
        End Get
        Set(ByVal value As Integer)
            ' Writes the same row as the TelnoTorVenueID setter, with the integer's text placed
            ' between double quotes.
            Me.Database.Execute("UPDATE meta SET value=""" & value.ToString & """ WHERE name='TelnoTor Venue ID'", Nothing)
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.Settings.GetValue("City", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='City'", Nothing)
        End Set
    End Property

    Public Property State() As String
        Get
            Return Me.Settings.GetValue("State", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='State'", Nothing)
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.Settings.GetValue("Country", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Country'", Nothing)
        End Set
    End Property

    Public Property Address As String
        Get
            Return Settings.GetValue("Address", "")
        End Get
        Set(ByVal value As String)
            Settings.SetValue("Address", value)
        End Set
    End Property

    Public Property ZipCode As String
        Get
            Return Settings.GetValue("Zip Code", "")
        End Get
        Set(ByVal value As String)
            Settings.SetValue("Zip Code", value)
        End Set
    End Property

    Public Property IsTestMode() As Boolean
        Get
            ' Only the exact text "Test" means test mode. A missing row reads as "Live", and any
            ' other text also counts as live.
            Return (Me.Settings.GetValue("Behavior", "Live") = "Test")
        End Get
        Set(value As Boolean)
            ' IIf returns Object, which is converted to the String declared here.
            Dim stringVal As String = IIf(value, "Test", "Live")
            Me.Settings.SetValue("Behavior", stringVal)
        End Set
    End Property

    Public Property Password() As String
        Get
            Return Me.Settings.GetValue("Password", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Password'", Nothing)
        End Set
    End Property

    Public Property PinNumber() As String
        Get
            Return Me.Settings.GetValue("Pin Number", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Pin Number'", Nothing)
        End Set
    End Property

    Public Property OvalLanes() As Integer
        Get
            ' The default applies only when no 'Oval Lanes' row exists. The constructor does not
            ' seed one, so new meets read 6 when Sport is indoor and 8 otherwise.
            Return Me.Settings.GetValue("Oval Lanes", IIf(IsIndoor, 6, 8))
        End Get
        Set(ByVal value As Integer)
            ' Values outside 1 to 10 are ignored without error and the earlier value stays. For
            ' example, setting 12 leaves the stored count unchanged.
            If value > 0 And value <= 10 Then
                Me.Settings.SetValue("Oval Lanes", value.ToString)
            End If
        End Set
    End Property

    Public Property StraightLanes() As Integer
        Get
            ' Both branches give 8, so indoor and outdoor meets share the same default.
            Return Me.Settings.GetValue("Straight Lanes", IIf(IsIndoor, 8, 8))
        End Get
        Set(ByVal value As Integer)
            If value > 0 And value <= 10 Then
                Me.Settings.SetValue("Straight Lanes", value.ToString)
            End If
        End Set
    End Property

    Public Property TrackLength() As Integer
        Get
            ' With no stored row, indoor meets read 200 and all others read 400.
            Return Me.Settings.GetValue("Track Length", IIf(IsIndoor, 200, 400))
        End Get
        Set(ByVal value As Integer)
            ' Accepts 1 to 99999. Zero, negatives and larger values leave the stored length
            ' unchanged.
            If value > 0 And value <= 99999 Then
                Me.Settings.SetValue("Track Length", value.ToString)
            End If
        End Set
    End Property

    Public Property MeetKey() As String
        Get
            Return Me.Settings.GetValue("Meet Key", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Meet Key'", Nothing)
        End Set
    End Property

    Public Property TelnoTorID() As Integer
        Get
            ' Seeded as 0 at creation, and 0 is also the default when the row is missing.
            Return Me.Settings.GetValue("TelnoTor ID", 0)
        End Get
        Set(ByVal value As Integer)
            ' The integer's text is written between double quotes, as in the other TelnoTor ID
            ' setters.
            Me.Database.Execute("UPDATE meta SET value=""" & value.ToString & """ WHERE name='TelnoTor ID'", Nothing)
        End Set
    End Property

    Public Property TelnoTorApiHash() As String
        Get
            Return Me.Settings.GetValue("TelnoTor API Hash", "")
        End Get
        Set(ByVal value As String)
            ' The constructor seeds the key as 'TelnoTor Api Hash', with different letter case
            ' from the name used here.
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='TelnoTor API Hash'", Nothing)
        End Set
    End Property

    Public Property TelnoTorVenueID As Integer
        Get
            Return Settings.GetValue("TelnoTor Venue ID", "")
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=""" & value.ToString & """ WHERE name='TelnoTor Venue ID'", Nothing)
        End Set
    End Property

    Public Property TelnoTorHostID As Integer
        Get
            Return Settings.GetValue("TelnoTor Host ID", "")
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=""" & value.ToString & """ WHERE name='TelnoTor Host ID'", Nothing)
        End Set
    End Property

    Public Property TelnoTorTimerID As Integer
        Get
            Return Settings.GetValue("TelnoTor Timer ID", "")
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=""" & value.ToString & """ WHERE name='TelnoTor Timer ID'", Nothing)
        End Set
    End Property

    Public Property TelnoTorHistoryID As Integer
        Get
            Return Settings.GetValue("TelnoTor History ID", "")
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=""" & value.ToString & """ WHERE name='TelnoTor History ID'", Nothing)
        End Set
    End Property

    Public Property Conditions() As String
        Get
            Return Me.Settings.GetValue("Conditions", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Conditions'", Nothing)
        End Set
    End Property

    Public Property Audience() As AudienceType
        Get
            ' The seeded value is an empty string, so a new meet fails the CInt below and reads
            ' Scholastic.
            Dim audienceStr As String = Me.Settings.GetValue("Audience", "")
            Dim theType As AudienceType
            Try
                ' CType to an enum accepts any integer, including numbers that match no named
                ' AudienceType member.
                theType = CType(CInt(audienceStr), AudienceType)
            Catch ex As Exception
                theType = AudienceType.Scholastic
            End Try
            Return theType
        End Get
        Set(value As AudienceType)
            ' The enum is concatenated as its number without quotes, so the row holds the numeric
            ' code that the getter parses back.
            Dim sql As String = "UPDATE meta SET value=" & value & " WHERE name='Audience'"
            Me.Database.Execute(sql, Nothing)
        End Set
    End Property

    Public Property MeetDirectorName() As String
        Get
            Return Me.Settings.GetValue("Meet Director Name", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Meet Director Name'", Nothing)
        End Set
    End Property

    Public Property MeetRefereeName() As String
        Get
            Return Me.Settings.GetValue("Meet Referee Name", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Meet Referee Name'", Nothing)
        End Set
    End Property

    Public Property MeetStarterName() As String
        Get
            Return Me.Settings.GetValue("Meet Starter Name", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Meet Starter Name'", Nothing)
        End Set
    End Property

    Public Property MeetTimerName() As String
        Get
            Return Me.Settings.GetValue("Meet Timer Name", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Meet Timer Name'", Nothing)
        End Set
    End Property

    Public Property MeetHostName() As String
        Get
            Return Me.Settings.GetValue("Meet Host Name", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Meet Host Name'", Nothing)
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return Me.Settings.GetValue("Notes", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Notes'", Nothing)
        End Set
    End Property

    Public Property IsParalympics() As Boolean
        Get
            ' Stored as 0 or 1. The conversion to Boolean makes any nonzero value True.
            Return Me.Settings.GetValue("Paralympics", 0)
        End Get
        Set(ByVal value As Boolean)
            ' Writes 1 or 0, the same form the constructor seeds.
            Me.Database.Execute("UPDATE meta SET value=" & IIf(value, 1, 0) & " WHERE name='Paralympics'", Nothing)
        End Set
    End Property

    Public Property IsSpecialOympics() As Boolean
        Get
            Return Me.Settings.GetValue("Special Olympics", 0)
        End Get
        Set(ByVal value As Boolean)
            Me.Database.Execute("UPDATE meta SET value=" & IIf(value, 1, 0) & " WHERE name='Special Olympics'", Nothing)
        End Set
    End Property

    Public Property IsFat() As Boolean
        Get
            ' A missing row reads as 1, which is True. New meets are also seeded with 1.
            Return Me.Settings.GetValue("Is Fully Automatic", 1)
        End Get
        Set(ByVal value As Boolean)
            Me.Database.Execute("UPDATE meta SET value=" & IIf(value, 1, 0) & " WHERE name='Is Fully Automatic'", Nothing)
        End Set
    End Property

    Public Property ScoringStyle() As EnumScoringStyle
        Get
            ' The stored number is converted to the enum. It is seeded as '0', which is also the
            ' default.
            Return Me.Settings.GetValue("Scoring Style", 0)
        End Get
        Set(ByVal value As EnumScoringStyle)
            Dim q As String = "UPDATE meta SET value=""" & value & """ WHERE name='Scoring Style'"
            Me.Database.Execute(q, Nothing)
        End Set
    End Property

    Public Property CCTieBreaker() As TeamResultsCollection.ScoringRules.CCTieBreakerStyle
        Get
            Dim crossCountryTieBreaker As TeamResultsCollection.ScoringRules.CCTieBreakerStyle
            Try
                ' Non-numeric text makes CInt throw, and the Catch then picks FirstDisplacer.
                crossCountryTieBreaker = CType(CInt(Me.Settings.GetValue("CC Tie Breaker", 0)), TeamResultsCollection.ScoringRules.CCTieBreakerStyle)
            Catch ex As Exception
                crossCountryTieBreaker = TeamResultsCollection.ScoringRules.CCTieBreakerStyle.FirstDisplacer
            End Try
            Return crossCountryTieBreaker
        End Get
        Set(ByVal value As TeamResultsCollection.ScoringRules.CCTieBreakerStyle)
            ' Written through Meta with the enum value itself. The getter expects text that CInt
            ' can parse.
            Me.Settings.SetValue("CC Tie Breaker", value)
        End Set
    End Property

    Public Property CCUsePhantomRunners As Boolean
        Get
            Dim phantomRunners As Boolean
            Try
                ' The seeded 0 converts to False. Text that cannot convert to Boolean is caught
                ' and also reads as False.
                phantomRunners = CType(Me.Settings.GetValue("CC Use Phantom", 0), Boolean)
            Catch ex As Exception
                phantomRunners = False
            End Try
            Return phantomRunners
        End Get
        Set(value As Boolean)
            ' Stores 1 or 0, matching the seeded value.
            Me.Settings.SetValue("CC Use Phantom", IIf(value = True, 1, 0))
        End Set
    End Property

    Public Property IndividualPoints() As String
        Get
            ' Seeded as the comma-separated list 10,8,6,5,4,3,2,1. The text is returned as stored
            ' and is not split here.
            Return Me.Settings.GetValue("Individual Points", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Individual Points'", Nothing)
        End Set
    End Property

    Public Property RelayPoints() As String
        Get
            Return Me.Settings.GetValue("Relay Points", "")
        End Get
        Set(ByVal value As String)
            Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(value, Nothing, False) & " WHERE name='Relay Points'", Nothing)
        End Set
    End Property

    Public Property TeamScorersLimit() As Integer
        Get
            ' Both the default and the seeded value are 5.
            Return Me.Settings.GetValue("Team Scorers Limit", 5)
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=""" & value & """ WHERE name='Team Scorers Limit'", Nothing)
        End Set
    End Property

    Public Property TeamRelaysLimit() As Integer
        Get
            ' The getter's default of 1 applies only when the row is missing. New meets are seeded
            ' with '0', so they read 0.
            Return Me.Settings.GetValue("Team Relays Limit", 1)
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=""" & value & """ WHERE name='Team Relays Limit'", Nothing)
        End Set
    End Property

    Public Property Displacers() As Integer
        Get
            ' Both the default and the seeded value are 7.
            Return Me.Settings.GetValue("Displacers", 7)
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=""" & value & """ WHERE name='Displacers'", Nothing)
        End Set
    End Property

    Public Property ScoreUnattached() As Boolean
        Get
            ' Seeded as '0', which reads as False.
            Return Me.Settings.GetValue("Score Unattached?", False)
        End Get
        Set(ByVal value As Boolean)
            ' Concatenating a Boolean stores its text, True or False, rather than the 0 or 1
            ' seeded at creation. After a write, the row holds a different form than a new file.
            Me.Database.Execute("UPDATE meta SET value=""" & value & """ WHERE name='Score Unattached?'", Nothing)
        End Set
    End Property

    Public Property LastBibAssigned() As Integer
        Get
            ' A stored counter written only by the setter. It can differ from HighestBib, which
            ' scans the athletes table.
            Return Me.Settings.GetValue("Last Bib", 0)
        End Get
        Set(ByVal value As Integer)
            ' The integer is written without quotes.
            Me.Database.Execute("UPDATE meta SET value=" & value & " WHERE name='Last Bib'", Nothing)
        End Set
    End Property

    Public ReadOnly Property HighestBib() As Integer
        Get
            ' Reads the highest bib actually present among athletes. This is independent of the
            ' stored Last Bib value. Bibs are compared as numbers, so an athlete saved with an
            ' empty bib ('') does not hide the others.
            Return Me.Database.GetOne("SELECT MAX(CAST(bib_no AS INTEGER)) FROM athletes", Nothing, Nothing)
        End Get
    End Property


    Public Property ChipsPerAthlete() As Integer
        Get
            ' Seeded as 0, which is also the default.
            Return Me.Settings.GetValue("Chips Per Athlete", 0)
        End Get
        Set(ByVal value As Integer)
            Me.Database.Execute("UPDATE meta SET value=" & value & " WHERE name='Chips Per Athlete'", Nothing)
        End Set
    End Property

    Public Property AssociationNo() As String
        Get
            Return Me.Settings.GetValue("Association No", "")
        End Get
        Set(ByVal value As String)
            ' REPLACE INTO also creates the row when none exists, unlike the UPDATE setters, which
            ' change nothing if the key is missing.
            Me.Database.Execute("REPLACE INTO meta (name, value) VALUES ('Association No', " & Me.Database.Escape(value, Nothing, False) & ")", Nothing)
        End Set
    End Property

    Public Property AssociationName() As String
        Get
            Return Me.Settings.GetValue("Association Name", "")
        End Get
        Set(ByVal value As String)
            ' Uses the same REPLACE INTO form as AssociationNo.
            Me.Database.Execute("REPLACE INTO meta (name, value) VALUES ('Association Name', " & Me.Database.Escape(value, Nothing, False) & ")", Nothing)
        End Set
    End Property

    Public Property MeetLogo() As Image
        Get
            ' The logo is kept as Base64 text of an image in the meta row. It is seeded empty, so
            ' a new meet has no logo.
            Dim base64 As String = Me.Settings.GetValue("Meet Logo", "")
            Try
                ' An empty value skips decoding. Any decoding error is swallowed, so both cases
                ' return Nothing.
                If base64.Length > 0 Then
                    Return ImageHelper.ImageFromBase64String(base64)
                End If
            Catch
            End Try
            Return Nothing
        End Get
        Set(ByVal value As Image)
            If value Is Nothing Then
                ' Nothing clears the row to an empty string, which the getter reads back as no
                ' logo.
                Me.Database.Execute("UPDATE meta SET value='' WHERE name='Meet Logo'", Nothing)
            Else
                ' The image is always re-encoded as PNG before storing, whatever format it was
                ' loaded from.
                Me.Database.Execute("UPDATE meta SET value=" & Me.Database.Escape(ImageHelper.ImageToBase64String(value, Imaging.ImageFormat.Png), Nothing, False) & " WHERE name='Meet Logo'", Nothing)
            End If
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    ' The login credentials of the meet creator
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public ReadOnly Property CreatorName() As String
        Get
            ' Seeded as an empty string. Meet has no setter for it.
            Return Me.Settings.GetValue("Creator Name", "")
        End Get
    End Property

    Public ReadOnly Property Generator() As String
        Get
            ' New files are seeded with the program name plus My.Settings.Version. The default
            ' applies only when the row is missing.
            Return Me.Settings.GetValue("Generator", "RaceTab 3")
        End Get
    End Property

    Public ReadOnly Property CreatorOrganization() As String
        Get
            Return Me.Settings.GetValue("Creator Organization", "")
        End Get
    End Property

    Public ReadOnly Property CreatorKey() As String
        Get
            ' Seeded empty at creation, with no setter here.
            Return Me.Settings.GetValue("Creator Key", "")
        End Get
    End Property

    Public ReadOnly Property CreatedDate() As Date
        Get
            ' Reads the creation-time Now text as a Date. A missing row gives an empty string,
            ' which cannot convert to Date.
            Return Me.Settings.GetValue("Created Date", "")
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            ' New files are seeded with 4. The default "3.0" applies only to files without a
            ' 'Version' row.
            Return Me.Settings.GetValue("Version", "3.0")
        End Get
    End Property

    ''' <summary>
    ''' Converts a database null (or empty value) to DefaultVal.
    ''' </summary>
    Public Function IfNull(ByVal Value As Object, Optional ByVal DefaultVal As Object = "") As Object
        ' Delegates to the shared Util.IfNull.
        Return RaceTab.Util.IfNull(Value, DefaultVal)
    End Function

    Private ReadOnly Property LastInsertID() As Integer
        Get
            ' SQLite's last_insert_rowid is tracked per connection, so this is only meaningful
            ' straight after an INSERT on this Database.
            Return Me.Database.GetOne("SELECT last_insert_rowid()", Nothing, Nothing)
        End Get
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    ' The kind of meet this is
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public ReadOnly Property IsIndoor() As Boolean
        Get
            ' The comparison ignores case. New meets are seeded with Sport 'CC', so they are not
            ' indoor.
            If Me.Sport.ToLower = "indoor" Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property IsOutdoor() As Boolean
        Get
            If Me.Sport.ToLower = "outdoor" Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property IsTrack() As Boolean
        Get
            ' True for both indoor and outdoor, the two sports that IsIndoor and IsOutdoor test.
            If Me.Sport.ToLower = "outdoor" Or Me.Sport.ToLower = "indoor" Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property IsSnowshoe() As Boolean
        Get
            If Me.Sport.ToLower = "snowshoe" Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property IsCrossCountry() As Boolean
        Get
            ' Matches the seeded 'CC' in any letter case, so new meets are cross-country by
            ' default.
            If Me.Sport.ToLower = "cc" Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property IsMultiDay() As Boolean
        Get
            ' Compares the stored date texts as strings, not as parsed dates. The result follows
            ' date order when both values use the same zero-padded year-first form.
            If Me.StartDate < Me.EndDate Then Return True Else Return False
        End Get
    End Property

    ''' <summary>
    ''' Runs in a fixed order: clean the path, open the Database, bind tables and Settings, then
    ''' seed meta if the file is new.
    ''' </summary>
    Public Sub New(ByVal file As String)
        'let's clean out any illegal characters in file
        file = CleanOutIllegalCharactersFromFileName(file)


        ' Opened with the cleaned path, so the file on disk gets the cleaned name.
        Me.Database = New Database(file)
        ' The file name after the last folder separator ("\" or, in paths from this system's file
        ' dialogs, "/") is joined to SqlLogFolder. For example, folder X and file C:\Meets\a.db
        ' give X\a.db.log.
        SqlLogFile = RaceTabSettings.SqlLogFolder & "\" & file.Substring(file.LastIndexOfAny({"\"c, "/"c}) + 1) & ".log"
        ' Table lookups happen once here. The fields keep these handles for the life of the Meet.
        Me.Groups = Me.Database.Tables("groups")
        Me.TimingSessions = Me.Database.Tables("timing_sessions")
        Me.Leagues = Me.Database.Tables("leagues")
        Me.Classifications = Me.Database.Tables("classifications")
        Me.Waves = Me.Database.Tables("waves")
        Me.DistributionList = Me.Database.Tables("distribution_list")
        Me.RelayLegs = Me.Database.Tables("relay_legs")
        Me.RawImportData = Me.Database.Tables("raw_import_data")
        Me.DeletedRows = Me.Database.Tables("deleted_rows")
        ' Must come after Database is assigned, because Meta wraps it.
        Me.Settings = New Meta(Database)

        ' Seeding happens only for a new file. Existing files keep their own rows, and any key
        ' they lack falls back to the getter's default.
        If Me.Database.IsNew Then
            Dim initQuery As String = ""
            initQuery &= "INSERT INTO meta (name, Value) VALUES('Meet Name', '');"
            ' Now is concatenated as text in the current culture's format, which is the form
            ' SeasonYear and AgeCalculationDate read back with CDate.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Start Date','" & Now & "');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('End Date','" & Now & "');"
            ' The TelnoTor ID rows start at 0, so their integer getters can convert them.
            initQuery &= "INSERT INTO meta (name, value) VALUES('TelnoTor ID',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('TelnoTor Venue ID',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('TelnoTor Host ID',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('TelnoTor Timer ID',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('TelnoTor History ID',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('TelnoTor Api Hash','');"
            ' 'CC' makes a new meet cross-country until Sport is changed.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Sport','CC');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Venue Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('City','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('State','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Country','USA');"
            'scoring
            initQuery &= "INSERT INTO meta (name, value) VALUES('Scoring Style','0');"
            ' The same eight-place list is seeded for individual and relay points.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Individual Points','10,8,6,5,4,3,2,1');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Relay Points','10,8,6,5,4,3,2,1');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Team Scorers Limit','5');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Displacers','7');"
            ' Seeded as 0, which overrides the getter's default of 1 for new meets.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Team Relays Limit','0');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Score Unattached?','0');"
            'creator info
            initQuery &= "INSERT INTO meta (name, value) VALUES('Generator','RaceTab " & My.Settings.Version & "');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Creator Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Creator Organization','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Creator Key','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Created Date','" & Now & "');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Conditions','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Notes','');"
            ' Stored as the number 4.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Version', 4);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Password','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Meet Logo','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Meet Director Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Meet Referee Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Meet Starter Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Meet Timer Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Meet Host Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Association Name','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Association No','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Address','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Zip Code','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Behavior','Live');"
            ' An empty string, which the Audience getter turns into Scholastic.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Audience','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Paralympics',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Special Olympics',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Is Fully Automatic',1);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Pin Number','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Meet Key','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Chips Per Athlete',0);"
            ' The bib counter starts at 0.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Last Bib',0);"
            ' The RTQL import also writes meet details with UPDATE meta.
            initQuery &= "INSERT INTO meta (name, value) VALUES('Time Preference','Actual');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('CC Tie Breaker',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('CC Use Phantom',0);"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Background Color','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Foreground Color','');"
            initQuery &= "INSERT INTO meta (name, value) VALUES('Original File Path','');"

            ' The whole seed batch runs as one Execute call inside a single transaction.
            Me.Database.BeginTransaction()
            Me.Database.Execute(initQuery, Nothing)
            Me.Database.CommitTransaction()

        End If
    End Sub


    ''' <summary>
    ''' Keeps the first three characters, the drive part such as C:\, unchanged. The rest of the
    ''' path has characters removed or collapsed.
    ''' </summary>
    Friend Shared Function CleanOutIllegalCharactersFromFileName(path As String) As String
        'drive is OK. Not going to touch it and need to restore it later
        Dim drive As String = path.Substring(0, 3)
        ' A path shorter than three characters makes Substring throw.
        path = path.Substring(3)

        ' Colons can only stay in the drive part kept above. Every later colon is removed.
        path = path.Replace(":", "")
        path = path.Replace("?", "")
        path = path.Replace("|", "")
        path = path.Replace("[", "")
        path = path.Replace("]", "")
        path = path.Replace("{", "")
        path = path.Replace("}", "")
        path = path.Replace("=", "")
        path = path.Replace("+", "")
        path = path.Replace("<", "")
        path = path.Replace(">", "")
        path = path.Replace(";", "")
        ' Removes double-quote characters.
        path = path.Replace("""", "")
        path = path.Replace(",", "")
        path = path.Replace("*", "")
        path = path.Replace("^", "")
        path = path.Replace("@", "")
        path = path.Replace("$", "")
        path = path.Replace("!", "")
        path = path.Replace("%", "")
        path = path.Replace("`", "")
        path = path.Replace("~", "")
        ' A slash would be read as a folder separator. Replacing it with a dash keeps date-like
        ' names in a single file name. Where "/" is the system's own folder separator, the slashes
        ' are the folders of the path and stay.
        If IO.Path.DirectorySeparatorChar <> "/"c Then path = path.Replace("/", "-")
        'white space gets compressed to one space
        Do Until path.Contains("  ") = False
            ' Repeats until no double space is left. For example, four spaces become two and then
            ' one.
            path = path.Replace("  ", " ")
        Loop
        'sometimes we end in ".", which messes up the extension
        Do Until path.Contains("..") = False
            ' Collapses runs of dots. For example, "name...db" becomes "name.db", so an extension
            ' stays separated by one dot.
            path = path.Replace("..", ".")
        Loop
        ' A trailing dot left after the collapse is dropped.
        If path.EndsWith(".") Then path = path.Substring(0, path.Length - 1)


        ' Trim applies only to the part after the drive, so spaces right after the drive prefix
        ' are removed too.
        Return drive & path.Trim
    End Function

End Class
End Namespace
