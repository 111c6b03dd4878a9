' Keeps the program's per-user settings in a SQLite database under a chosen base folder and offers
' helpers for reading and writing that database. Construction picks the base folder from the saved
' application settings or from a default search. Setting BaseFolder calls RefreshBaseFolder, which
' creates the Settings subfolder, opens or creates the database file and then makes the working
' subfolders. Every query runs on one shared connection: Execute runs statements, and GetAll runs
' reads, with GetOne, GetRow and CountRows built on GetAll. On top of these sit name/value
' settings, autocomplete lists, scoring lookup tables and a recent documents list, all queried
' with SQL text that is quoted by SqlText or Escape.
Imports System.Data.SQLite

Namespace RaceTab
Public Class RaceTabSettings
    ''' <summary>
    ''' Path of the open settings database. It stays Nothing until OpenDatabase succeeds, and
    ''' isReady reports exactly that.
    ''' </summary>
    Private _FileName As String = Nothing
    Public ReadOnly Property isReady As Boolean
        Get
            Return _FileName IsNot Nothing
        End Get
    End Property
    Public ReadOnly Property FileName As String
        Get
            Return _FileName
        End Get
    End Property
    ''' <summary>
    ''' The single connection used by every query method. It is Nothing until the first OpenDatabase
    ''' call, which also closes and replaces it on any later open.
    ''' </summary>
    Private Database As SQLiteConnection = Nothing
    ''' <summary>
    ''' Held without a trailing backslash, because the setter strips one, so the folder properties
    ''' below can append "\Name" directly. It starts empty, and the constructor tests for that empty
    ''' value when no folder was accepted.
    ''' </summary>
    Private _BaseFolder As String = ""
    ''' <summary>
    ''' CreateSettingsFolder fills this with BaseFolder plus "\Settings" on both its success and
    ''' failure paths.
    ''' </summary>
    Private _SettingsFolder As String = ""
    Public ReadOnly Property SettingsFolder As String
        Get
            Return _SettingsFolder
        End Get
    End Property
    ''' <summary>
    ''' A null value or one of three characters or fewer, such as "C:\", is ignored without a
    ''' message and keeps the current folder. A value such as "D:\Data\" is stored as "D:\Data".
    ''' </summary>
    Public Property BaseFolder As String
        Get
            Return _BaseFolder
        End Get
        Set(value As String)
            ' If there's at least 4 characters in the string (because 3rd can be drive, and 4th is \ = "C:\")
            If value IsNot Nothing AndAlso value.Length > 3 Then
                ' We can't end with a backslash or it'll mess up directory detection
                If value.EndsWith("\") Then value = value.Substring(0, value.Length - 1)
                ' Creates the directory if it doesn't exist, ensuring we have a valid directory
                My.Computer.FileSystem.CreateDirectory(value)
                ' Set my base folder
                If My.Computer.FileSystem.DirectoryExists(value) Then
                    ' The folder is stored and saved to My.Settings before RefreshBaseFolder runs,
                    ' so the database reopens under the new folder. OpenDatabase closes any
                    ' earlier connection at that point.
                    _BaseFolder = value
                    My.Settings.BaseFolder = value
                    RefreshBaseFolder()
                Else
                    MessageBox.Show("Error setting base folder. Does not exist and can not create it.")
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Each folder path below is recomputed from BaseFolder on every read, so it follows a folder
    ''' change at once. RefreshBaseFolder creates the same set of subfolders.
    ''' </summary>
    Public ReadOnly Property MeetsFolder As String
        Get
            Return BaseFolder & "\Meets"
        End Get
    End Property
    Public ReadOnly Property TemplatesFolder As String
        Get
            Return BaseFolder & "\Templates"
        End Get
    End Property
    Public ReadOnly Property TimingSessionsFolder As String
        Get
            Return BaseFolder & "\Timing Sessions"
        End Get
    End Property
    Public ReadOnly Property ImportedBibsFolder As String
        Get
            Return BaseFolder & "\Imported Bibs"
        End Get
    End Property
    Public ReadOnly Property ExportsFolder As String
        Get
            Return BaseFolder & "\Exports"
        End Get
    End Property
    Public ReadOnly Property MacrosFolder As String
        Get
            Return BaseFolder & "\Macros"
        End Get
    End Property
    Public ReadOnly Property ReportsFolder As String
        Get
            Return BaseFolder & "\Reports"
        End Get
    End Property
    Public ReadOnly Property TempFolder As String
        Get
            Return BaseFolder & "\Temp"
        End Get
    End Property
    Public ReadOnly Property SqlLogFolder As String
        Get
            Return BaseFolder & "\SqlLog"
        End Get
    End Property
    Public ReadOnly Property IsLoggedIn As Boolean
        Get
            ' Both reads go through GetSetting, so this check inserts an empty row for either name
            ' if it is missing. The default schema seeds the user name but not the token, so the
            ' first check adds the token row.
            Dim Login As String = GetSetting("TelnoTor User Name")
            Dim Token As String = GetSetting("TelnoTor User Token")
            Return Login.Length > 0 And Token.Length > 0
        End Get
    End Property
    ''' <summary>
    ''' Tries the saved folder first, then the default search or dialog. Assigning BaseFolder either
    ''' way runs the setter, and through it RefreshBaseFolder opens the database.
    ''' </summary>
    Public Sub New()
        ' First try the default folder in our settings folder
        If isValidFolder(My.Settings.BaseFolder) Then
            BaseFolder = My.Settings.BaseFolder
        Else
            ' Now look for a good folder and set it as our base folder
            BaseFolder = GetDefaultRaceTabBaseFolder()
        End If
        ' If our base folder is blank, we have to give up
        If BaseFolder = Nothing Then
            MessageBox.Show("Unable to get base folder for RaceTab. Most likely RaceTab will be unstable.")
        End If
    End Sub
    ''' <summary>
    ''' The order matters here: the settings folder must exist before the database file opens, and
    ''' the database must be open before EditSetting can store anything. When CreateSettingsFolder
    ''' fails, no folder dialog is offered and only the failure message below appears.
    ''' </summary>
    Public Sub RefreshBaseFolder()
        ' Safely create our settings folder and connect to our database
        Dim DatabaseIsReady As Boolean = False
        If CreateSettingsFolder() = True Then
            If OpenDatabase(SettingsFolder & "\RaceTab3.Settings.db") Then
                DatabaseIsReady = True
            Else
                MessageBox.Show("RaceTab was unable to open its default folder (" & SettingsFolder & "). Please choose a different folder.")
                ' The dialog opens at the current base folder, so the user can choose a nearby
                ' folder.
                Dim folder As New FolderBrowserDialog()
                folder.SelectedPath = BaseFolder
                If folder.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' A folder was selected
                    If isValidFolder(folder.SelectedPath) Then
                        ' It's a valid folder
                        BaseFolder = folder.SelectedPath
                        ' By this point the BaseFolder assignment has already run the setter, and
                        ' with it a nested RefreshBaseFolder for the chosen folder. These calls
                        ' repeat the settings folder and open steps against that same folder.
                        If CreateSettingsFolder() = True Then
                            If OpenDatabase(SettingsFolder & "\RaceTab3.Settings.db") Then
                                DatabaseIsReady = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Now we can set our base folder in the settings and announce how well it went.
        If DatabaseIsReady Then
            ' This runs only with an open database, because EditSetting writes through the
            ' connection.
            EditSetting("RaceTab Base Folder", BaseFolder)
        Else
            MessageBox.Show("Failed to open RaceTab settings database. RaceTab will most likely be very unstable.")
        End If
        ' Creating a folder that already exists does nothing, so this can run on every refresh.
        If BaseFolder IsNot Nothing Then
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Meets")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Templates")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Timing Sessions")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Imported Bibs")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Exports")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Macros")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Reports")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Temp")
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\SqlLog")
        End If
    End Sub
    ''' <summary>
    ''' Returns True and records FilePath only when the open succeeds, including schema creation for
    ''' a new file. Any exception returns False and leaves _FileName as it was.
    ''' </summary>
    Private Function OpenDatabase(ByVal FilePath As String) As Boolean
        Dim NewDatabase As Boolean = False
        ' Existence is checked before opening because SQLite creates a missing file on open. After
        ' the open, a new file could no longer be told apart from an existing one.
        If My.Computer.FileSystem.FileExists(FilePath) = False Then
            NewDatabase = True
        End If
        ' Now we can actually connect!
        If Database IsNot Nothing Then
            ' Closes the previous connection so that switching folders does not leave the old
            ' database file open.
            If Database.State <> ConnectionState.Closed Then
                Database.Close()
            End If
        End If
        Try
            Database = New SQLiteConnection()
            ' On Windows the separator is already a backslash, so the replacement leaves the path
            ' unchanged. On other platforms each backslash becomes the platform separator.
            Database.ConnectionString = "Data Source=" & FilePath.Replace("\", IO.Path.DirectorySeparatorChar)
            Database.Open()
            ' Only a freshly created file gets the default schema; an existing file is used as it
            ' is.
            If NewDatabase Then
                ' Setup default schema
                CreateDefaultSchema()
            End If
        Catch ex As Exception
            Return False
        End Try
        _FileName = FilePath
        Return True
    End Function
    ''' <summary>
    ''' A null or empty path skips the block and falls off the end, which returns the Boolean
    ''' default False. A path whose CreateDirectory call throws also gives False, and otherwise
    ''' writability decides the result.
    ''' </summary>
    Public Function isValidFolder(ByVal Path As String) As Boolean
        If Util.IfNull(Path, "").ToString.Length > 0 Then
            Try
                My.Computer.FileSystem.CreateDirectory(Path)
            Catch ex As Exception
                Return False
            End Try
            If Util.Folders.IsPathWritable(Path) Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Tries the root folder plus "\RaceTab" first, then asks the user. It returns Nothing when the
    ''' root is unwritable and the dialog is cancelled or yields an unusable folder.
    ''' </summary>
    Public Function GetDefaultRaceTabBaseFolder(Optional ByVal suggestedRootFolder As String = Nothing)
        ' IIf evaluates both arguments. Comparing to Nothing with = is also true for an empty
        ' string, so an empty suggestion falls back to Util.Folders.RootFolder.
        Dim RootFolder As String = IIf(suggestedRootFolder = Nothing, Util.Folders.RootFolder, suggestedRootFolder)
        Dim BaseFolder As String = Nothing
        ' Ensure it's writeable by the current user (very important)
        If Util.Folders.IsPathWritable(RootFolder) = False Then
            RootFolder = Nothing
        End If
        If RootFolder IsNot Nothing Then
            ' See if "C:\RaceTab" is a valid folder
            BaseFolder = RootFolder & "\RaceTab"
            ' This is for PC's
            If isValidFolder(BaseFolder) Then
                Return BaseFolder
            End If
            BaseFolder = Nothing
        End If
        ' Ask the user
        If BaseFolder Is Nothing Then
            MessageBox.Show("RaceTab was unable to find a suitable base folder for RaceTab data. Please select one.")
            ' Unlike the dialog in RefreshBaseFolder, this one starts with no preset path.
            Dim folder As New FolderBrowserDialog()
            If folder.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A folder was selected
                BaseFolder = folder.SelectedPath
                If isValidFolder(BaseFolder) Then
                    Return BaseFolder
                End If
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns True when BaseFolder exists and the Settings subfolder has been created under it.
    ''' When BaseFolder is missing, it returns False without creating anything.
    ''' </summary>
    Public Function CreateSettingsFolder() As Boolean
        ' If the base folder exists:
        If My.Computer.FileSystem.DirectoryExists(BaseFolder) Then
            ' Create Settings folder
            My.Computer.FileSystem.CreateDirectory(BaseFolder & "\Settings")
            _SettingsFolder = BaseFolder & "\Settings"

            Return True
        Else
            MsgBox("Could not find a base folder to write settings file. RaceTab will likely be very unstable.")
            ' The path is still recorded on failure, so later messages such as the one in
            ' RefreshBaseFolder can name it.
            _SettingsFolder = BaseFolder & "\Settings"
            Return False
        End If
    End Function
    ''' <summary>
    ''' Stores the user name and token, then derives a session key by passing the lowercased name
    ''' plus a fixed suffix to Util.MD5PHP. Names that differ only in case therefore produce the
    ''' same input string.
    ''' </summary>
    Public Sub TelnoTorLogin(ByVal u As String, ByVal t As String)
        EditSetting("TelnoTor User Name", u)
        EditSetting("TelnoTor User Token", t)
        ' Can create key
        EditSetting("TelnoTor Session Key", Util.MD5PHP(u.ToLower & "YOUR_SESSION_KEY_SALT"))
    End Sub
    ''' <summary>
    ''' Blanks all three values rather than deleting the rows, so IsLoggedIn reads empty strings and
    ''' returns False.
    ''' </summary>
    Public Sub TelnoTorLogout()
        EditSetting("TelnoTor User Name", "")
        EditSetting("TelnoTor User Token", "")
        EditSetting("TelnoTor Session Key", "")
    End Sub
    ''' <summary>
    ''' Numeric text passes through bare, and anything else is wrapped in double quotes with inner
    ''' double quotes doubled. For example, a"b becomes "a""b" and 42 stays 42. Null becomes empty
    ''' text, which is not numeric, so it is returned as two double quotes.
    ''' </summary>
    Public Function Escape(ByVal Text As String) As String
        If Text Is DBNull.Value Then
            Text = ""
        ElseIf Text = Nothing Then
            Text = ""
        End If
        If IsNumeric(Text) = False Then
            Text = """" & Text.Replace("""", """""") & """"
        End If
        Return Text
    End Function
    ''' <summary>
    ''' Always yields a single-quoted literal with inner single quotes doubled. For example, it's
    ''' becomes 'it''s', a null becomes '' and the number 5 becomes the text '5'.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Value = ""
        Return "'" & Value.Replace("'", "''") & "'"
    End Function
    ''' <summary>
    ''' Requires an earlier successful OpenDatabase, because Database is Nothing until then.
    ''' </summary>
    Public Sub Disconnect()
        Database.Close()
    End Sub
    ''' <summary>
    ''' Runs the statement up to four times on the same command, waiting 100, 200 and 200 ms between
    ''' attempts. Any exception triggers a retry, not only a locked database. An exception from the
    ''' fourth attempt reaches the caller, and UpdateSchema and OpenDatabase rely on that.
    ''' </summary>
    Public Sub Execute(ByVal Sql As String)
        Dim sqlCmd As SQLiteCommand
        sqlCmd = New SQLiteCommand(Database)
        Using sqlCmd
        sqlCmd.CommandText = Sql
        Try
            sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Try
                Threading.Thread.Sleep(100)
                sqlCmd.ExecuteNonQuery()
            Catch exL1 As Exception
                Try
                    Threading.Thread.Sleep(200)
                    sqlCmd.ExecuteNonQuery()
                Catch exL2 As Exception
                    Threading.Thread.Sleep(200)
                    sqlCmd.ExecuteNonQuery()
                End Try
            End Try
        End Try
        End Using
    End Sub
    ''' <summary>
    ''' Returns a table with zero rows, not Nothing, when the query matches nothing. A query error
    ''' propagates after the adapter and command are disposed.
    ''' </summary>
    Public Function GetAll(ByVal Sql As String) As DataTable
        Dim ReturnTable As New DataTable
        'run the query 
        Dim sqlCmd As SQLiteCommand
        Dim sqlAdapter As SQLiteDataAdapter
        sqlCmd = New SQLiteCommand(Database)
        sqlCmd.CommandText = Sql
        sqlAdapter = New SQLiteDataAdapter(sqlCmd)
        Try
            sqlAdapter.Fill(ReturnTable)
        Finally
            sqlAdapter.Dispose()
            sqlCmd.Dispose()
        End Try
        Return ReturnTable
    End Function
    ''' <summary>
    ''' Reads only the first row, taking the named column or, when col is Nothing, the first column.
    ''' It returns Nothing for an empty result, and CInt in the ID lookups below turns that into 0.
    ''' A NULL cell makes CStr throw.
    ''' </summary>
    Public Function GetOne(ByVal Sql As String, Optional ByVal col As String = Nothing) As String
        Dim ReturnTable As DataTable = GetAll(Sql)
        If ReturnTable.Rows.Count > 0 Then
            If col = Nothing Then
                Return CStr(ReturnTable.Rows(0)(0))
            Else
                Return CStr(ReturnTable.Rows(0)(col))
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Loads the full result into a DataTable just to count it.
    ''' </summary>
    Public Function CountRows(ByVal Sql As String) As Integer
        Dim ReturnTable As DataTable = GetAll(Sql)
        Return ReturnTable.Rows.Count
    End Function
    ''' <summary>
    ''' Returns the first row, which stays attached to its DataTable, or Nothing for an empty
    ''' result.
    ''' </summary>
    Public Function GetRow(ByVal Sql As String) As DataRow
        Dim ReturnTable As DataTable = GetAll(Sql)
        If ReturnTable.Rows.Count > 0 Then
            Return ReturnTable.Rows(0)
        Else
            Return Nothing
        End If
    End Function
    Public Sub UpdateSchema()
        ' Versions for the schema updates prevent the soft-locking effect when upgrading RaceTab,
        ' which is to allow a failed update to retry on every open of the program.  If this is a
        ' frequent problem, we should perhaps default to a version of 1 in the database instead,
        ' so that the queries are only run once, the first time you open a pre-2.2.10 database
        ' after upgrading RaceTab.  However, failure of updates to create or modify the tables
        ' as intended should probably still be communicated to the user immediately.
        If CInt(GetSetting("Multi Table Version", 0)) < 1 Then
            Try
                CreateMultiTable()
                EditSetting("Multi Table Version", 1)
            Catch ex As Exception
                MessageBox.Show("Unable to update multi_formula table. " & ex.ToString)
                ' Returning here skips the age grading step when the multi_formula rebuild fails.
                Return
            End Try
        End If
        ' When this setting is missing, the default of 0 is stored and the table is built.
        ' Any stored value below 2010 rebuilds it.
        If CInt(GetSetting("Age Grading Version", 0)) < 2010 Then
            Try
                ' Rebuilding the table discards any rows added since the last rebuild.
                CreateAgeGradingTable()
                EditSetting("Age Grading Version", 2010)
            Catch ex As Exception
                MessageBox.Show("Unable to update age_grading table. " & ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Keys each row by gender and event code joined with no separator; for example, "F" and "HJ"
    ''' give "FHJ". The unique index forbids a repeated pair, but Hashtable.Add throws if two
    ''' different pairs join to the same text. Each value is the DataRow holding a, b and c.
    ''' </summary>
    Public Function GetMultiTable() As Hashtable
        Dim Table As DataTable
        Table = GetAll("SELECT gender, event_code, a, b, c FROM multi_formula")
        ' Create our return hashtable
        Dim ReturnTable As Hashtable = New Hashtable()
        For Each Row As DataRow In Table.Rows
            ReturnTable.Add(Row("gender") & Row("event_code"), Row)
        Next
        Return ReturnTable
    End Function
    ''' <summary>
    ''' Drops and rebuilds the table, then runs both resource scripts as one batch. The unique index
    ''' already exists when they run, so a repeated gender/event pair in the data makes Execute
    ''' throw into UpdateSchema's catch.
    ''' </summary>
    Private Sub CreateAgeGradingTable()
        Execute("DROP TABLE IF EXISTS age_grading;")
        Execute("CREATE TABLE age_grading (gender TEXT, event_code TEXT, standard NUMERIC, factors TEXT);")
        Execute("CREATE UNIQUE INDEX age_grading_index ON age_grading(gender ASC, event_code ASC);")
        Execute(My.Resources.MenAgeGrading & My.Resources.FemaleAgeGrading)
    End Sub
    ''' <summary>
    ''' Same drop, create, index and load sequence as the age grading table, with the multi_formula
    ''' columns a, b and c.
    ''' </summary>
    Private Sub CreateMultiTable()
        Execute("DROP TABLE IF EXISTS multi_formula;")
        Execute("CREATE TABLE multi_formula (gender TEXT, event_code TEXT, a NUMERIC, b NUMERIC, c NUMERIC);")
        Execute("CREATE UNIQUE INDEX multi_formula_index ON multi_formula(gender ASC, event_code ASC);")
        Execute(My.Resources.MultiFormulas)
    End Sub
    ''' <summary>
    ''' Builds the whole schema as one string inside BEGIN and COMMIT and hands it to Execute once.
    ''' It runs only for a newly created database file.
    ''' </summary>
    Private Sub CreateDefaultSchema()
        Dim Sql As String = "BEGIN TRANSACTION;"
        ' Autocomplete
        Sql += "CREATE TABLE autocomplete_athletes (id INTEGER PRIMARY KEY, team_name TEXT, gender TEXT, lname TEXT, fname TEXT, mname TEXT, birthdate TEXT, telnotor_id NUMERIC, age NUMERIC, city TEXT, state TEXT, address TEXT, zip TEXT, phone TEXT, fax TEXT, email TEXT);"
        Sql += "CREATE TABLE autocomplete_teams (id INTEGER PRIMARY KEY, name TEXT, abbreviation TEXT, city TEXT, state TEXT);"
        Sql += "CREATE TABLE autocomplete_locations (id INTEGER PRIMARY KEY, name TEXT, city TEXT, state TEXT, country TEXT);"
        Sql += "CREATE TABLE autocomplete_meets (id INTEGER PRIMARY KEY, name TEXT);"

        ' Recent Documents
        Sql += "CREATE TABLE recent_documents (id INTEGER PRIMARY KEY, filename TEXT, timestamp TEXT);"

        ' Contact List
        Sql += "CREATE TABLE contact_list (id INTEGER PRIMARY KEY, group_name TEXT, contact_name TEXT, email TEXT);"

        ' Settings
        Sql += "CREATE TABLE settings (name TEXT, value TEXT);"
        Sql += "INSERT INTO settings VALUES('Use Middle Name', 0);"
        Sql += "INSERT INTO settings VALUES('Template Directory', """");"
        Sql += "INSERT INTO settings VALUES('Last Directory', """");"
        Sql += "INSERT INTO settings VALUES('Last Lynx Directory', """");"

        Sql += "INSERT INTO settings VALUES('Name', """");"
        Sql += "INSERT INTO settings VALUES('Email Address', """");"
        Sql += "INSERT INTO settings VALUES('Organization', """");"

        Sql += "INSERT INTO settings VALUES('TelnoTor User Name', '');"
        Sql += "INSERT INTO settings VALUES('TelnoTor Session Key', '');"

        Sql += "INSERT INTO settings VALUES('Intial Setup', '0');"

        Sql += "INSERT INTO settings VALUES('Skill Level', 'Intermediate');"
        Sql += "INSERT INTO settings VALUES('Interface Type', 'School');"
        Sql += "INSERT INTO settings VALUES('Athlete Name Print Style', ""%ln, %fn"");"


        Sql += "INSERT INTO settings VALUES('Results Print Style', ""Flat HTML"");"
        Sql += "INSERT INTO settings VALUES('Results Print Content', ""All"");"
        Sql += "INSERT INTO settings VALUES('Results Print Gender', ""Both"");"
        Sql += "INSERT INTO settings VALUES('Results Print Team Scores', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Combined Team Scores', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Overall Divisions Team Scores', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Incomplete Teams in Team Scores', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Non-Finishers', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print DQs', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Finals Only', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Team', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Hometown', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Grade', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Age', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Birth Year', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Grad Year', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Bib No', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Relay Legs', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Relay Letter', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Points', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Top How Many', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Records', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Separated By Group', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Registered To', 1);"
        Sql += "INSERT INTO settings VALUES('Results Print Results Note', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Event Note', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Round Note', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Note', 0);"
        Sql += "INSERT INTO settings VALUES('Results Print Conditions', 0);"
        Sql += "INSERT INTO settings VALUES('Remember Teams', 1);"
        Sql += "INSERT INTO settings VALUES('Remember Athletes', 1);"
        Sql += "INSERT INTO settings VALUES('Remember Locations', 1);"
        Sql += "INSERT INTO settings VALUES('Remember Meet Names', 1);"
        Sql += "INSERT INTO settings VALUES('Manual Input Auto-Complete Source', 'all');"

        ' Default Lane Preferences
        Sql += "INSERT INTO settings VALUES('Lane Preferences 1', """ & "1" & """);"
        ' For an n-lane heat, Lane Preferences n starts at the middle and alternates outward. For
        ' example, 6 lanes give 3,4,2,5,1,6 and 5 lanes give 3,4,2,5,1.
        Sql += "INSERT INTO settings VALUES('Lane Preferences 2', """ & "1,2" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 3', """ & "2,3,1" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 4', """ & "2,3,1,4" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 5', """ & "3,4,2,5,1" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 6', """ & "3,4,2,5,1,6" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 7', """ & "4,5,3,6,2,7,1" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 8', """ & "4,5,3,6,2,7,1,8" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 9', """ & "5,6,4,7,3,8,2,9,1" & """);"
        Sql += "INSERT INTO settings VALUES('Lane Preferences 10', """ & "5,6,4,7,3,8,2,9,1,10" & """);"

        ' Error handling background data
        Sql += "INSERT INTO settings VALUES('Warn About Duplicate Athletes', 1);"
        Sql += "INSERT INTO settings VALUES('Warn About Duplicate Teams', 1);"

        Sql += "INSERT INTO settings VALUES('Athlete List Print Payment', 0);"
        Sql += "INSERT INTO settings VALUES('Athlete List Print T-Shirt', 0);"
        Sql += "INSERT INTO settings VALUES('Athlete List Print Hometown', 0);"
        Sql += "INSERT INTO settings VALUES('Athlete List Print Team', 1);"
        Sql += "INSERT INTO settings VALUES('Athlete List Print Grade', 1);"
        Sql += "INSERT INTO settings VALUES('Athlete List Print Birth Year', 0);"
        Sql += "INSERT INTO settings VALUES('Athlete List Print Grad Year', 0);"
        Sql += "INSERT INTO settings VALUES('Athlete List Print Age', 0);"
        Sql += "INSERT INTO settings VALUES('Athlete List Order', """ & "Bib No" & """);"

        Sql += "INSERT INTO settings VALUES('Show Results Note', 0);"
        Sql += "INSERT INTO settings VALUES('Show Seed', 0);"
        Sql += "INSERT INTO settings VALUES('Show Lane', 1);"

        ' Names are keyed "Round r of n"; for example, three rounds give Prelims, Semis and
        ' Finals.
        Sql += "INSERT INTO settings VALUES('Round 1 of 1', 'Finals');"
        Sql += "INSERT INTO settings VALUES('Round 1 of 2', 'Prelims');"
        Sql += "INSERT INTO settings VALUES('Round 2 of 2', 'Finals');"
        Sql += "INSERT INTO settings VALUES('Round 1 of 3', 'Prelims');"
        Sql += "INSERT INTO settings VALUES('Round 2 of 3', 'Semis');"
        Sql += "INSERT INTO settings VALUES('Round 3 of 3', 'Finals');"
        Sql += "INSERT INTO settings VALUES('Round 1 of 4', 'Prelims');"
        Sql += "INSERT INTO settings VALUES('Round 2 of 4', 'Quarters');"
        Sql += "INSERT INTO settings VALUES('Round 3 of 4', 'Semis');"
        Sql += "INSERT INTO settings VALUES('Round 4 of 4', 'Finals');"
        Sql += "INSERT INTO settings VALUES('Round 1 of 5', 'Qualifying');"
        Sql += "INSERT INTO settings VALUES('Round 2 of 5', 'Prelims');"
        Sql += "INSERT INTO settings VALUES('Round 3 of 5', 'Quarters');"
        Sql += "INSERT INTO settings VALUES('Round 4 of 5', 'Semis');"
        Sql += "INSERT INTO settings VALUES('Round 5 of 5', 'Finals');"


        ' The index is built after the inserts, so a repeated name among the defaults would fail
        ' here. Once the index exists, it rejects a second row with the same name, which is why
        ' EditSetting updates existing names instead of inserting.
        Sql += "CREATE UNIQUE INDEX setting_name ON settings(name ASC);"

        Sql += "COMMIT;"
        ' Any failure propagates to OpenDatabase, which then returns False and leaves _FileName
        ' unset.
        Execute(Sql)
    End Sub
    ''' <summary>
    ''' The default applies only when no row exists; a stored empty value comes back as empty text.
    ''' A missing row is inserted with the default, so reading a new name writes to the database.
    ''' </summary>
    Public Function GetSetting(ByVal name As String, Optional ByVal DefaultValue As String = "") As String
        Dim value As String = GetOne("SELECT value FROM settings WHERE name=" & SqlText(name))
        If value Is Nothing Then
            Execute("INSERT INTO settings (name, value) VALUES (" & SqlText(name) & ", " & SqlText(DefaultValue) & ")")
            Return DefaultValue
        Else
            Return value
        End If
    End Function
    ''' <summary>
    ''' Counts matching rows, so a NULL value still counts as existing.
    ''' </summary>
    Public Function Exists(ByVal name As String) As Boolean
        If CountRows("SELECT value FROM settings WHERE name=" & SqlText(name)) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Takes two statements, an existence check and then either UPDATE or INSERT, so each name
    ''' keeps exactly one row.
    ''' </summary>
    Public Sub EditSetting(ByVal name As String, ByVal value As String)
        If Exists(name) Then
            Execute("UPDATE settings SET value=" & SqlText(value) & " WHERE name=" & SqlText(name))
        Else
            Execute("INSERT INTO settings VALUES (" & SqlText(name) & ", " & SqlText(value) & ")")
        End If
    End Sub
    ''' <summary>
    ''' An empty Gender returns every distinct first name; otherwise only exact gender matches,
    ''' ordered alphabetically.
    ''' </summary>
    Public Function Athlete_GetFirstNames(Optional ByVal Gender As String = "") As Windows.Forms.AutoCompleteStringCollection
        Dim Names As New Windows.Forms.AutoCompleteStringCollection
        Dim Sql As String = "SELECT DISTINCT fname FROM autocomplete_athletes"
        If Gender.Length > 0 Then
            Sql &= " WHERE gender=" & SqlText(Gender)
        End If
        Sql &= " ORDER BY fname"
        Dim Rows As DataTable = GetAll(Sql)
        For Each row As DataRow In Rows.Rows
            Names.Add(CStr(row("fname")))
        Next
        Return Names
    End Function
    ''' <summary>
    ''' An empty FName returns every distinct last name; otherwise only those paired with that exact
    ''' first name.
    ''' </summary>
    Public Function Athlete_GetLastNames(Optional ByVal FName As String = "") As Windows.Forms.AutoCompleteStringCollection
        Dim Names As New Windows.Forms.AutoCompleteStringCollection
        Dim Sql As String = "SELECT DISTINCT lname FROM autocomplete_athletes"
        If FName.Length > 0 Then
            Sql &= " WHERE fname=" & SqlText(FName)
        End If
        Sql &= " ORDER BY lname"
        Dim Rows As DataTable = GetAll(Sql)
        For Each row As DataRow In Rows.Rows
            Names.Add(CStr(row("lname")))
        Next
        Return Names
    End Function
    ''' <summary>
    ''' Builds one "first last" entry for each distinct name pair, ordered by last name.
    ''' </summary>
    Public Function Athlete_GetFullNames(Optional ByVal Start As String = "") As Windows.Forms.AutoCompleteStringCollection
        Dim Names As New Windows.Forms.AutoCompleteStringCollection
        Dim Sql As String = "SELECT DISTINCT fname, lname FROM autocomplete_athletes"
        Dim Length As Integer = Start.Length
        Sql &= " ORDER BY lname"
        Dim Rows As DataTable = GetAll(Sql)
        For Each row As DataRow In Rows.Rows
            Names.Add(row("fname") & " " & row("lname"))
        Next
        Return Names
    End Function
    ''' <summary>
    ''' Matches on first and last name and returns the first matching id. When nothing matches,
    ''' GetOne gives Nothing and CInt turns it into 0, which Athlete_Save reads as "not stored yet".
    ''' </summary>
    Public Function Athlete_GetID(ByVal Athlete As Athlete) As Integer
        Dim Sql As String = "SELECT id FROM autocomplete_athletes WHERE"
        Sql &= " fname=" & SqlText(Athlete.FirstName) & " AND "
        Sql &= " lname=" & SqlText(Athlete.LastName)
        Return CInt(GetOne(Sql))
    End Function
    ''' <summary>
    ''' Any failure in the lookup or the load is swallowed, and the caller gets a blank Athlete.
    ''' </summary>
    Public Function Athlete_GetByName(ByVal FirstName As String, ByVal LastName As String) As Athlete
        Dim ReturnAthlete As New Athlete
        Dim Sql As String = "SELECT id FROM autocomplete_athletes WHERE"
        Sql &= " fname=" & SqlText(FirstName) & " AND "
        Sql &= " lname=" & SqlText(LastName)
        Try
            Dim Id As Integer = CInt(GetOne(Sql))
            ReturnAthlete = Athlete_Get(Id)
        Catch
        End Try
        Return ReturnAthlete
    End Function
    ''' <summary>
    ''' Returns a blank Athlete when no row has this id. A NULL in any column makes the matching
    ''' conversion throw.
    ''' </summary>
    Public Function Athlete_Get(ByVal Id As Integer) As Athlete
        Dim ReturnAthlete As New Athlete
        Dim Row As DataRow = GetRow("SELECT * FROM autocomplete_athletes WHERE id=" & Id)
        If Row IsNot Nothing Then
            ReturnAthlete.TeamName = CStr(Row("team_name"))
            ReturnAthlete.Gender = CStr(Row("gender"))
            ReturnAthlete.LastName = CStr(Row("lname"))
            ReturnAthlete.FirstName = CStr(Row("fname"))
            ReturnAthlete.MiddleName = CStr(Row("mname"))
            ' The birthdate is stored as text by Athlete_Save and parsed back here with CDate.
            ReturnAthlete.Birthdate = CDate(Row("birthdate"))
            ReturnAthlete.Age = CInt(Row("age"))
            ReturnAthlete.Hometown = CStr(Row("city"))
            ReturnAthlete.Homestate = CStr(Row("state"))
            ReturnAthlete.Address = CStr(Row("address"))
            ReturnAthlete.ZipCode = CStr(Row("zip"))
            ReturnAthlete.Phone = CStr(Row("phone"))
            ReturnAthlete.Fax = CStr(Row("fax"))
            ReturnAthlete.EmailAddress = CStr(Row("email"))
        End If

        Return ReturnAthlete
    End Function
    ''' <summary>
    ''' An athlete's identity is first plus last name, so two athletes with the same name share one
    ''' row and the later save overwrites the earlier.
    ''' </summary>
    Public Sub Athlete_Save(ByVal Athlete As Athlete)
        Dim id As Integer = Athlete_GetID(Athlete)
        If id = 0 Then ' We're inserting
            Dim Sql As String = "INSERT INTO autocomplete_athletes ("
            Sql &= "team_name, gender, lname, fname, mname, birthdate, age, city, state, address, zip, phone, fax, email"
            Sql &= ") VALUES ("
            Sql &= SqlText(Athlete.TeamName) & ", "
            Sql &= SqlText(Athlete.Gender) & ", "
            Sql &= SqlText(Athlete.LastName) & ", "
            Sql &= SqlText(Athlete.FirstName) & ", "
            Sql &= SqlText(Athlete.MiddleName) & ", "
            ' Birthdate and age are written as quoted text through CStr; Athlete_Get converts them
            ' back.
            Sql &= SqlText(CStr(Athlete.Birthdate)) & ", "
            Sql &= SqlText(CStr(Athlete.Age)) & ", "
            Sql &= SqlText(Athlete.Hometown) & ", "
            Sql &= SqlText(Athlete.Homestate) & ", "
            Sql &= SqlText(Athlete.Address) & ", "
            Sql &= SqlText(Athlete.ZipCode) & ", "
            Sql &= SqlText(Athlete.Phone) & ", "
            Sql &= SqlText(Athlete.Fax) & ", "
            Sql &= SqlText(Athlete.EmailAddress)
            Sql &= ")"
            Execute(Sql)
        Else ' We're updating
            Dim Sql As String = "UPDATE autocomplete_athletes SET "
            Sql &= "team_name=" & SqlText(Athlete.TeamName) & ", "
            Sql &= "gender=" & SqlText(Athlete.Gender) & ", "
            Sql &= "lname=" & SqlText(Athlete.LastName) & ", "
            Sql &= "fname=" & SqlText(Athlete.FirstName) & ", "
            Sql &= "mname=" & SqlText(Athlete.MiddleName) & ", "
            Sql &= "birthdate=" & SqlText(CStr(Athlete.Birthdate)) & ", "
            Sql &= "age=" & SqlText(CStr(Athlete.Age)) & ", "
            Sql &= "city=" & SqlText(Athlete.Hometown) & ", "
            Sql &= "state=" & SqlText(Athlete.Homestate) & ", "
            Sql &= "address=" & SqlText(Athlete.Address) & ", "
            Sql &= "zip=" & SqlText(Athlete.ZipCode) & ", "
            Sql &= "phone=" & SqlText(Athlete.Phone) & ", "
            Sql &= "fax=" & SqlText(Athlete.Fax) & ", "
            Sql &= "email=" & SqlText(Athlete.EmailAddress)
            Sql &= " WHERE id=" & id
            Execute(Sql)
        End If
    End Sub
    ''' <summary>
    ''' Distinct team names in alphabetical order.
    ''' </summary>
    Public Function Team_GetNames() As Windows.Forms.AutoCompleteStringCollection
        Dim Names As New Windows.Forms.AutoCompleteStringCollection
        Dim Rows As DataTable = GetAll("SELECT DISTINCT name FROM autocomplete_teams ORDER BY name")
        For Each row As DataRow In Rows.Rows
            Names.Add(CStr(row("name")))
        Next
        Return Names
    End Function
    ''' <summary>
    ''' Returns 0 when no team has this name, through CInt of Nothing.
    ''' </summary>
    Public Function Team_GetID(ByVal Team As Team) As Integer
        Dim Sql As String = "SELECT id FROM autocomplete_teams WHERE"
        Sql &= " name=" & SqlText(Team.Name)
        Return CInt(GetOne(Sql))
    End Function
    ''' <summary>
    ''' Teams are matched by name, so an update rewrites the same name and in effect changes only
    ''' the abbreviation.
    ''' </summary>
    Public Sub Team_Save(ByVal Team As Team)
        Dim id As Integer = Team_GetID(Team)
        If id = 0 Then ' We're inserting
            Dim Sql As String = "INSERT INTO autocomplete_teams ("
            Sql &= "name, abbreviation"
            Sql &= ") VALUES ("
            Sql &= SqlText(Team.Name) & ", "
            Sql &= SqlText(Team.Abbreviation)
            Sql &= ")"
            Execute(Sql)
        Else ' We're updating
            Dim Sql As String = "UPDATE autocomplete_teams SET "
            Sql &= "name=" & SqlText(Team.Name) & ", "
            Sql &= "abbreviation=" & SqlText(Team.Abbreviation)
            Sql &= " WHERE id=" & id
            Execute(Sql)
        End If
    End Sub
    Public Function Team_GetByName(ByVal Name As String) As Team
        Dim ReturnTeam As New Team

        Return ReturnTeam
    End Function
    ''' <summary>
    ''' A value of n above zero limits the list to the n newest entries; zero or a negative value
    ''' returns all entries.
    ''' </summary>
    Public Function GetRecentDocuments(Optional ByVal n As Integer = 0) As DataTable
        Dim Sql As String = "SELECT filename, timestamp FROM recent_documents ORDER BY timestamp DESC"
        If n > 0 Then
            Sql &= " LIMIT " & n
        End If
        Return GetAll(Sql)
    End Function
    Public Sub AddRecentDocument(ByVal FileName As String)
        ' Removing first keeps one row per file, and that row carries the newest timestamp.
        RemoveRecentDocument(FileName)
        ' Insert it
        Dim Sql As String
        Sql = "INSERT INTO recent_documents (filename, timestamp) VALUES (" & Escape(FileName)
        ' The zero-padded, big-endian timestamp sorts as text in time order, which ORDER BY in
        ' GetRecentDocuments relies on.
        Sql &= ", """ & Now.ToString("yyyy-MM-dd HH:mm:ss") & """)"
        Execute(Sql)
    End Sub
    Public Sub RemoveRecentDocument(ByVal FileName As String)
        ' Remove any existing entry for this file
        Dim Sql As String = "DELETE FROM recent_documents WHERE filename=" & Escape(FileName)
        Execute(Sql)
    End Sub
    Public Sub ClearRecentDocuments()
        ' Deletes every recent document row but keeps the table.
        Dim Sql As String = "DELETE FROM recent_documents"
        Execute(Sql)
    End Sub
End Class
End Namespace
