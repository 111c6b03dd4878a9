' Declares the controls and per-instance state of a Windows Forms event editing form as a partial
' class. The constructor calls InitializeComponent first, because every WithEvents control field
' holds Nothing until it is assigned. Dispose releases the designer component container before
' passing control to the base form. The EventSaved event lets other objects subscribe to be
' notified.
Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvent
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call, where disposing is True. The
        ' Nothing check covers a form whose designer container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whatever the value of disposing, so the Form's own cleanup is never
        ' skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses can bind to their events, and
    ''' assigning a new control moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupTitle4 As GroupTitle
    Friend WithEvents lblHytek As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblDistance As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents pnlMixed As System.Windows.Forms.Panel
    Friend WithEvents chkSplitGendersNo As LiveTileCheckbox
    Friend WithEvents chkSplitGendersYes As LiveTileCheckbox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pnlSpacer As System.Windows.Forms.Panel
    Friend WithEvents LiveTileItem4 As LiveTileItem
    Friend WithEvents btnLapSplits As LiveTileItem
    Friend WithEvents LiveTileItem3 As LiveTileItem
    Friend WithEvents pnlSubeventsList As System.Windows.Forms.Panel
    Friend WithEvents gridSubEvents As Grid
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents btnCreateSubEvents As LiveTileItem
    Friend WithEvents LiveTileItem2 As LiveTileItem
    Friend WithEvents LiveTileItem5 As LiveTileItem
    Friend WithEvents btnRefreshSubEvents As LiveTileItem
    Friend WithEvents btnDetachSubEvent As LiveTileItem
    Friend WithEvents btnEditSubEvent As LiveTileItem
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label

    Public Meet As Meet
    Public Daddy As frmMain

    Dim CurrentEvent As MeetEvent

    Dim blnIdChanged As Boolean = False
    Dim PreviousGender As String = ""
    Dim PreviousDivision As String = ""


    Private AddAnother As Boolean = False


    Public Event EventSaved As EventSavedEventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
