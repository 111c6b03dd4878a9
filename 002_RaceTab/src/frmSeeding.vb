' Declares a Windows Forms form's designer controls, the disposal of its component container, and
' its instance state: the meet and event it works on, an entries table, settings, the current
' round, a dirty flag and auto pilot timers. The constructor builds the controls through
' InitializeComponent, and other code can subscribe to the Seeded event.
Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSeeding
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, when disposing is True, and only if
        ' the container was created, because managed objects must not be touched from a finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form and its child controls are released
        ' whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses; each field
    ''' stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents btnAddHeat As RaceTab.LiveTileItem
    Friend WithEvents btnSeed As RaceTab.LiveTileItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents btnCheckAll As RaceTab.LiveTileItem
    Friend WithEvents btnUncheckAll As RaceTab.LiveTileItem
    Friend WithEvents tileAutoPilot As RaceTab.LiveTileItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlLaneAssignment As System.Windows.Forms.Panel
    Friend WithEvents pnlNumberLanes As System.Windows.Forms.Panel
    Friend WithEvents pnlPrelimAdvancement As System.Windows.Forms.Panel
    Friend WithEvents pnlHeatOrder As System.Windows.Forms.Panel
    Friend WithEvents pnlHeatFill As System.Windows.Forms.Panel
    Friend WithEvents pnlHeatAssignment As System.Windows.Forms.Panel
    Friend WithEvents pnlFilters As System.Windows.Forms.Panel
    Friend WithEvents pnlBreakPoint As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numBreakPointFastHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlAlleys As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboLane As System.Windows.Forms.ComboBox
    Friend WithEvents chkBreakpoint As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton

#Region " Public Properties and Events "
    Public Meet As Meet
    Public Event Seeded As SeededEventHandler

    Private IsLoaded As Boolean = False

#End Region

#Region " Private Properties "
    Private isDirty As Boolean = False
    Public ThisEvent As MeetEvent = Nothing
    Private EntriesTable As DataTable

    Private Settings As New RaceTabSettings
    Private ThisRound As Round = Nothing

    'Auto Pilot controls
    Private AutoPilotOn As Boolean = False
    Private AutoPilotInterupt As Boolean = False
    Private AutoPilotTimer As Timer
    Private AutoPilotCountdownTimer As Timer
    Private AutoPilotDelay As Integer = 5

#End Region

    ''' <summary>
    ''' Field initializers such as Settings have already run at this point, so InitializeComponent
    ''' can use them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
