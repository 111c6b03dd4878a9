' Loads pasted text and dropped files into a DelimitedFile, parses them into a table shown in the
' grid, and fills blank cells with caller-supplied defaults. Load binds the grid to the
' DelimitedFile table and feeds it the preloaded text and files, and Shown then runs the first
' parse and restores saved options. ParseContents copies the form's option controls onto the
' DelimitedFile before calling ParseLinesToTable. IsLoaded gates TableChanged so the grid is only
' refreshed once loading and option copying are finished. SetDefaultValues finds each default's
' column by its position in the shared Columns list.
#If Not CLOUD Then
Namespace RaceTab
Partial Public Class frmImportDelimited
    Inherits System.Windows.Forms.Form


    Public Meet As Meet
    Public Daddy As frmMain

    Private Settings As New RaceTabSettings

    Private ManuallyAlteredColumns As Boolean = False
    Private FixedWidthHasChanged As Boolean = False
    ''' <summary>
    ''' Cleared while options are copied in ParseContents and set at the end of Load, so
    ''' TableChanged only refreshes the grid outside those windows.
    ''' </summary>
    Private IsLoaded As Boolean = False

#Region "Properties"
    ''' <summary>
    ''' Declared WithEvents so the form can handle its events; it starts with no text, and Load
    ''' binds its Table to the grid.
    ''' </summary>
    Private WithEvents DelimitedFile As DelimitedFile = New DelimitedFile("")

    Private LastPresetCols As String = ""
    Private ManuallyAlteredCols As String = ""

#Region "Delimiters"
    ''' <summary>
    ''' Built from the checked boxes in a fixed order: pipe, semicolon, comma, each character of the
    ''' Other text, space, tab. With pipe and comma checked the result is {"|", ","}. If nothing is
    ''' added, including Other being checked with an empty box, tab is used alone.
    ''' </summary>
    Private ReadOnly Property Delimiters() As Char()
        Get
            Dim ds As String = ""

            If chkPipe.Checked Then ds &= "|"
            If chkSemicolon.Checked Then ds &= ";"
            If chkComma.Checked Then ds &= ","
            If chkOther.Checked Then ds &= txtOther.Text
            If chkSpace.Checked Then ds &= " "
            If chkTab.Checked Then ds &= vbTab
            If ds.Length = 0 Then ds = vbTab

            Dim d(ds.Length - 1) As Char
            For i As Integer = 0 To ds.Length - 1
                d(i) = ds.Substring(i, 1)
            Next
            Return d
        End Get
    End Property
    ''' <summary>
    ''' Recomputes Delimiters on each access and takes its first entry, so pipe wins over comma when
    ''' both are checked.
    ''' </summary>
    Private ReadOnly Property Delimiter() As Char
        Get
            If Delimiters.Length > 0 Then
                Return Delimiters(0)
            Else
                Return vbTab
            End If
        End Get
    End Property

#End Region

    Private Columns As New List(Of String)
#End Region

#Region "Preloading"
    Public PreloadFiles() As String
    Public PreloadText As String = ""
    Public Preset_Format As String = ""
    ''' <summary>
    ''' Keys are column names looked up in Columns by SetDefaultValues, and values are written into
    ''' blank cells.
    ''' </summary>
    Public DefaultValue As New Dictionary(Of String, String)
    ''' <summary>
    ''' Passed to DelimitedFile.MinimumColumns on every parse.
    ''' </summary>
    Public MinimumColumns As Integer = 0

#End Region

