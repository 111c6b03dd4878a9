Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPublish
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPublish))
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lnkAthleteLabels = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.lnkStatsReport = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lnkFieldScoreSheet = New System.Windows.Forms.LinkLabel
        Me.lnkRandomPrizeWinners = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.lnkChipsUnreturned = New System.Windows.Forms.LinkLabel
        Me.lnkChipsTeam = New System.Windows.Forms.LinkLabel
        Me.lnkChipsAlpha = New System.Windows.Forms.LinkLabel
        Me.lnkAtheltesTeamPages = New System.Windows.Forms.LinkLabel
        Me.lnkAthletesTeam = New System.Windows.Forms.LinkLabel
        Me.lnkAthletesBib = New System.Windows.Forms.LinkLabel
        Me.lnkAthletesAlpha = New System.Windows.Forms.LinkLabel
        Me.lnkScoreTrack = New System.Windows.Forms.LinkLabel
        Me.lnkScoreField = New System.Windows.Forms.LinkLabel
        Me.lnkHeatSheetNoTimes = New System.Windows.Forms.LinkLabel
        Me.lnkHeatSheetTimes = New System.Windows.Forms.LinkLabel
        Me.Label7 = New System.Windows.Forms.Label
        Me.lnkPerfsByTeam = New System.Windows.Forms.LinkLabel
        Me.lnkPerfsByHeat = New System.Windows.Forms.LinkLabel
        Me.lnkPerfHeatsTogether = New System.Windows.Forms.LinkLabel
        Me.lnkEventsByNumber = New System.Windows.Forms.LinkLabel
        Me.lnkEventsSchedule = New System.Windows.Forms.LinkLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.lnkResultsAwards = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.linkTeamScoresLeague = New System.Windows.Forms.LinkLabel
        Me.linkTeamScoresAthletes = New System.Windows.Forms.LinkLabel
        Me.linkTeamScoresAP = New System.Windows.Forms.LinkLabel
        Me.Label10 = New System.Windows.Forms.Label
        Me.lnkTeamScoresCols = New System.Windows.Forms.LinkLabel
        Me.lnkResultsAP = New System.Windows.Forms.LinkLabel
        Me.lnkResultsColumns = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupTitle2 = New GroupTitle
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.pnlLiveBlog = New System.Windows.Forms.Panel
        Me.lnkBrowseCustom = New System.Windows.Forms.LinkLabel
        Me.pnlCustom = New System.Windows.Forms.Panel
        Me.CustomReportsTitle = New GroupTitle
        Me.CustomDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDeleteCustomReport = New System.Windows.Forms.ToolStripMenuItem
        Me.lnkTeamReportByEvent = New System.Windows.Forms.LinkLabel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlLiveBlog.SuspendLayout()
        Me.CustomDelete.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lnkTeamReportByEvent)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.lnkAthleteLabels)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lnkStatsReport)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.lnkFieldScoreSheet)
        Me.Panel3.Controls.Add(Me.lnkRandomPrizeWinners)
        Me.Panel3.Controls.Add(Me.LinkLabel1)
        Me.Panel3.Controls.Add(Me.lnkChipsUnreturned)
        Me.Panel3.Controls.Add(Me.lnkChipsTeam)
        Me.Panel3.Controls.Add(Me.lnkChipsAlpha)
        Me.Panel3.Controls.Add(Me.lnkAtheltesTeamPages)
        Me.Panel3.Controls.Add(Me.lnkAthletesTeam)
        Me.Panel3.Controls.Add(Me.lnkAthletesBib)
        Me.Panel3.Controls.Add(Me.lnkAthletesAlpha)
        Me.Panel3.Controls.Add(Me.lnkScoreTrack)
        Me.Panel3.Controls.Add(Me.lnkScoreField)
        Me.Panel3.Controls.Add(Me.lnkHeatSheetNoTimes)
        Me.Panel3.Controls.Add(Me.lnkHeatSheetTimes)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.lnkPerfsByTeam)
        Me.Panel3.Controls.Add(Me.lnkPerfsByHeat)
        Me.Panel3.Controls.Add(Me.lnkPerfHeatsTogether)
        Me.Panel3.Controls.Add(Me.lnkEventsByNumber)
        Me.Panel3.Controls.Add(Me.lnkEventsSchedule)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.lnkResultsAwards)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.linkTeamScoresLeague)
        Me.Panel3.Controls.Add(Me.linkTeamScoresAthletes)
        Me.Panel3.Controls.Add(Me.linkTeamScoresAP)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.lnkTeamScoresCols)
        Me.Panel3.Controls.Add(Me.lnkResultsAP)
        Me.Panel3.Controls.Add(Me.lnkResultsColumns)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(5, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(632, 546)
        Me.Panel3.TabIndex = 21
        '
        'lnkAthleteLabels
        '
        Me.lnkAthleteLabels.AutoSize = True
        Me.lnkAthleteLabels.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAthleteLabels.Location = New System.Drawing.Point(430, 31)
        Me.lnkAthleteLabels.Name = "lnkAthleteLabels"
        Me.lnkAthleteLabels.Size = New System.Drawing.Size(63, 19)
        Me.lnkAthleteLabels.TabIndex = 79
        Me.lnkAthleteLabels.TabStop = True
        Me.lnkAthleteLabels.Text = "Athletes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(415, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 19)
        Me.Label4.TabIndex = 78
        Me.Label4.Text = "Labels/Barcodes"
        '
        'lnkStatsReport
        '
        Me.lnkStatsReport.AutoSize = True
        Me.lnkStatsReport.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkStatsReport.Location = New System.Drawing.Point(235, 340)
        Me.lnkStatsReport.Name = "lnkStatsReport"
        Me.lnkStatsReport.Size = New System.Drawing.Size(88, 19)
        Me.lnkStatsReport.TabIndex = 77
        Me.lnkStatsReport.TabStop = True
        Me.lnkStatsReport.Text = "Stats Report"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(223, 315)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 19)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Meet Statistics"
        '
        'lnkFieldScoreSheet
        '
        Me.lnkFieldScoreSheet.AutoSize = True
        Me.lnkFieldScoreSheet.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkFieldScoreSheet.Location = New System.Drawing.Point(239, 271)
        Me.lnkFieldScoreSheet.Name = "lnkFieldScoreSheet"
        Me.lnkFieldScoreSheet.Size = New System.Drawing.Size(127, 19)
        Me.lnkFieldScoreSheet.TabIndex = 75
        Me.lnkFieldScoreSheet.TabStop = True
        Me.lnkFieldScoreSheet.Text = "Blank Field Events"
        '
        'lnkRandomPrizeWinners
        '
        Me.lnkRandomPrizeWinners.AutoSize = True
        Me.lnkRandomPrizeWinners.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRandomPrizeWinners.Location = New System.Drawing.Point(427, 260)
        Me.lnkRandomPrizeWinners.Name = "lnkRandomPrizeWinners"
        Me.lnkRandomPrizeWinners.Size = New System.Drawing.Size(155, 19)
        Me.lnkRandomPrizeWinners.TabIndex = 74
        Me.lnkRandomPrizeWinners.TabStop = True
        Me.lnkRandomPrizeWinners.Text = "Random Prize Winners"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(427, 321)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(182, 19)
        Me.LinkLabel1.TabIndex = 73
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Sign-In Sheet, Alphabetical"
        '
        'lnkChipsUnreturned
        '
        Me.lnkChipsUnreturned.AutoSize = True
        Me.lnkChipsUnreturned.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkChipsUnreturned.Location = New System.Drawing.Point(427, 233)
        Me.lnkChipsUnreturned.Name = "lnkChipsUnreturned"
        Me.lnkChipsUnreturned.Size = New System.Drawing.Size(159, 19)
        Me.lnkChipsUnreturned.TabIndex = 72
        Me.lnkChipsUnreturned.TabStop = True
        Me.lnkChipsUnreturned.Text = "Chip List, Not Returned"
        '
        'lnkChipsTeam
        '
        Me.lnkChipsTeam.AutoSize = True
        Me.lnkChipsTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkChipsTeam.Location = New System.Drawing.Point(427, 209)
        Me.lnkChipsTeam.Name = "lnkChipsTeam"
        Me.lnkChipsTeam.Size = New System.Drawing.Size(128, 19)
        Me.lnkChipsTeam.TabIndex = 71
        Me.lnkChipsTeam.TabStop = True
        Me.lnkChipsTeam.Text = "Chip List, By Team"
        '
        'lnkChipsAlpha
        '
        Me.lnkChipsAlpha.AutoSize = True
        Me.lnkChipsAlpha.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkChipsAlpha.Location = New System.Drawing.Point(427, 186)
        Me.lnkChipsAlpha.Name = "lnkChipsAlpha"
        Me.lnkChipsAlpha.Size = New System.Drawing.Size(154, 19)
        Me.lnkChipsAlpha.TabIndex = 70
        Me.lnkChipsAlpha.TabStop = True
        Me.lnkChipsAlpha.Text = "Chip List, Alphabetical"
        '
        'lnkAtheltesTeamPages
        '
        Me.lnkAtheltesTeamPages.AutoSize = True
        Me.lnkAtheltesTeamPages.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAtheltesTeamPages.Location = New System.Drawing.Point(427, 164)
        Me.lnkAtheltesTeamPages.Name = "lnkAtheltesTeamPages"
        Me.lnkAtheltesTeamPages.Size = New System.Drawing.Size(136, 19)
        Me.lnkAtheltesTeamPages.TabIndex = 69
        Me.lnkAtheltesTeamPages.TabStop = True
        Me.lnkAtheltesTeamPages.Text = "One Page Per Team"
        '
        'lnkAthletesTeam
        '
        Me.lnkAthletesTeam.AutoSize = True
        Me.lnkAthletesTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAthletesTeam.Location = New System.Drawing.Point(427, 141)
        Me.lnkAthletesTeam.Name = "lnkAthletesTeam"
        Me.lnkAthletesTeam.Size = New System.Drawing.Size(156, 19)
        Me.lnkAthletesTeam.TabIndex = 68
        Me.lnkAthletesTeam.TabStop = True
        Me.lnkAthletesTeam.Text = "Sign-In Sheet, By Team"
        '
        'lnkAthletesBib
        '
        Me.lnkAthletesBib.AutoSize = True
        Me.lnkAthletesBib.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAthletesBib.Location = New System.Drawing.Point(427, 119)
        Me.lnkAthletesBib.Name = "lnkAthletesBib"
        Me.lnkAthletesBib.Size = New System.Drawing.Size(164, 19)
        Me.lnkAthletesBib.TabIndex = 67
        Me.lnkAthletesBib.TabStop = True
        Me.lnkAthletesBib.Text = "Sign-In Sheet, By Bib No"
        '
        'lnkAthletesAlpha
        '
        Me.lnkAthletesAlpha.AutoSize = True
        Me.lnkAthletesAlpha.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAthletesAlpha.Location = New System.Drawing.Point(427, 98)
        Me.lnkAthletesAlpha.Name = "lnkAthletesAlpha"
        Me.lnkAthletesAlpha.Size = New System.Drawing.Size(182, 19)
        Me.lnkAthletesAlpha.TabIndex = 66
        Me.lnkAthletesAlpha.TabStop = True
        Me.lnkAthletesAlpha.Text = "Sign-In Sheet, Alphabetical"
        '
        'lnkScoreTrack
        '
        Me.lnkScoreTrack.AutoSize = True
        Me.lnkScoreTrack.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkScoreTrack.Location = New System.Drawing.Point(239, 243)
        Me.lnkScoreTrack.Name = "lnkScoreTrack"
        Me.lnkScoreTrack.Size = New System.Drawing.Size(90, 19)
        Me.lnkScoreTrack.TabIndex = 65
        Me.lnkScoreTrack.TabStop = True
        Me.lnkScoreTrack.Text = "Track Events"
        '
        'lnkScoreField
        '
        Me.lnkScoreField.AutoSize = True
        Me.lnkScoreField.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkScoreField.Location = New System.Drawing.Point(239, 218)
        Me.lnkScoreField.Name = "lnkScoreField"
        Me.lnkScoreField.Size = New System.Drawing.Size(87, 19)
        Me.lnkScoreField.TabIndex = 64
        Me.lnkScoreField.TabStop = True
        Me.lnkScoreField.Text = "Field Events"
        '
        'lnkHeatSheetNoTimes
        '
        Me.lnkHeatSheetNoTimes.AutoSize = True
        Me.lnkHeatSheetNoTimes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkHeatSheetNoTimes.Location = New System.Drawing.Point(239, 156)
        Me.lnkHeatSheetNoTimes.Name = "lnkHeatSheetNoTimes"
        Me.lnkHeatSheetNoTimes.Size = New System.Drawing.Size(105, 19)
        Me.lnkHeatSheetNoTimes.TabIndex = 63
        Me.lnkHeatSheetNoTimes.TabStop = True
        Me.lnkHeatSheetNoTimes.Text = "No Seed Times"
        '
        'lnkHeatSheetTimes
        '
        Me.lnkHeatSheetTimes.AutoSize = True
        Me.lnkHeatSheetTimes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkHeatSheetTimes.Location = New System.Drawing.Point(238, 133)
        Me.lnkHeatSheetTimes.Name = "lnkHeatSheetTimes"
        Me.lnkHeatSheetTimes.Size = New System.Drawing.Size(118, 19)
        Me.lnkHeatSheetTimes.TabIndex = 62
        Me.lnkHeatSheetTimes.TabStop = True
        Me.lnkHeatSheetTimes.Text = "With Seed Times"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(223, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 19)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Heat Sheets"
        '
        'lnkPerfsByTeam
        '
        Me.lnkPerfsByTeam.AutoSize = True
        Me.lnkPerfsByTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPerfsByTeam.Location = New System.Drawing.Point(238, 75)
        Me.lnkPerfsByTeam.Name = "lnkPerfsByTeam"
        Me.lnkPerfsByTeam.Size = New System.Drawing.Size(124, 19)
        Me.lnkPerfsByTeam.TabIndex = 60
        Me.lnkPerfsByTeam.TabStop = True
        Me.lnkPerfsByTeam.Text = "Separate by Team"
        '
        'lnkPerfsByHeat
        '
        Me.lnkPerfsByHeat.AutoSize = True
        Me.lnkPerfsByHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPerfsByHeat.Location = New System.Drawing.Point(238, 52)
        Me.lnkPerfsByHeat.Name = "lnkPerfsByHeat"
        Me.lnkPerfsByHeat.Size = New System.Drawing.Size(136, 19)
        Me.lnkPerfsByHeat.TabIndex = 59
        Me.lnkPerfsByHeat.TabStop = True
        Me.lnkPerfsByHeat.Text = "Separate Each Heat"
        '
        'lnkPerfHeatsTogether
        '
        Me.lnkPerfHeatsTogether.AutoSize = True
        Me.lnkPerfHeatsTogether.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPerfHeatsTogether.Location = New System.Drawing.Point(238, 31)
        Me.lnkPerfHeatsTogether.Name = "lnkPerfHeatsTogether"
        Me.lnkPerfHeatsTogether.Size = New System.Drawing.Size(129, 19)
        Me.lnkPerfHeatsTogether.TabIndex = 58
        Me.lnkPerfHeatsTogether.TabStop = True
        Me.lnkPerfHeatsTogether.Text = "All Heats Together"
        '
        'lnkEventsByNumber
        '
        Me.lnkEventsByNumber.AutoSize = True
        Me.lnkEventsByNumber.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEventsByNumber.Location = New System.Drawing.Point(424, 413)
        Me.lnkEventsByNumber.Name = "lnkEventsByNumber"
        Me.lnkEventsByNumber.Size = New System.Drawing.Size(146, 19)
        Me.lnkEventsByNumber.TabIndex = 57
        Me.lnkEventsByNumber.TabStop = True
        Me.lnkEventsByNumber.Text = "List by Event Number"
        '
        'lnkEventsSchedule
        '
        Me.lnkEventsSchedule.AutoSize = True
        Me.lnkEventsSchedule.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEventsSchedule.Location = New System.Drawing.Point(424, 387)
        Me.lnkEventsSchedule.Name = "lnkEventsSchedule"
        Me.lnkEventsSchedule.Size = New System.Drawing.Size(131, 19)
        Me.lnkEventsSchedule.TabIndex = 56
        Me.lnkEventsSchedule.TabStop = True
        Me.lnkEventsSchedule.Text = "Schedule of Events"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(415, 363)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 19)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Event List"
        '
        'lnkResultsAwards
        '
        Me.lnkResultsAwards.AutoSize = True
        Me.lnkResultsAwards.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkResultsAwards.Location = New System.Drawing.Point(26, 282)
        Me.lnkResultsAwards.Name = "lnkResultsAwards"
        Me.lnkResultsAwards.Size = New System.Drawing.Size(97, 19)
        Me.lnkResultsAwards.TabIndex = 54
        Me.lnkResultsAwards.TabStop = True
        Me.lnkResultsAwards.Text = "Awards Sheet"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 258)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 19)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Partial Results"
        '
        'linkTeamScoresLeague
        '
        Me.linkTeamScoresLeague.AutoSize = True
        Me.linkTeamScoresLeague.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkTeamScoresLeague.Location = New System.Drawing.Point(26, 208)
        Me.linkTeamScoresLeague.Name = "linkTeamScoresLeague"
        Me.linkTeamScoresLeague.Size = New System.Drawing.Size(135, 19)
        Me.linkTeamScoresLeague.TabIndex = 52
        Me.linkTeamScoresLeague.TabStop = True
        Me.linkTeamScoresLeague.Text = "Columns by League"
        '
        'linkTeamScoresAthletes
        '
        Me.linkTeamScoresAthletes.AutoSize = True
        Me.linkTeamScoresAthletes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkTeamScoresAthletes.Location = New System.Drawing.Point(26, 181)
        Me.linkTeamScoresAthletes.Name = "linkTeamScoresAthletes"
        Me.linkTeamScoresAthletes.Size = New System.Drawing.Size(155, 19)
        Me.linkTeamScoresAthletes.TabIndex = 51
        Me.linkTeamScoresAthletes.TabStop = True
        Me.linkTeamScoresAthletes.Text = "Columns with Athletes"
        '
        'linkTeamScoresAP
        '
        Me.linkTeamScoresAP.AutoSize = True
        Me.linkTeamScoresAP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkTeamScoresAP.Location = New System.Drawing.Point(26, 157)
        Me.linkTeamScoresAP.Name = "linkTeamScoresAP"
        Me.linkTeamScoresAP.Size = New System.Drawing.Size(61, 19)
        Me.linkTeamScoresAP.TabIndex = 50
        Me.linkTeamScoresAP.TabStop = True
        Me.linkTeamScoresAP.Text = "AP Style"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 19)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "Team Scores"
        '
        'lnkTeamScoresCols
        '
        Me.lnkTeamScoresCols.AutoSize = True
        Me.lnkTeamScoresCols.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTeamScoresCols.Location = New System.Drawing.Point(26, 132)
        Me.lnkTeamScoresCols.Name = "lnkTeamScoresCols"
        Me.lnkTeamScoresCols.Size = New System.Drawing.Size(65, 19)
        Me.lnkTeamScoresCols.TabIndex = 48
        Me.lnkTeamScoresCols.TabStop = True
        Me.lnkTeamScoresCols.Text = "Columns"
        '
        'lnkResultsAP
        '
        Me.lnkResultsAP.AutoSize = True
        Me.lnkResultsAP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkResultsAP.Location = New System.Drawing.Point(17, 55)
        Me.lnkResultsAP.Name = "lnkResultsAP"
        Me.lnkResultsAP.Size = New System.Drawing.Size(189, 19)
        Me.lnkResultsAP.TabIndex = 47
        Me.lnkResultsAP.TabStop = True
        Me.lnkResultsAP.Text = "Complete Results (AP Style)"
        '
        'lnkResultsColumns
        '
        Me.lnkResultsColumns.AutoSize = True
        Me.lnkResultsColumns.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkResultsColumns.Location = New System.Drawing.Point(17, 31)
        Me.lnkResultsColumns.Name = "lnkResultsColumns"
        Me.lnkResultsColumns.Size = New System.Drawing.Size(193, 19)
        Me.lnkResultsColumns.TabIndex = 46
        Me.lnkResultsColumns.TabStop = True
        Me.lnkResultsColumns.Text = "Complete Results (Columns)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(223, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 19)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Score Sheets"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(415, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 19)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Team List"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(415, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 19)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Athlete List"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(223, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Performance List"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Complete Results"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.GroupTitle2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(642, 588)
        Me.Panel5.TabIndex = 32
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Canned Reports"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(5, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(632, 32)
        Me.GroupTitle2.TabIndex = 28
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 591)
        Me.Splitter1.TabIndex = 33
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(3, 588)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(642, 3)
        Me.Splitter2.TabIndex = 34
        Me.Splitter2.TabStop = False
        '
        'pnlLiveBlog
        '
        Me.pnlLiveBlog.Controls.Add(Me.lnkBrowseCustom)
        Me.pnlLiveBlog.Controls.Add(Me.pnlCustom)
        Me.pnlLiveBlog.Controls.Add(Me.CustomReportsTitle)
        Me.pnlLiveBlog.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlLiveBlog.Location = New System.Drawing.Point(645, 0)
        Me.pnlLiveBlog.Name = "pnlLiveBlog"
        Me.pnlLiveBlog.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlLiveBlog.Size = New System.Drawing.Size(351, 591)
        Me.pnlLiveBlog.TabIndex = 31
        '
        'lnkBrowseCustom
        '
        Me.lnkBrowseCustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkBrowseCustom.AutoSize = True
        Me.lnkBrowseCustom.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkBrowseCustom.Location = New System.Drawing.Point(256, 11)
        Me.lnkBrowseCustom.Name = "lnkBrowseCustom"
        Me.lnkBrowseCustom.Size = New System.Drawing.Size(90, 15)
        Me.lnkBrowseCustom.TabIndex = 28
        Me.lnkBrowseCustom.TabStop = True
        Me.lnkBrowseCustom.Text = "Browse Folder.."
        '
        'pnlCustom
        '
        Me.pnlCustom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCustom.AutoScroll = True
        Me.pnlCustom.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCustom.Location = New System.Drawing.Point(5, 45)
        Me.pnlCustom.Name = "pnlCustom"
        Me.pnlCustom.Size = New System.Drawing.Size(341, 541)
        Me.pnlCustom.TabIndex = 26
        '
        'CustomReportsTitle
        '
        Me.CustomReportsTitle.BackColor = System.Drawing.Color.Transparent
        Me.CustomReportsTitle.Caption = "Custom Reports"
        Me.CustomReportsTitle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CustomReportsTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomReportsTitle.Location = New System.Drawing.Point(5, 5)
        Me.CustomReportsTitle.Name = "CustomReportsTitle"
        Me.CustomReportsTitle.Size = New System.Drawing.Size(341, 32)
        Me.CustomReportsTitle.TabIndex = 27
        '
        'CustomDelete
        '
        Me.CustomDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeleteCustomReport})
        Me.CustomDelete.Name = "CustomDelete"
        Me.CustomDelete.Size = New System.Drawing.Size(108, 26)
        '
        'mnuDeleteCustomReport
        '
        Me.mnuDeleteCustomReport.Name = "mnuDeleteCustomReport"
        Me.mnuDeleteCustomReport.Size = New System.Drawing.Size(107, 22)
        Me.mnuDeleteCustomReport.Text = "Delete"
        '
        'lnkTeamReportByEvent
        '
        Me.lnkTeamReportByEvent.AutoSize = True
        Me.lnkTeamReportByEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTeamReportByEvent.Location = New System.Drawing.Point(26, 354)
        Me.lnkTeamReportByEvent.Name = "lnkTeamReportByEvent"
        Me.lnkTeamReportByEvent.Size = New System.Drawing.Size(65, 19)
        Me.lnkTeamReportByEvent.TabIndex = 81
        Me.lnkTeamReportByEvent.TabStop = True
        Me.lnkTeamReportByEvent.Text = "By Event"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 330)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 19)
        Me.Label9.TabIndex = 80
        Me.Label9.Text = "Team Reports"
        '
        'frmPublish
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 591)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.pnlLiveBlog)
        Me.Controls.Add(Me.Splitter1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPublish"
        Me.Text = "Publish"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.pnlLiveBlog.ResumeLayout(False)
        Me.pnlLiveBlog.PerformLayout()
        Me.CustomDelete.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlLiveBlog As System.Windows.Forms.Panel
    Friend WithEvents lnkResultsColumns As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkResultsAwards As System.Windows.Forms.LinkLabel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents linkTeamScoresLeague As System.Windows.Forms.LinkLabel
    Friend WithEvents linkTeamScoresAthletes As System.Windows.Forms.LinkLabel
    Friend WithEvents linkTeamScoresAP As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lnkTeamScoresCols As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkResultsAP As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEventsByNumber As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEventsSchedule As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lnkPerfsByTeam As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkPerfsByHeat As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkPerfHeatsTogether As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkScoreTrack As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkScoreField As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkHeatSheetNoTimes As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkHeatSheetTimes As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lnkChipsTeam As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkChipsAlpha As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAtheltesTeamPages As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAthletesTeam As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAthletesBib As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAthletesAlpha As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkChipsUnreturned As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkRandomPrizeWinners As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkFieldScoreSheet As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlCustom As System.Windows.Forms.Panel
    Friend WithEvents CustomReportsTitle As GroupTitle
    Friend WithEvents GroupTitle2 As GroupTitle
    Friend WithEvents lnkStatsReport As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CustomDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDeleteCustomReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lnkBrowseCustom As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAthleteLabels As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lnkTeamReportByEvent As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
End Namespace
