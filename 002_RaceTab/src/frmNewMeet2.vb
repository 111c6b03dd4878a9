' Collects the details of a new meet, creates its .rtab meet file, fills it with divisions and
' events chosen from the Sport and Type set by the caller, and then opens it. The Shown handler
' restores location and track defaults from Daddy.Settings, shows the panels for the Type and
' pre-checks division tiles. Finish is the only method that creates the file or changes settings.
' It builds the path, creates the Meet, maps Sport to a stored sport and scoring style, and saves
' divisions inside one database transaction through the Add* helpers. Each helper fills a
' Hashtable of event name to gender code and passes it to AddEvents and AddEvent; afterwards
' Finish stores defaults, may link the meet to a TelnoTor record, and opens it. The gender tiles
' act as a linked group, the date pickers keep the range short and ordered, and venue typing is
' debounced by a timer before an online autocomplete search.
Namespace RaceTab
Public Class frmNewMeet2
    ''' <summary>
    ''' Host object that supplies settings, progress display, navigation back and opening of the
    ''' finished meet. It must be assigned before the form is shown, because the Shown handler reads
    ''' Daddy.Settings at once.
    ''' </summary>
    Public Daddy As Startup
    ''' <summary>
    ''' Sport picked before this form, compared with "Indoor", "Outdoor", "CC", "Cross Country",
    ''' "XC" and "Snowshoe". It picks the track defaults here and is mapped to the stored Meet.Sport
    ''' in Finish; btnBack hands it back to Daddy.
    ''' </summary>
    Public Sport As String
    ''' <summary>
    ''' Meet type picked before this form. It decides panel visibility, which division tiles start
    ''' checked, the stored audience, Paralympic or Special Olympics setup, the youth age bands and
    ''' the longer IAAF/Elite event lists.
    ''' </summary>
    Public [Type] As String

    ''' <summary>
    ''' Assigned only inside Finish once the file is created. Every Add* helper and AddEvent write
    ''' through it, so none of them may run before Finish sets it.
    ''' </summary>
    Private Meet As Meet

    ''' <summary>
    ''' Runs once the form is visible, so the values restored from settings replace the designer
    ''' defaults; each location field falls back to empty text when nothing is stored.
    ''' </summary>
    Private Sub frmNewMeet2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtCity.Text = Daddy.Settings.GetSetting("City", "")
        cboState.Text = Daddy.Settings.GetSetting("State", "")
        cboCountry.Text = Daddy.Settings.GetSetting("Country", "")
        cboVenue.Text = Daddy.Settings.GetSetting("Venue", "")
        ' Three characters is the same threshold the debounce timer uses, so a remembered venue
        ' name fills the autocomplete list straight away.
        If cboVenue.Text.Trim.Length >= 3 Then DoVenueSearch()

        ' Every branch shows pnlCommunity; only the scholastic and youth groups reveal their extra
        ' panel. Types not listed, such as Special Olympics, Paralympics or IAAF, get the
        ' community panel alone.
        Select Case Type
            Case "Scholastic", "College", "High School", "Middle School"
                pnlCommunity.Visible = True
                pnlScholastic.Visible = True
                pnlYouth.Visible = False
            Case "Youth", "Age Group", "USATF", "AAU", "Hershey"
                pnlCommunity.Visible = True
                pnlScholastic.Visible = False
                pnlYouth.Visible = True
            Case "Community", "Open"
                pnlCommunity.Visible = True
                pnlScholastic.Visible = False
                pnlYouth.Visible = False
            Case Else
                pnlCommunity.Visible = True
                pnlScholastic.Visible = False
                pnlYouth.Visible = False
        End Select

        ' Lane counts and track length are remembered separately for indoor and outdoor, and the
        ' second argument is the default when nothing is stored: a first indoor meet shows 6 oval
        ' lanes, 8 straight lanes and length 200. The stored text is converted to the control's
        ' Decimal and must fall within its Minimum and Maximum. Any other Sport hides the panel,
        ' but the controls keep their values, and Finish still copies them to the meet.
        If Sport = "Indoor" Then
            pnlTrack.Visible = True
            numOvalLanes.Value = Daddy.Settings.GetSetting("Indoor Oval Lanes", "6")
            numStraightLanes.Value = Daddy.Settings.GetSetting("Indoor Straight Lanes", "8")
            numTrackLength.Value = Daddy.Settings.GetSetting("Indoor Track Length", "200")
        ElseIf Sport = "Outdoor" Then
            pnlTrack.Visible = True
            numOvalLanes.Value = Daddy.Settings.GetSetting("Outdoor Oval Lanes", "8")
            numStraightLanes.Value = Daddy.Settings.GetSetting("Outdoor Straight Lanes", "8")
            numTrackLength.Value = Daddy.Settings.GetSetting("Outdoor Track Length", "400")
        Else
            pnlTrack.Visible = False
        End If


        ' Pre-checks division tiles for the type; the user can change them before Finish, which
        ' reads only the tiles. Types not listed, including Scholastic, Hershey, Special Olympics,
        ' Paralympics and IAAF, start with the Open tile checked, so Finish also builds an Open
        ' division for them unless it is cleared.
        Select Case Type
            Case "College"
                tileCollege.Checked = True
            Case "High School"
                ' Here Sport is matched against CC, Cross Country and XC, and Finish stores all
                ' three as "CC".
                If Sport = "CC" Or Sport = "Cross Country" Or Sport = "XC" Then
                    tileVarsity.Checked = True
                    tileJuniorVarsity.Checked = True
                Else
                    tileVarsity.Checked = True
                End If
            Case "Middle School"
                tileMiddleSchool.Checked = True
            Case "Elementary"
                tileElementary.Checked = True
            ' AAU checks nine age tiles: the six used by USATF, Youth and Age Group, plus
            ' Sub-Bantam, Sub-Midget and Sub-Youth. AddYouthAgeGroupEvents then gives each one its
            ' AAU age band.
            Case "AAU"
                tileBantam.Checked = True
                tileIntermediate.Checked = True
                tileMidget.Checked = True
                tilePrimary.Checked = True
                tileSubBantam.Checked = True
                tileSubMidget.Checked = True
                tileSubYouth.Checked = True
                tileYoung.Checked = True
                tileYouth.Checked = True
            Case "USATF"
                tileBantam.Checked = True
                tileIntermediate.Checked = True
                tileMidget.Checked = True
                tilePrimary.Checked = True
                tileYoung.Checked = True
                tileYouth.Checked = True
            Case "Youth"
                tileBantam.Checked = True
                tileIntermediate.Checked = True
                tileMidget.Checked = True
                tilePrimary.Checked = True
                tileYoung.Checked = True
                tileYouth.Checked = True
            Case "Age Group"
                tileBantam.Checked = True
                tileIntermediate.Checked = True
                tileMidget.Checked = True
                tilePrimary.Checked = True
                tileYoung.Checked = True
                tileYouth.Checked = True
            Case "Community"
                tileCommunity.Checked = True
            Case "Open"
                tileOpen.Checked = True
            Case Else
                tileOpen.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' Turns the form into a saved meet in a fixed order: resolve and confirm the file, create it,
    ''' set its properties, add divisions and events in one transaction, store track values and
    ''' defaults, try the online match, then open the meet. Leaving at the overwrite prompt changes
    ''' nothing. On a create failure no setting has been written yet, but if the user chose to
    ''' overwrite, the old file is already deleted.
    ''' </summary>
    Private Sub Finish()
        ' Example: a meet starting in year Y named "North/South Relays" becomes MeetsFolder\Y
        ' North-South Relays.rtab. Slashes are replaced, and the characters Meet.New takes out are
        ' taken out here too, so the overwrite check and the recent list use the file it writes. An
        ' empty name gives a file named by the year.
        Dim path As String = Daddy.Settings.MeetsFolder & "\"
        ' The year comes from the start picker, so two meets with the same name in different years
        ' get different files.
        path &= CType(dtpStart.Value, Date).Year & " "
        path &= txtName.Text.Replace("\", "-").Replace("/", "-")
        path = RaceTab.Meet.CleanOutIllegalCharactersFromFileName(path)


        ' No, Cancel or closing the box returns without creating anything. Yes deletes the
        ' existing file first, so nothing is at the path when the new Meet is created.
        If My.Computer.FileSystem.FileExists(path & ".rtab") Then
            If MessageBox.Show("Meet by that name already exists.  Do you want to overwrite it?", "Overwrite?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) _
                = Windows.Forms.DialogResult.Yes Then
                My.Computer.FileSystem.DeleteFile(path & ".rtab")
            Else
                Exit Sub
            End If
        End If


        ' Progress opened here has to be closed with ProgressDone on every later exit; the catch
        ' below does that before reporting.
        Daddy.ProgressStarted(1000, "Creating meet...")
        Try
            Me.Meet = New Meet(path & ".rtab")
        Catch ex As Exception
            Daddy.ProgressDone()
            ' The message carries ex.ToString, which includes the exception type, message and
            ' stack trace.
            MessageBox.Show("Could not create meet database. It may be a file access problem or maybe you don't have permission to do this on your computer or network." & vbCrLf & vbCrLf & ex.ToString)
            Exit Sub
        End Try

        'Save the basic information
        Me.Meet.MeetName = txtName.Text
        Me.Meet.Venue = cboVenue.Text
        Me.Meet.City = txtCity.Text
        Me.Meet.State = cboState.Text
        Me.Meet.Country = cboCountry.Text
        ' Only the date parts of the pickers are kept, so any time of day is dropped. MeetName
        ' above holds the raw text, not the cleaned file name, so it may still contain slashes.
        Me.Meet.StartDate = dtpStart.Value.Date
        Me.Meet.EndDate = dtpEnd.Value.Date
        Me.Meet.IsTestMode = chkTest.Checked
        ' Only "CC" (also given as "Cross Country" or "XC"), "Indoor" and "Snowshoe" are kept.
        ' Every other Sport is stored as Outdoor with StandardTrack scoring, and the Add*Division
        ' methods branch on this stored value, not on the Sport field.
        If Sport = "CC" Or Sport = "Cross Country" Or Sport = "XC" Then
            Me.Meet.Sport = "CC"
            Me.Meet.ScoringStyle = Meet.EnumScoringStyle.StandardCC
        ElseIf Sport = "Indoor" Then
            Me.Meet.Sport = "Indoor"
            Me.Meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
        ElseIf Sport = "Snowshoe" Then
            Me.Meet.Sport = "Snowshoe"
            Me.Meet.ScoringStyle = Meet.EnumScoringStyle.NortheastSnowshoe
        Else
            Me.Meet.Sport = "Outdoor"
            Me.Meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
        End If

        'Paralympic or SOTC?
        If Type = "Special Olympics" Then
            ' This form can set only one of the two flags, and that flag picks which fixed event
            ' list is saved below. The Paralympic branch also creates classifications right away,
            ' before the transaction is opened.
            Me.Meet.IsSpecialOympics = True
        ElseIf Type = "Paralympics" Then
            Me.Meet.IsParalympics = True
            Me.Meet.Utility_CreateParalympicClassifications()
        End If

        'Create audience type
        Select Case Type
            ' These audience groups match the panel groups in the Shown handler, with IAAF added
            ' as Elite; every other type, Elite included, is stored as Open.
            Case "Scholastic", "College", "High School", "Middle School"
                Me.Meet.Audience = Meet.AudienceType.Scholastic
            Case "Youth", "Age Group", "USATF", "AAU", "Hershey"
                Me.Meet.Audience = Meet.AudienceType.Club
            Case "Community", "Open"
                Me.Meet.Audience = Meet.AudienceType.Open
            Case "IAAF"
                Me.Meet.Audience = Meet.AudienceType.Elite
            Case Else
                Me.Meet.Audience = Meet.AudienceType.Open
        End Select

        ' Every Division_Save and Event_Save from here to CommitTransaction, including those
        ' inside the Add* helpers, belongs to this one transaction. The lane, track and settings
        ' writes after the commit are outside it.
        Meet.Database.BeginTransaction()
        'Create divisions
        If Me.Meet.IsParalympics Then

            'Paralympic team
            Dim div As Division = Me.Meet.Division_Save(New Division("Paralympic", "Men", "Women", "Mixed"))
            ' Paralympic events are saved under literal names with no division prefix, twelve for
            ' each checked gender, and the Mixed tile adds nothing here. Because the Open tile
            ' starts checked for this type, an Open division is usually created below as well.
            If tileMale.Checked Then
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 100 Meter Dash"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 200 Meter Dash"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 400 Meter Dash"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 800 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 1500 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 5000 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men Long Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men Triple Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men High Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men Shot Put"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 4x100 Meter Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Men 4x400 Meter Relay"))
            End If
            If tileFemale.Checked Then
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 100 Meter Dash"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 200 Meter Dash"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 400 Meter Dash"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 800 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 1500 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 5000 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women Long Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women Triple Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women High Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women Shot Put"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 4x100 Meter Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Paralympic Women 4x400 Meter Relay"))
            End If
        ElseIf Me.Meet.IsSpecialOympics Then
            ' Thirty-one events for each checked gender are saved under literal names, without the
            ' division prefix that AddEvent adds. As in the Paralympic list, only the Male and
            ' Female tiles are read.
            Dim div As Division = Me.Meet.Division_Save(New Division("Special Olympic", "Men", "Women", "Mixed"))

            'Special olympic team
            If tileMale.Checked Then
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 10 Meter Assisted Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 25 Meter Assisted Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 10 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 25 Meter Motorized Wheelchair Obstacle Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 25 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 30 Meter Motorized Wheelchair Slalom"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 30 Meter Non-Motorized Wheelchair Slalom"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 50 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 50 Meter run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 100 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 100 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 100 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 200 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 200 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 400 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 400 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 400 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 800 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 800 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 1500 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 5000 Meter Unified Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men Shot Put"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men Wheelchair Shot Put"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men Tennis Ball Throw"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men Softball Throw"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men Standing Long Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men Pentathlon"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 4x100 Meter Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 4x100 Meter Unified Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 4x400 Meter Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Men 4x400 Meter Unified Relay"))
            End If
            If tileFemale.Checked Then
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 10 Meter Assisted Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 25 Meter Assisted Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 10 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 25 Meter Motorized Wheelchair Obstacle Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 25 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 30 Meter Motorized Wheelchair Slalom"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 30 Meter Non-Motorized Wheelchair Slalom"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 50 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 50 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 100 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 100 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 100 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 200 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 200 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 400 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 400 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 400 Meter Wheelchair Race"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 800 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 800 Meter Walk"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 1500 Meter Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 5000 Meter Unified Run"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women Shot Put"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women Wheelchair Shot Put"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women Tennis Ball Throw"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women Softball Throw"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women Standing Long Jump"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women Pentathlon"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 4x100 Meter Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 4x100 Meter Unified Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 4x400 Meter Relay"))
                Me.Meet.Event_Save(New MeetEvent(div.Id, "Women 4x400 Meter Unified Relay"))
            End If
        End If

        ' Divisions are created in this fixed order, whatever order the tiles were clicked in, and
        ' each checked tile adds its own division even next to a Paralympic or Special Olympic
        ' one. The "JV" and "Freshmen" names also steer the MS cross-country choice inside
        ' AddHighSchoolDivision.
        If tileVarsity.Checked Then AddHighSchoolDivision("Varsity")
        If tileJuniorVarsity.Checked Then AddHighSchoolDivision("JV")
        If tileFreshman.Checked Then AddHighSchoolDivision("Freshmen")
        If tileJuniorHigh.Checked Then AddMiddleSchoolDivision("Junior High")
        If tileMiddleSchool.Checked Then AddMiddleSchoolDivision("Middle School")

        ' Open and Community both go through AddGenericDivision, whose name test gives them Men
        ' and Women labels.
        If tileOpen.Checked Then AddGenericDivision("Open")
        If tileElementary.Checked Then AddElementaryDivision("Elementary")
        If tileCommunity.Checked Then AddGenericDivision("Community")

        If tileCollege.Checked Then AddCollegeDivision("College")

        ' These names are matched by substring inside AddYouthAgeGroupEvents, so "Sub-Bantam", for
        ' example, follows the Bantam rules when events are chosen.
        If tilePrimary.Checked Then AddYouthAgeGroupEvents("Primary")
        If tileSubBantam.Checked Then AddYouthAgeGroupEvents("Sub-Bantam")
        If tileBantam.Checked Then AddYouthAgeGroupEvents("Bantam")
        If tileSubMidget.Checked Then AddYouthAgeGroupEvents("Sub-Midget")
        If tileMidget.Checked Then AddYouthAgeGroupEvents("Midget")
        If tileSubYouth.Checked Then AddYouthAgeGroupEvents("Sub-Youth")
        If tileYouth.Checked Then AddYouthAgeGroupEvents("Youth")
        If tileIntermediate.Checked Then AddYouthAgeGroupEvents("Intermediate")
        If tileYoung.Checked Then AddYouthAgeGroupEvents("Young")

        ' Commits every division and event saved since BeginTransaction.
        Meet.Database.CommitTransaction()

        ' The numbers are copied for CC and Snowshoe meets too, where the track panel was hidden
        ' and the controls hold whatever they last held.
        Me.Meet.OvalLanes = CType(numOvalLanes.Value, Integer)
        Me.Meet.StraightLanes = CType(numStraightLanes.Value, Integer)
        Me.Meet.TrackLength = CType(numTrackLength.Value, Integer)

        ' Venue is the only location field written back. Track defaults are saved for whichever of
        ' indoor or outdoor the meet reports, and the Shown handler offers them the next time that
        ' sport is chosen.
        Daddy.Settings.EditSetting("Venue", cboVenue.Text)
        If Me.Meet.IsIndoor Then
            Daddy.Settings.EditSetting("Indoor Track Length", numTrackLength.Value)
            Daddy.Settings.EditSetting("Indoor Oval Lanes", numOvalLanes.Value)
            Daddy.Settings.EditSetting("Indoor Straight Lanes", numStraightLanes.Value)
        ElseIf Me.Meet.IsOutdoor Then
            Daddy.Settings.EditSetting("Outdoor Track Length", numTrackLength.Value)
            Daddy.Settings.EditSetting("Outdoor Oval Lanes", numOvalLanes.Value)
            Daddy.Settings.EditSetting("Outdoor Straight Lanes", numStraightLanes.Value)
        End If
        ' The recent list receives the same cleaned path the file was created at.
        Daddy.Settings.AddRecentDocument(path & ".rtab")
        Daddy.ProgressDone()

        'Try to match to telnoTor.com's ID if we can.
        If Util.IsInternetConnection() Then
            ' The online match is optional. The block is skipped without a connection, and any
            ' failure inside it is swallowed, so a failed lookup does not stop the meet from
            ' opening below.
            Try

                Dim api As New TelnoTorJsonClient
                ' date, state, name, season and year act as search filters, and fields limits the
                ' reply to the six columns read below. season is the stored sport, so the
                ' cross-country aliases are all sent as CC.
                api.Params.Add("date", dtpStart.Value)
                api.Params.Add("state", cboState.Text)
                api.Params.Add("name", txtName.Text)
                api.Params.Add("season", Me.Meet.Sport)
                api.Params.Add("year", CType(dtpStart.Value, Date).Year)
                api.Params.Add("fields", "ID,Name,VenueName,VenueCity,VenueState,StartDate")

                ' The search term in the path is the trimmed, lower-cased name, while the name
                ' parameter keeps the text exactly as typed.
                Dim data = api.GetJson("meets/search/" & txtName.Text.Trim.ToLower)

                ' Rows are read only when the client reports the last response as OK.
                If api.LastResponseOK Then
                    Dim Results = data.ToDataTable
                    For Each dr As DataRow In Results.Rows
                        ' Each row has its own Try, so a row with a missing column, or a value
                        ' that does not convert to the declared type, is skipped and the next row
                        ' is tried.
                        Try
                            Dim ID As Integer = dr("ID")
                            Dim Name As String = dr("Name")
                            Dim Venue As String = dr("VenueName")
                            Dim City As String = dr("VenueCity")
                            Dim State As String = dr("VenueState")
                            Dim StartDate As Date = dr("StartDate")

                            'Check that the dates fall in the range
                            Dim MinDate As Date = CType(Me.Meet.StartDate, Date).AddDays(-1)
                            ' The window is one day wider on each side than the meet: a meet on
                            ' days 10 to 11 accepts remote start dates from day 9 to day 12. The
                            ' name test also requires Util.Levenshtein on the two names to return
                            ' less than 6.
                            Dim MaxDate As Date = CType(Me.Meet.EndDate, Date).AddDays(1)
                            Dim Diff = Util.Levenshtein(Name, Me.Meet.MeetName)
                            ' Only the first row that passes both tests is offered. Exit For ends
                            ' the loop after the prompt whatever the answer, so a No leaves
                            ' TelnoTorID unset and no further row is shown.
                            If StartDate >= MinDate And StartDate <= MaxDate And Diff < 6 Then
                                If System.Windows.Forms.MessageBox.Show("Is this the same meet?" & _
                                        vbCrLf & vbCrLf & Name & " at " & Venue & " in " & _
                                        City & ", " & State, "Found Potential Match", _
                                        Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                                    'Ok, this is the one
                                    Me.Meet.TelnoTorID = ID
                                End If
                                Exit For
                            End If
                        Catch ex As Exception
                            ex.ToString()
                        End Try
                    Next
                End If

            Catch ex As Exception
                ex.ToString()
            End Try
        End If


        ' The meet opens after the match, so a chosen TelnoTorID is already on the object passed
        ' in.
        Daddy.OpenMeet(Me.Meet)
    End Sub

    ''' <summary>
    ''' Saves one Boys/Girls/Mixed division under the given name. Unless None is checked, it then
    ''' builds a table of event name to "Both", "M" or "F" from the stored sport and the two-letter
    ''' code in cboState, and passes it to AddEvents. State text other than the codes tested, such
    ''' as a full state name, gets the default lists. Each key may be added only once per call,
    ''' because Hashtable.Add throws on a duplicate key.
    ''' </summary>
    Private Sub AddHighSchoolDivision(ByVal Name As String)
        Daddy.ProgressStarted(1000, "Setting up " & Name & "...")
        Dim div As New Division(Name, "Boys", "Girls", "Mixed")
        ' The division returned by Division_Save replaces the local one, and AddEvent later reads
        ' Id from it.
        div = CType(Me.Meet.Division_Save(div), Division)

        If Not tileNone.Checked Then
            Dim Events As New Hashtable
            Dim IsJV_Frosh As Boolean = False
            ' True for the JV and Freshmen names; it is read only in the MS cross-country case
            ' below.
            If Name.Contains("JV") Or Name.Contains("Freshmen") Then
                IsJV_Frosh = True
            End If
            If Me.Meet.Sport = "Outdoor" Then
                'OUTDOOR EVENTS

                'Running Events
                Events.Add("100 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                ' NY splits the distance races by gender: girls get 1500 and 3000, boys 1600 and
                ' 3200. Every other state gives both genders 1600 and 3200.
                If cboState.Text = "NY" Then
                    Events.Add("1500 Meter Run", "F")
                    Events.Add("1600 Meter Run", "M")
                    Events.Add("3000 Meter Run", "F")
                    Events.Add("3200 Meter Run", "M")
                Else
                    Events.Add("1600 Meter Run", "Both")
                    Events.Add("3200 Meter Run", "Both")
                End If
                Events.Add("100 Meter Hurdles", "F")
                Events.Add("110 Meter Hurdles", "M")
                ' SC gets 400 Meter Hurdles and every other state gets 300 Meter Hurdles for both
                ' genders, in addition to the 100 for girls and the 110 for boys above.
                If cboState.Text = "SC" Then
                    Events.Add("400 Meter Hurdles", "Both")
                Else
                    Events.Add("300 Meter Hurdles", "Both")
                End If
                If cboState.Text = "NY" Then
                    Events.Add("1500 Meter Race Walk", "F")
                End If

                'Jumps
                Events.Add("Long Jump", "Both")
                If cboState.Text <> "OH" Then
                    Events.Add("Triple Jump", "Both")
                End If
                Events.Add("High Jump", "Both")

                'Poles/pits/throws
                Events.Add("Pole Vault", "Both")
                Events.Add("Discus Throw", "Both")
                Events.Add("Shot Put", "Both")
                ' Javelin is added only for AL, NY, PA, NM and WA.
                If cboState.Text = "AL" Or cboState.Text = "NY" Or cboState.Text = "PA" Or cboState.Text = "NM" Or cboState.Text = "WA" Then
                    Events.Add("Javelin Throw", "Both")
                End If

                'Relays
                Events.Add("4x100 Meter Relay", "Both")  'maybe girls is a 200 and not a 400
                ' Example for WA: the 4x200 goes to girls only, and WA is also excluded from the
                ' 4x800 below, so WA boys get only the 4x100 and 4x400 relays.
                If cboState.Text = "TX" Or cboState.Text = "OH" Or cboState.Text = "CO" Or cboState.Text = "NM" Or cboState.Text = "MS" Or cboState.Text = "DE" Or cboState.Text = "NC" Then
                    Events.Add("4x200 Meter Relay", "Both")
                ElseIf cboState.Text = "WA" Then
                    Events.Add("4x200 Meter Relay", "F")
                End If
                Events.Add("4x400 Meter Relay", "Both")

                If cboState.Text <> "TX" And cboState.Text <> "NM" And cboState.Text <> "MS" And cboState.Text <> "WA" Then
                    Events.Add("4x800 Meter Relay", "Both")
                End If

                ' CO adds an 800 sprint medley for girls, and NM adds a 1600 sprint medley for
                ' both genders.
                If cboState.Text = "CO" Then
                    Events.Add("800 Meter Sprint Medley Relay", "F")
                End If
                If cboState.Text = "NM" Then
                    'Called the "Distance Medley Relay" maybe?
                    Events.Add("1600 Meter Sprint Medley Relay", "Both")
                End If

            ElseIf Me.Meet.Sport = "Indoor" Then
                'INDOOR EVENTS


                Select Case cboState.Text
                    ' Indoor dash and hurdle distances follow the same rule: OH uses 60 meters for
                    ' both, every other state 55.
                    Case "OH"
                        Events.Add("60 Meter Dash", "Both")
                    Case Else
                        Events.Add("55 Meter Dash", "Both")
                End Select
                ' Middle distances fall into three groups: OH and DE run 200/400/800, NY runs
                ' 300/600/1000, and all other states run 300/500/1000.
                Select Case cboState.Text
                    Case "OH", "DE"
                        Events.Add("200 Meter Dash", "Both")
                        Events.Add("400 Meter Dash", "Both")
                        Events.Add("800 Meter Run", "Both")
                    Case "NY"
                        Events.Add("300 Meter Dash", "Both")
                        Events.Add("600 Meter Dash", "Both")
                        Events.Add("1000 Meter Run", "Both")
                    Case Else
                        Events.Add("300 Meter Dash", "Both")
                        Events.Add("500 Meter Dash", "Both")
                        Events.Add("1000 Meter Run", "Both")
                End Select

                ' As outdoors, NY splits the distance races by gender and adds a girls' 1500 race
                ' walk.
                If cboState.Text = "NY" Then
                    Events.Add("1500 Meter Run", "F")
                    Events.Add("1600 Meter Run", "M")
                    Events.Add("3000 Meter Run", "F")
                    Events.Add("3200 Meter Run", "M")
                Else
                    Events.Add("1600 Meter Run", "Both")
                    Events.Add("3200 Meter Run", "Both")
                End If
                Select Case cboState.Text
                    Case "OH"
                        Events.Add("60 Meter Hurdles", "Both")
                    Case Else
                        Events.Add("55 Meter Hurdles", "Both")
                End Select

                If cboState.Text = "NY" Then
                    Events.Add("1500 Meter Race Walk", "F")
                End If

                'Jumps
                Events.Add("Long Jump", "Both")
                Events.Add("Triple Jump", "Both")
                Events.Add("High Jump", "Both")

                Events.Add("Pole Vault", "Both")
                Events.Add("Shot Put", "Both")
                ' Weight Throw is added only for OH.
                If cboState.Text = "OH" Then
                    Events.Add("Weight Throw", "Both")
                End If

                'Relays
                Events.Add("4x200 Meter Relay", "Both")
                Events.Add("4x400 Meter Relay", "Both")
                Events.Add("4x800 Meter Relay", "Both")

            Else
                'CROSS COUNTRY EVENTS ...usually just one 5k, but broken down by state
                Select Case cboState.Text
                    ' This branch serves every stored sport other than Outdoor and Indoor, so
                    ' Snowshoe meets get these lists as well as CC. TX and OK pair a boys' 5000
                    ' with a girls' two mile. In MS, JV and Freshmen divisions run 3200 for both
                    ' genders, while Varsity boys run 5000 and girls 4000.
                    Case "LA"
                        Events.Add("Three Mile Run", "Both")
                    Case "TX", "OK"
                        Events.Add("5000 Meter Run", "M")
                        Events.Add("Two Mile Run", "F") 'to accommodate box and one runner for the meet (in TX you have to have a complete team)
                    Case "MS"
                        If IsJV_Frosh Then
                            Events.Add("3200 Meter Run", "Both")
                        Else
                            Events.Add("5000 Meter Run", "M")
                            Events.Add("4000 Meter Run", "F")
                        End If
                    Case "KS", "NE", "SD", "ND"
                        Events.Add("5000 Meter Run", "M")
                        Events.Add("4000 Meter Run", "F")
                    Case Else
                        Events.Add("5000 Meter Run", "Both")
                End Select
            End If

            ' The table is built and passed only when None is unchecked; with None checked, the
            ' division is saved with no events.
            AddEvents(div, Events)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as AddHighSchoolDivision with a middle-school table. Outdoors both
    ''' genders run 100 and 200 hurdles, OH drops the triple jump, and only TX and OH change the
    ''' relays. Indoors OH switches to 60 meter races, 200/400/800 and the weight throw.
    ''' </summary>
    Private Sub AddMiddleSchoolDivision(ByVal Name As String)
        Daddy.ProgressStarted(1000, "Setting up " & Name & "...")
        Dim div As New Division(Name, "Boys", "Girls", "Mixed")
        div = CType(Me.Meet.Division_Save(div), Division)

        If Not tileNone.Checked Then
            Dim Events As New Hashtable
            If Me.Meet.Sport = "Outdoor" Then
                'OUTDOOR EVENTS

                'Running Events
                Events.Add("100 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                Events.Add("1600 Meter Run", "Both")
                Events.Add("3200 Meter Run", "Both")
                Events.Add("100 Meter Hurdles", "Both")
                Events.Add("200 Meter Hurdles", "Both")

                'Jumps
                Events.Add("Long Jump", "Both")
                If cboState.Text <> "OH" Then
                    Events.Add("Triple Jump", "Both")
                End If
                Events.Add("High Jump", "Both")

                'Poles/pits/throws
                Events.Add("Pole Vault", "Both")
                Events.Add("Discus Throw", "Both")
                Events.Add("Shot Put", "Both")

                'Relays
                Events.Add("4x100 Meter Relay", "Both")  'maybe girls is a 200 and not a 400
                ' TX adds the 4x200 and drops the 4x800, while OH adds the 4x200 and keeps the
                ' 4x800.
                If cboState.Text = "TX" Or cboState.Text = "OH" Then
                    Events.Add("4x200 Meter Relay", "Both")
                End If
                Events.Add("4x400 Meter Relay", "Both")
                If cboState.Text <> "TX" Then
                    Events.Add("4x800 Meter Relay", "Both")
                End If

            ElseIf Me.Meet.Sport = "Indoor" Then
                'INDOOR EVENTS


                Select Case cboState.Text
                    Case "OH"
                        Events.Add("60 Meter Dash", "Both")
                    Case Else
                        Events.Add("55 Meter Dash", "Both")
                End Select
                Select Case cboState.Text
                    Case "OH"
                        Events.Add("200 Meter Dash", "Both")
                        Events.Add("400 Meter Dash", "Both")
                        Events.Add("800 Meter Run", "Both")
                    Case Else
                        Events.Add("300 Meter Dash", "Both")
                        Events.Add("500 Meter Dash", "Both")
                        Events.Add("1000 Meter Run", "Both")
                End Select


                Events.Add("1600 Meter Run", "Both")
                Events.Add("3200 Meter Run", "Both")
                Select Case cboState.Text
                    Case "OH"
                        Events.Add("60 Meter Hurdles", "Both")
                    Case Else
                        Events.Add("55 Meter Hurdles", "Both")
                End Select

                'Jumps
                Events.Add("Long Jump", "Both")
                Events.Add("Triple Jump", "Both")
                Events.Add("High Jump", "Both")

                Events.Add("Pole Vault", "Both")
                Events.Add("Shot Put", "Both")
                If cboState.Text = "OH" Then
                    Events.Add("Weight Throw", "Both")
                End If

                'Relays
                Events.Add("4x200 Meter Relay", "Both")
                Events.Add("4x400 Meter Relay", "Both")
                Events.Add("4x800 Meter Relay", "Both")

            Else
                'CROSS COUNTRY EVENTS ...usually just one 5k, but broken down by state
                Select Case cboState.Text
                    ' Cross-country is a single race for both genders: MS 2400, CO 2500, AL 3000,
                    ' any other state 3200. Snowshoe meets land here too.
                    Case "MS"
                        Events.Add("2400 Meter Run", "Both")
                    Case "CO"
                        Events.Add("2500 Meter Run", "Both")
                    Case "AL"
                        Events.Add("3000 Meter Run", "Both")
                    Case Else
                        Events.Add("3200 Meter Run", "Both")
                End Select
            End If

            AddEvents(div, Events)
        End If

    End Sub

    ''' <summary>
    ''' Uses fixed lists with no state variation; any sport other than Outdoor or Indoor gets a
    ''' single 1600 Meter Run for both genders. Meet here is the same form field as Me.Meet.
    ''' </summary>
    Private Sub AddElementaryDivision(ByVal Name As String)
        Daddy.ProgressStarted(1000, "Setting up " & Name & "...")
        Dim div As New Division(Name, "Boys", "Girls", "Mixed")
        div = CType(Meet.Division_Save(div), Division)

        If Not tileNone.Checked Then
            Dim Events As New Hashtable
            If Me.Meet.Sport = "Outdoor" Then
                Events.Add("100 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                Events.Add("1600 Meter Run", "Both")
                Events.Add("Long Jump", "Both")
                Events.Add("High Jump", "Both")
                Events.Add("Shot Put", "Both")
                Events.Add("4x100 Meter Relay", "Both")
                Events.Add("4x200 Meter Relay", "Both")
                Events.Add("4x400 Meter Relay", "Both")
            ElseIf Me.Meet.Sport = "Indoor" Then
                Events.Add("55 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                Events.Add("1600 Meter Run", "Both")
                Events.Add("Long Jump", "Both")
                Events.Add("High Jump", "Both")
                Events.Add("Shot Put", "Both")
                Events.Add("4x100 Meter Relay", "Both")
                Events.Add("4x200 Meter Relay", "Both")
            Else
                Events.Add("1600 Meter Run", "Both")
            End If
            AddEvents(div, Events)
        End If


    End Sub

    ''' <summary>
    ''' The label test uses substrings to choose Men/Women or Boys/Girls; Finish passes only "Open"
    ''' and "Community", and both get Men and Women.
    ''' </summary>
    Private Sub AddGenericDivision(ByVal Name As String)
        Daddy.ProgressStarted(1000, "Setting up " & Name & "...")
        Dim div As Division
        If Name.Contains("Young") Or Name.Contains("Open") Or Name.Contains("Community") Or Name.Contains("Adult") Or Name.Contains("Masters") Then
            div = New Division(Name, "Men", "Women", "Mixed")
        Else
            div = New Division(Name, "Boys", "Girls", "Mixed")
        End If
        div = CType(Me.Meet.Division_Save(div), Division)

        If Not tileNone.Checked Then
            Dim Events As New Hashtable
            If Me.Meet.Sport = "Outdoor" Then
                ' Type "IAAF" or "Elite" selects the longer list, which outdoors adds 1500, 5000,
                ' 10,000, steeplechase, 400 hurdles, hammer, javelin and the two multi-events to
                ' the shorter list.
                If Me.Type = "IAAF" Or Me.Type = "Elite" Then
                    Events.Add("100 Meter Dash", "Both")
                    Events.Add("200 Meter Dash", "Both")
                    Events.Add("400 Meter Dash", "Both")
                    Events.Add("800 Meter Run", "Both")
                    Events.Add("1500 Meter Run", "Both")
                    Events.Add("5000 Meter Run", "Both")
                    Events.Add("10,000 Meter Run", "Both")
                    Events.Add("3,000 Meter Steeplechase", "Both")
                    Events.Add("100 Meter Hurdles", "F")
                    Events.Add("110 Meter Hurdles", "M")
                    Events.Add("400 Meter Hurdles", "Both")
                    Events.Add("Long Jump", "Both")
                    Events.Add("Triple Jump", "Both")
                    Events.Add("High Jump", "Both")
                    Events.Add("Pole Vault", "Both")
                    Events.Add("Shot Put", "Both")
                    Events.Add("Discus Throw", "Both")
                    Events.Add("Hammer Throw", "Both")
                    Events.Add("Javelin Throw", "Both")
                    Events.Add("Heptathlon", "F")
                    Events.Add("Decathlon", "M")
                    Events.Add("4x100 Meter Relay", "Both")
                    Events.Add("4x400 Meter Relay", "Both")
                Else
                    Events.Add("100 Meter Dash", "Both")
                    Events.Add("200 Meter Dash", "Both")
                    Events.Add("400 Meter Dash", "Both")
                    Events.Add("800 Meter Run", "Both")
                    Events.Add("1600 Meter Run", "Both")
                    Events.Add("Long Jump", "Both")
                    Events.Add("High Jump", "Both")
                    Events.Add("Pole Vault", "Both")
                    Events.Add("Shot Put", "Both")
                    Events.Add("4x100 Meter Relay", "Both")
                    Events.Add("4x200 Meter Relay", "Both")
                    Events.Add("4x400 Meter Relay", "Both")
                End If
            ElseIf Me.Meet.Sport = "Indoor" Then
                If Me.Type = "IAAF" Or Me.Type = "Elite" Then
                    Events.Add("60 Meter Dash", "Both")
                    Events.Add("60 Meter Hurdles", "Both")
                    Events.Add("200 Meter Dash", "Both")
                    Events.Add("400 Meter Dash", "Both")
                    Events.Add("800 Meter Run", "Both")
                    Events.Add("1600 Meter Run", "Both")
                    Events.Add("Long Jump", "Both")
                    Events.Add("High Jump", "Both")
                    Events.Add("Shot Put", "Both")
                    Events.Add("4x200 Meter Relay", "Both")
                    Events.Add("4x400 Meter Relay", "Both")
                Else
                    Events.Add("55 Meter Dash", "Both")
                    Events.Add("200 Meter Dash", "Both")
                    Events.Add("400 Meter Dash", "Both")
                    Events.Add("800 Meter Run", "Both")
                    Events.Add("1600 Meter Run", "Both")
                    Events.Add("Long Jump", "Both")
                    Events.Add("High Jump", "Both")
                    Events.Add("Pole Vault", "Both")
                    Events.Add("Shot Put", "Both")
                    Events.Add("4x200 Meter Relay", "Both")
                    Events.Add("4x400 Meter Relay", "Both")
                End If
            Else
                ' Sports other than Outdoor and Indoor get one 5000 Meter Run for both genders.
                Events.Add("5000 Meter Run", "Both")
            End If
            AddEvents(div, Events)
        End If

    End Sub

    ''' <summary>
    ''' The division starts with Boys/Girls labels, then is renamed Men/Women and marked metric
    ''' before saving. AddEvent therefore builds names such as "College Men 100 Meter Dash" and
    ''' marks field events metric.
    ''' </summary>
    Private Sub AddCollegeDivision(ByVal Name As String)
        Daddy.ProgressStarted(1000, "Setting up " & Name & "...")
        Dim div As New Division(Name, "Boys", "Girls", "Mixed")
        div.IsMetric = True
        div.FemaleName = "Women"
        div.MaleName = "Men"
        div = CType(Meet.Division_Save(div), Division)


        If Not tileNone.Checked Then
            Dim Events As New Hashtable
            If Me.Meet.Sport = "Outdoor" Then
                Events.Add("100 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                Events.Add("1500 Meter Run", "Both")
                Events.Add("3000 Meter Run", "Both")
                Events.Add("5000 Meter Run", "Both")
                Events.Add("10000 Meter Run", "Both")
                Events.Add("3000 Meter Steeplechase", "Both")
                Events.Add("100 Meter Hurdles", "F")
                Events.Add("110 Meter Hurdles", "M")
                Events.Add("400 Meter Hurdles", "Both")
                Events.Add("Long Jump", "Both")
                Events.Add("Triple Jump", "Both")
                Events.Add("High Jump", "Both")
                Events.Add("Pole Vault", "Both")
                Events.Add("Shot Put", "Both")
                Events.Add("Discus Throw", "Both")
                Events.Add("Javelin Throw", "Both")
                Events.Add("Hammer Throw", "Both")
                Events.Add("4x100 Meter Relay", "Both")
                Events.Add("4x400 Meter Relay", "Both")
            ElseIf Me.Meet.Sport = "Indoor" Then
                Events.Add("60 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                Events.Add("Mile Run", "Both")
                Events.Add("5000 Meter Run", "Both")
                Events.Add("60 Meter Hurdles", "F")
                Events.Add("400 Meter Hurdles", "Both")
                Events.Add("Long Jump", "Both")
                Events.Add("Triple Jump", "Both")
                Events.Add("High Jump", "Both")
                Events.Add("Pole Vault", "Both")
                Events.Add("Shot Put", "Both")
                Events.Add("Weight Throw", "Both")
                Events.Add("4x400 Meter Relay", "Both")
                Events.Add("Distance Medley Meter Relay", "Both")
                Events.Add("Indoor Pentathlon", "Both")
            Else
                ' Cross-country gives women 5000 and men 8000; neither entry is "Both", so the
                ' Mixed tile adds no race here.
                Events.Add("5000 Meter Run", "F")
                Events.Add("8000 Meter Run", "M")
            End If
            AddEvents(div, Events)
        End If

    End Sub

    ''' <summary>
    ''' Names containing "Young" get Men and Women labels. Age bands are set only for USATF and AAU;
    ''' other types such as Youth or Age Group save the division without AgeMin or AgeMax.
    ''' </summary>
    Private Sub AddYouthAgeGroupEvents(ByVal Name As String)
        Daddy.ProgressStarted(1000, "Setting up " & Name & "...")
        Dim div As Division
        If Name.Contains("Young") Then
            div = New Division(Name, "Men", "Women", "Mixed")
        Else
            div = New Division(Name, "Boys", "Girls", "Mixed")
        End If

        If Type = "USATF" Then
            ' The checks run in order and use Contains, so a "Sub-" name has to be tested before
            ' its base name; "Sub-Bantam" reaches the 7 to 8 band only because it is tested ahead
            ' of "Bantam".
            If Name.Contains("Primary") Then
                div.AgeMin = 5
                div.AgeMax = 6
            ElseIf Name.Contains("Sub-Bantam") Then
                div.AgeMin = 7
                div.AgeMax = 8
            ElseIf Name.Contains("Bantam") Then
                div.AgeMin = 9
                div.AgeMax = 10
            ElseIf Name.Contains("Midget") Then
                div.AgeMin = 11
                div.AgeMax = 12
            ElseIf Name.Contains("Youth") Then
                div.AgeMin = 13
                div.AgeMax = 14
            ElseIf Name.Contains("Intermediate") Then
                div.AgeMin = 15
                div.AgeMax = 16
            ElseIf Name.Contains("Young") Then
                div.AgeMin = 17
                div.AgeMax = 18
            End If
        ElseIf Type = "AAU" Then
            ' AAU bands are narrower: Sub-Bantam through Youth each cover one year, from 9 up to
            ' 14, while Primary is 7 to 8, Intermediate 15 to 16 and Young 17 to 18.
            If Name.Contains("Pee-Wee") Or Name.Contains("PeeWee") Then
                div.AgeMin = 5
                div.AgeMax = 6
            ElseIf Name.Contains("Primary") Then
                div.AgeMin = 7
                div.AgeMax = 8
            ElseIf Name.Contains("Sub-Bantam") Then
                div.AgeMin = 9
                div.AgeMax = 9
            ElseIf Name.Contains("Bantam") Then
                div.AgeMin = 10
                div.AgeMax = 10
            ElseIf Name.Contains("Sub-Midget") Then
                div.AgeMin = 11
                div.AgeMax = 11
            ElseIf Name.Contains("Midget") Then
                div.AgeMin = 12
                div.AgeMax = 12
            ElseIf Name.Contains("Sub-Youth") Then
                div.AgeMin = 13
                div.AgeMax = 13
            ElseIf Name.Contains("Youth") Then
                div.AgeMin = 14
                div.AgeMax = 14
            ElseIf Name.Contains("Intermediate") Then
                div.AgeMin = 15
                div.AgeMax = 16
            ElseIf Name.Contains("Young") Then
                div.AgeMin = 17
                div.AgeMax = 18
            End If
        End If
        div = CType(Meet.Division_Save(div), Division)


        If Not tileNone.Checked Then
            Dim Events As New Hashtable
            ' Event choice also uses substrings, so Sub-Bantam follows the Bantam rules,
            ' Sub-Midget the Midget rules and Sub-Youth the Youth rules. Example outdoors: Primary
            ' gets 100 to 1500, the 1500 race walk, long jump, high jump, 4x100 and 4x400.
            ' Intermediate gets the 3000 run and race walk, 100/110 and 400 hurdles, triple jump,
            ' all four throws, pole vault and the 4x800.
            If Me.Meet.Sport = "Outdoor" Then
                Events.Add("100 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                Events.Add("1500 Meter Run", "Both")
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") Then
                    Events.Add("3000 Meter Run", "Both")
                End If
                If Name.Contains("Bantam") Or Name.Contains("Primary") Or Name.Contains("Midget") Then
                    Events.Add("1500 Meter Race Walk", "Both")
                Else
                    Events.Add("3000 Meter Race Walk", "Both")
                End If
                ' Midget names get 80 Meter Hurdles for both genders and Youth names 100 Meter
                ' Hurdles for both. Other names, such as Intermediate and Young, get 100 for
                ' girls, 110 for boys and 400 for both.
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") Then
                    If Name.Contains("Midget") Then
                        Events.Add("80 Meter Hurdles", "Both")
                    ElseIf Name.Contains("Youth") Then
                        Events.Add("100 Meter Hurdles", "Both")
                    ElseIf Name.Contains("Youth") Then
                        Events.Add("100 Meter Hurdles", "F")
                        Events.Add("110 Meter Hurdles", "M")
                        Events.Add("200 Meter Hurdles", "Both")
                    Else
                        Events.Add("100 Meter Hurdles", "F")
                        Events.Add("110 Meter Hurdles", "M")
                        Events.Add("400 Meter Hurdles", "Both")
                    End If
                End If
                Events.Add("Long Jump", "Both")
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") And Not Name.Contains("Midget") Then
                    Events.Add("Triple Jump", "Both")
                End If
                Events.Add("High Jump", "Both")
                If Not Name.Contains("Primary") Then
                    Events.Add("Shot Put", "Both")
                End If
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") Then
                    Events.Add("Discus Throw", "Both")
                End If
                If Not Name.Contains("Primary") Then
                    Events.Add("Javelin Throw", "Both")
                End If
                ' Hammer goes only to names containing none of Bantam, Primary, Midget or Youth,
                ' which among the tiles means Intermediate and Young.
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") And Not Name.Contains("Midget") And Not Name.Contains("Youth") Then
                    Events.Add("Hammer Throw", "Both")
                End If
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") And Not Name.Contains("Midget") Then
                    Events.Add("Pole Vault", "Both")
                End If
                Events.Add("4x100 Meter Relay", "Both")
                Events.Add("4x400 Meter Relay", "Both")
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") Then
                    Events.Add("4x800 Meter Relay", "Both")
                End If
            ElseIf Me.Meet.Sport = "Indoor" Then
                ' Indoors uses the same name tests, but every division gets shot put, and the 60
                ' Meter Hurdles are added for girls only.
                Events.Add("600 Meter Dash", "Both")
                Events.Add("200 Meter Dash", "Both")
                Events.Add("400 Meter Dash", "Both")
                Events.Add("800 Meter Run", "Both")
                Events.Add("1500 Meter Run", "Both")
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") Then
                    Events.Add("3000 Meter Run", "Both")
                End If
                If Name.Contains("Bantam") Or Name.Contains("Primary") Or Name.Contains("Midget") Then
                    Events.Add("1500 Meter Race Walk", "Both")
                Else
                    Events.Add("3000 Meter Race Walk", "Both")
                End If
                Events.Add("60 Meter Hurdles", "F")
                Events.Add("Long Jump", "Both")
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") And Not Name.Contains("Midget") Then
                    Events.Add("Triple Jump", "Both")
                End If
                Events.Add("High Jump", "Both")
                Events.Add("Shot Put", "Both")
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") And Not Name.Contains("Midget") Then
                    Events.Add("Pole Vault", "Both")
                End If
                Events.Add("4x100 Meter Relay", "Both")
                Events.Add("4x400 Meter Relay", "Both")
                If Not Name.Contains("Bantam") And Not Name.Contains("Primary") Then
                    Events.Add("4x800 Meter Relay", "Both")
                End If

            Else
                ' Sports other than Outdoor and Indoor get one 1600 Meter Run for both genders.
                Events.Add("1600 Meter Run", "Both")
            End If
            AddEvents(div, Events)
        End If

    End Sub

    ''' <summary>
    ''' Progress is sized to the event count plus four and advances once per key. Hashtable
    ''' enumeration does not follow the order of Add, so events are saved in hash order rather than
    ''' as listed. "Both" expands to one event for each checked gender tile (M, F, then C for
    ''' Mixed). An "M" or "F" entry is saved only when its tile is checked, so a boys-only entry
    ''' with only Female checked adds nothing.
    ''' </summary>
    Private Sub AddEvents(ByVal Div As Division, ByVal Events As Hashtable)
        Daddy.ProgressStarted(Events.Count + 4, "Adding Events...")
        Dim i As Integer = 1
        For Each EventName As String In Events.Keys
            Daddy.ProgressUpdated(i, "Adding event " & i & " of " & Events.Count)
            ' A value other than these three adds nothing, but i still advances.
            Select Case CType(Events.Item(EventName), String)
                Case "Both"
                    If tileMale.Checked Then AddEvent(Div, "M", EventName)
                    If tileFemale.Checked Then AddEvent(Div, "F", EventName)
                    If tileMixed.Checked Then AddEvent(Div, "C", EventName)
                Case "M"
                    If tileMale.Checked Then AddEvent(Div, CType(Events.Item(EventName), String), EventName)
                Case "F"
                    If tileFemale.Checked Then AddEvent(Div, CType(Events.Item(EventName), String), EventName)
            End Select

            i += 1
        Next

    End Sub

    ''' <summary>
    ''' "F" and "M" take the division's female and male labels; anything else, including the "C"
    ''' passed for Mixed, takes MixedName. Example: division "Varsity" with gender "M" and event
    ''' "100 Meter Dash" gives "Varsity Boys 100 Meter Dash".
    ''' </summary>
    Private Sub AddEvent(ByVal Div As Division, ByVal Gender As String, ByVal EventName As String)
        Dim GenderName As String = ""
        If Gender = "F" Then
            GenderName = Div.FemaleName
        ElseIf Gender = "M" Then
            GenderName = Div.MaleName
        Else
            GenderName = Div.MixedName
        End If

        Dim ev As New MeetEvent(Div.Id, Div.Name & " " & GenderName & " " & EventName)
        ' Only field events in a metric division are marked metric; IsField is read from the new
        ' event before it is saved.
        If ev.IsField And Div.IsMetric Then
            ev.IsMetric = True
        End If
        Me.Meet.Event_Save(ev)
    End Sub

    ''' <summary>
    ''' Keeps the end on or after the start and the span within seven days. Example: moving start to
    ''' day 5 while end is day 3 pulls end to day 5; with start day 1 and end day 10, the nine-day
    ''' span resets end to day 1. Changing dtpEnd here raises its own ValueChanged handler, which
    ''' applies the same two rules.
    ''' </summary>
    Private Sub dtpStart_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpStart.ValueChanged
        '1. start cannot be after end
        If dtpEnd.Value < dtpStart.Value Then dtpEnd.Value = dtpStart.Value

        '2. Meets longer than 7 days probably got entered wrong.. bump the date back
        If DateDiff(DateInterval.Day, dtpStart.Value, dtpEnd.Value) > 7 Then
            dtpEnd.Value = dtpStart.Value
        End If
    End Sub

    ''' <summary>
    ''' Moving end before start drags start back to it. A span over seven days resets end to start,
    ''' so an end picked too far ahead snaps back to the start day.
    ''' </summary>
    Private Sub dtpEnd_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpEnd.ValueChanged
        '1. start cannot be after end
        If dtpStart.Value > dtpEnd.Value Then dtpStart.Value = dtpEnd.Value

        '2. Meets longer than 7 days probably got entered wrong.. bump the date back
        If DateDiff(DateInterval.Day, dtpStart.Value, dtpEnd.Value) > 7 Then
            dtpEnd.Value = dtpStart.Value
        End If
    End Sub

    ''' <summary>
    ''' None clears all three gender tiles, so the divisions are created empty. The handler does not
    ''' read isChecked, so unchecking None also clears them.
    ''' </summary>
    Private Sub tileNone_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileNone.CheckChanged
        tileMale.Checked = False
        tileFemale.Checked = False
        tileMixed.Checked = False
    End Sub

    ''' <summary>
    ''' Male and Female can be combined, but either one clears None and Mixed; like the other tile
    ''' handlers, it acts on unchecking as well.
    ''' </summary>
    Private Sub tileMale_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileMale.CheckChanged
        tileNone.Checked = False
        tileMixed.Checked = False
    End Sub

    Private Sub tileFemale_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileFemale.CheckChanged
        tileNone.Checked = False
        tileMixed.Checked = False
    End Sub

    ''' <summary>
    ''' Mixed stands alone and clears None, Male and Female, so AddEvents then saves only the
    ''' mixed-label events from "Both" entries.
    ''' </summary>
    Private Sub tileMixed_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileMixed.CheckChanged
        tileNone.Checked = False
        tileMale.Checked = False
        tileFemale.Checked = False
    End Sub


    ''' <summary>
    ''' Within this form, the Finish tile is the only caller of Finish.
    ''' </summary>
    Private Sub tileFinish_ClickTile(ByVal Tile As LiveTileItem) Handles tileFinish.ClickTile
        Finish()
    End Sub


    ''' <summary>
    ''' Going back hands the current Sport to Daddy; nothing has been saved unless Finish already
    ''' ran.
    ''' </summary>
    Private Sub btnBack_Click(ByVal btn As liveBackButton) Handles btnBack.Click
        Daddy.LoadMeetType(Me.Sport)
    End Sub

    ''' <summary>
    ''' The timer runs once: it stops itself before searching, so each pause after typing triggers
    ''' at most one search.
    ''' </summary>
    Private Sub VenueApiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VenueApiTimer.Tick

        VenueApiTimer.Stop()
        If cboVenue.Text.Trim.Length >= 3 Then DoVenueSearch()

    End Sub

    ''' <summary>
    ''' Queries venues/autocomplete with the typed venue and the location fields, then rebinds the
    ''' combo to the results. Rebinding can replace the combo's text, so the typed text and caret
    ''' are saved first and restored afterwards. Any failure, such as no network, is ignored and the
    ''' list stays as it was.
    ''' </summary>
    Private Sub DoVenueSearch()

        'Try to do a search for matching venue
        Dim currText As String = cboVenue.Text
        Dim selStart As Integer = cboVenue.SelectionStart

        Try
            Dim api As New TelnoTorJsonClient
            api.Params.Add("name", cboVenue.Text.Trim)
            api.Params.Add("city", txtCity.Text.Trim)
            api.Params.Add("state", cboState.Text.Trim)
            api.Params.Add("country", cboCountry.Text.Trim)
            api.Params.Add("fields", "ID,Name,City,State,Country,DisplayName")

            Dim data = api.GetJson("venues/autocomplete")

            ' Both checks must pass; an empty reply leaves the previous list and text untouched.
            If data.Data.Count > 0 Then
                If data.ToDataTable.Columns.Count > 0 Then
                    ' Clears the old binding before the new table is bound.
                    cboVenue.DataSource = Nothing
                    cboVenue.DataSource = data.ToDataTable
                    cboVenue.DisplayMember = "Name"
                    cboVenue.ValueMember = "ID"
                    cboVenue.Text = currText
                    cboVenue.SelectionStart = selStart
                    ' Selects from the caret to the end. Example: "Centr" with the caret at 5
                    ' selects nothing, while a caret at 2 would select the last 3 characters.
                    cboVenue.SelectionLength = cboVenue.Text.Length - selStart
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only key codes that convert to a letter or digit restart the 500 ms timer, so the search
    ''' runs half a second after the last such key.
    ''' </summary>
    Private Sub cboVenue_KeyUp(sender As Object, e As KeyEventArgs) Handles cboVenue.KeyUp
        If Char.IsLetterOrDigit(Convert.ToChar(e.KeyCode)) Then
            VenueApiTimer.Stop()
            VenueApiTimer.Interval = 500
            VenueApiTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Copies City, State and Country from the chosen venue's row, indexing the bound table
    ''' directly because its rows are in the combo's item order. Setting cboState here changes which
    ''' state rules the Add* helpers apply. A missing or null column stops the copy at that field,
    ''' leaving the fields before it already set.
    ''' </summary>
    Private Sub cboVenue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVenue.SelectedIndexChanged
        If cboVenue.SelectedIndex >= 0 Then
            Dim data As DataTable = CType(cboVenue.DataSource, DataTable)
            Try
                txtCity.Text = data.Rows(cboVenue.SelectedIndex)!City
                cboState.Text = data.Rows(cboVenue.SelectedIndex)!State
                cboCountry.Text = data.Rows(cboVenue.SelectedIndex)!Country
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Panel13_Paint(sender As Object, e As PaintEventArgs) Handles Panel13.Paint

    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
End Namespace