#Region "Form"

    Public Sub New(ByRef m As Meet)
        Me.Meet = m
        InitializeComponent()
    End Sub

    Private Sub frmImportDelimited_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Bind pre-built dataset
        Grid.DataSource = DelimitedFile.Table

        ' Load (Copy/Paste)
        DelimitedFile.AddText(PreloadText)

        ' Examine Dragged/Dropped files, send Excel off for processing
        If Not PreloadFiles Is Nothing Then
            For Each f As String In PreloadFiles
                ' The extension is lowercased so ".XLS" also goes to Excel import, with the flag
                ' telling xlsx from xls; any other extension is read as text.
                Select Case My.Computer.FileSystem.GetFileInfo(f).Extension.ToLower
                    Case ".xls"
                        ImportExcelFile(f, False)
                    Case ".xlsx"
                        ImportExcelFile(f, True)
                    Case Else
                        DelimitedFile.AddFile(f)
                End Select
            Next
        End If

        ' Finally, now that the form is fully initialized
        IsLoaded = True

        ' Daddy must be assigned before the form loads, because Load and Shown both dereference
        ' it.
        Daddy.TrackAnalytics("Feature", "Import: Delimited File", 0)
    End Sub

    Private Sub frmImportDelimited_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Seleted participant type
        If chkRosters.CheckedItem Is Nothing Then chkRosters.Checked = True

        ' Redraw having loaded all the files
        ParseContents("")

        '--- Settings-based defaults
        chkCreateEvents.Checked = IIf(Settings.GetSetting("Delimited Auto-Create Events", 1) = 1, True, False)
        ' Settings are stored as 1 or 0; all of these default to on except wildcard matching.
        chkAgeGroups.Checked = IIf(Settings.GetSetting("Delimited Add to Groups", 1) = 1, True, False)
        chkDS2T.Checked = IIf(Settings.GetSetting("Delimited Double-Space is Tab", 1) = 1, True, False)
        chkOverlay.Checked = IIf(Settings.GetSetting("Delimited Overlay if Exists", 1) = 1, True, False)
        chkStripQuotes.Checked = IIf(Settings.GetSetting("Delimited Strip Quotes", 1) = 1, True, False)
        chkWildcard.Checked = IIf(Settings.GetSetting("Delimited Wildcard Matching", 0) = 1, True, False)

        ' Populate events
        cboEvent.DataSource = Meet.Event_GetAll("", MeetEvent.EventGenre.Run, 0)
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"

        ' Preselect the round/hear fields based on user's current position
        If Not Daddy.CurrentEvent Is Nothing Then cboEvent.SelectedValue = Daddy.CurrentEvent.Id

        ' Round and heat are only copied when positive, otherwise the control keeps its existing
        ' value.
        If Daddy.CurrentRound > 0 Then
            numRound.Value = Daddy.CurrentRound
        End If
        If Daddy.CurrentHeat > 0 Then
            numHeat.Value = Daddy.CurrentHeat
        End If

        ' If this is a non-track meet, don't bother with Round/Heat
        If Not Meet.IsTrack Then
            Me.lblRound.Visible = False
            Me.lblHeat.Visible = False
            numHeat.Visible = False
            numRound.Visible = False
        End If

        ' Apply preset_format
        If Preset_Format.Length > 0 Then cboPreset.Text = Preset_Format

        ' Complete overwrite of Participant Columns from presets
        ResetColumnDropdown()
    End Sub
#End Region

#Region "Grid/Parse"

    ''' <summary>
    ''' PresetCols is a comma-separated column list; an empty string lets the header-row check below
    ''' choose the columns.
    ''' </summary>
    Private Sub ParseContents(Optional ByVal PresetCols As String = "")
        ' Don't update anything until we're ready
        IsLoaded = False

        DelimitedFile.Delimiters = Delimiters
        If rdoFixedWidth.Checked Then
            DelimitedFile.Method = DelimitedFile.TextMethod.FixedWidth
        ElseIf rdoHybrid.Checked Then
            DelimitedFile.Method = DelimitedFile.TextMethod.Hybrid
        Else
            DelimitedFile.Method = DelimitedFile.TextMethod.Delimited
        End If
        DelimitedFile.FixedWidthCols = txtFixedWidth.Text
        DelimitedFile.DoubleSpaceToTab = chkDS2T.Checked
        DelimitedFile.StripQuotes = chkStripQuotes.Checked
        DelimitedFile.MinimumColumns = MinimumColumns
        Me.LastPresetCols = PresetCols

        ' Re-enable updates
        IsLoaded = True

        ' Action!
        DelimitedFile.ParseLinesToTable()
        ' After defaults are set, when no preset was given and the first line contains "Name" plus
        ' "Team", "City" or "Gender", that line is reapplied as the column list split on the
        ' primary delimiter, e.g. "Name,Team,Age" with comma chosen.
        ResetDefaultColumns(PresetCols, ",")
        SetDefaultValues()

        '--- If we had lead columns that look like they should be Column names, make them so by message
        If Not DelimitedFile.Lines Is Nothing AndAlso PresetCols.Length = 0 AndAlso
            (DelimitedFile.Lines(0).Contains("Name") And
            (DelimitedFile.Lines(0).Contains("Team") Or _
            DelimitedFile.Lines(0).Contains("City") Or _
            DelimitedFile.Lines(0).Contains("Gender"))) Then

            ' I wonder...
            ResetDefaultColumns(DelimitedFile.Lines(0), Delimiter)
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the grid, reapplies columns with no preset and refills defaults, then shows the
    ''' column and row counts.
    ''' </summary>
    Private Sub TableChanged()
        If IsLoaded Then
            Grid.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            Grid.DataSource = DelimitedFile.Table

            ResetDefaultColumns("", ",")
            SetDefaultValues()

            lblCols.Text = Grid.Columns.Count
            lblLines.Text = Grid.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Assumes the Columns index matches the grid cell index. Keys missing from Columns are
    ''' skipped. For example, with Team at index 2 and a default of "Unattached", every row whose
    ''' cell 2 is blank gets "Unattached", while cells that already have text are kept.
    ''' </summary>
    Private Sub SetDefaultValues()
        For Each gr As DataGridViewRow In Grid.Rows
            For Each s As String In DefaultValue.Keys
                Dim i As Integer = Columns.IndexOf(s)
                If i >= 0 AndAlso Util.IfNull(gr.Cells(i).Value, "").ToString.Trim = "" Then
                    gr.Cells(i).Value = DefaultValue(s)
                End If
            Next
        Next
    End Sub

#End Region

End Class
End Namespace
#End If
