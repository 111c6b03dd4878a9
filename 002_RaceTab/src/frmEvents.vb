Imports System.Text.RegularExpressions

Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEvents
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers such as the auto-complete collections and the regex run before this body,
    ''' but every control field stays Nothing until InitializeComponent returns.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The component container is only disposed on an explicit Dispose call, never from the
            ' finalizer, because other managed objects may already be gone at that point.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnBibs As LiveTileItem
    Friend WithEvents btnRefresh As LiveTileItem
    Friend WithEvents btnEditTimes As LiveTileItem
    Friend WithEvents btnRefreshResults As LiveTileItem
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents pnlDeclaration As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDeclaration As System.Windows.Forms.ComboBox
    Friend WithEvents mnuDeleteEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDeleteEntry As LiveTileItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEntryRawData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEditHeatData As LiveTileItem
    Friend WithEvents ddEventFilter As DropDown
    Friend WithEvents pnlResults As System.Windows.Forms.Panel
    Friend WithEvents pnlResultsButtons As System.Windows.Forms.Panel
    Friend WithEvents btnSeries As SquareButton
    Friend WithEvents btnLegs As SquareButton
    Friend WithEvents btnAddHeat As SquareButton
    Friend WithEvents btnSeed As SquareButton
    Friend WithEvents btnClear As SquareButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents btnScore As ToggleButton
    Friend WithEvents pnlResultsStatus As System.Windows.Forms.Panel
    Friend WithEvents roundStatus As ResultsStatusSelector
    Friend WithEvents btnResults As SquareButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lnkScoreAll As LiveTileItem
    Friend WithEvents btnUpload As SquareButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mnuHipNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPhotos As System.Windows.Forms.ToolStripMenuItem

#Region " Properties "
    Public Meet As Meet

    ''' <summary>
    ''' Because this field is WithEvents, assigning it hooks up any Handles Daddy.* methods to the
    ''' new form and unhooks them from the old one; setting it to Nothing detaches them.
    ''' </summary>
    Public WithEvents Daddy As frmMain

    Private IsLoaded As Boolean = False
    Private LastGender As String = ""

    ''' <summary>
    ''' These tables start as Nothing, while their string collections are created up front, so
    ''' readers of the tables must allow for Nothing.
    ''' </summary>
    Private AutoCompleteAthleteTable As DataTable
    Private AutoCompleteAthleteSource As New AutoCompleteStringCollection
    Private AutoCompleteTeamTable As DataTable
    Private AutoCompleteTeamSource As New AutoCompleteStringCollection
    ''' <summary>
    ''' Matches only a whole string of one or more ASCII letters, so "Smith" passes but "O'Neil",
    ''' "Ann Lee", "Zoë", "3" and the empty string all fail.
    ''' </summary>
    Private IsAlpha As New Regex("^[A-Za-z]+$")

#End Region

#Region " Events "

    ''' <summary>
    ''' Raised when a new event is selected in the combo or dropdown box.  Passes the context meet,
    ''' clubhouse URL, and a reference to the new selected event.
    ''' </summary>
    ''' <remarks></remarks>
    Public Event SelectedEventChanged As SelectedEventChangedEventHandler

    ''' <summary>
    ''' Raised when a value changes in the Event window.  Args are reference to the
    ''' reference to the modified Event and reference to the modifiying object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Event EventChanged As EventChangedEventHandler

#End Region

    ''' <summary>
    ''' This starts as Nothing, so any use of it has to handle the case where no heat data has been
    ''' set.
    ''' </summary>
    Private CurrentHeatData As HeatData = Nothing

    ''' <summary>
    ''' This starts True, so code that checks it treats updates as paused from construction until
    ''' something sets it False.
    ''' </summary>
    Private _PauseUpdates As Boolean = True

End Class
End Namespace
