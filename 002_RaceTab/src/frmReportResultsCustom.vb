' Holds the designer-declared controls and shared state of a Windows form for building a custom
' results report. Grouped panels and labels lay out the report options: event, combined, heat,
' CSV, column heading, width and format settings, numeric conversion, wind and pace inputs,
' split-point and session selectors, and save tiles. Public fields carry in the report, meet and
' main form, and a public event lets subscribers learn when a custom report is created.
Imports System.Web.Script.Serialization

Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReportResultsCustom
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because every control field is declared WithEvents, methods with Handles clauses attach to
    ''' it, and assigning a new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents pnlEvent As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents pnlCombined As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents pnlAp As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents pnlColHead As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents pnlColWidth As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents pnlColFormat As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents pnlHeat As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlCsv As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LiveBackButton1 As liveBackButton
    Friend WithEvents pnlColumns As System.Windows.Forms.Panel
    Friend WithEvents pnlApCsv As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As LiveTileItem
    Friend WithEvents btnSaveCustom As LiveTileItem
    ''' <summary>
    ''' NumericUpDown values are Decimal and stay clamped between the control's Minimum and Maximum,
    ''' so code reading numConversion, numWind or numPace gets no out-of-range value.
    ''' </summary>
    Friend WithEvents numConversion As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblConvert As System.Windows.Forms.Label
    Friend WithEvents numWind As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numPace As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkCurrentRoundOnly As LiveTileCheckbox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents chkConditions As LiveTileCheckbox
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 while nothing is chosen, so code reading this selector or
    ''' the show-splits and session selectors must allow for an empty selection.
    ''' </summary>
    Friend WithEvents cboSplitPoint As System.Windows.Forms.ComboBox
    Friend WithEvents lblSplitPoint As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents chkSplitPoint As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cboShowSplits As System.Windows.Forms.ComboBox
    Friend WithEvents chkSession As CheckBox
    Friend WithEvents cboSession As ComboBox

    ''' <summary>
    ''' These public fields are Nothing until something assigns them, and nothing here checks them,
    ''' so code using Report, Meet or Daddy relies on them being set first.
    ''' </summary>
    Public Report As Results
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' RaiseEvent on this event does nothing when no handler is subscribed, so raising it with no
    ''' listener is harmless.
    ''' </summary>
    Public Event CustomReportCreated As CustomReportCreatedEventHandler
    ''' <summary>
    ''' A Boolean field starts as False and keeps that value until code in the class assigns it.
    ''' </summary>
    Private isLoaded As Boolean

End Class
End Namespace
