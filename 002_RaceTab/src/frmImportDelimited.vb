Imports System.Runtime.InteropServices

Imports RaceTab.DelimitedFile
Imports RaceTab.DelimitedFile.Rule

Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportDelimited
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The components field stays Nothing unless a component needing
            ' the container was added, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so base disposal, which releases the window handle, still runs if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtReplace As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents chkRegex As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlSelectedColumn As System.Windows.Forms.Panel
    Friend WithEvents numStartRow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents chkSelectionOnly As System.Windows.Forms.CheckBox
    Friend WithEvents btnReplace As RaceTab.LiveTileItem
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
    Friend WithEvents chkChips As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblHeat As System.Windows.Forms.Label
    Friend WithEvents lblRound As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Public fields with no initializer, so both are Nothing until whoever creates the form sets
    ''' them.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Class-level Dim is Private; the field holds Nothing until assigned.
    ''' </summary>
    Dim Settings As RaceTabSettings

    ''' <summary>
    ''' This Boolean and the String ManuallyAlteredCols below are separate fields with
    ''' near-identical names; make sure an edit touches the intended one.
    ''' </summary>
    Dim ManuallyAlteredColumns As Boolean

    Dim FixedWidthHasChanged As Boolean
    ''' <summary>
    ''' Starts False, as do the other Boolean fields here, since none has an initializer.
    ''' </summary>
    Dim IsLoaded As Boolean

    ''' <summary>
    ''' Declared WithEvents so that any handler with a Handles clause on this field is detached from
    ''' the old object and attached to the new one whenever the field is reassigned. The field
    ''' shares its name with its type, so check which one a bare use refers to before renaming
    ''' either.
    ''' </summary>
    Private WithEvents DelimitedFile As DelimitedFile


    ''' <summary>
    ''' Nothing until assigned, so compare or read it allowing for Nothing.
    ''' </summary>
    Dim LastPresetCols As String
    ''' <summary>
    ''' Nothing until assigned, so compare or read it allowing for Nothing.
    ''' </summary>
    Dim ManuallyAlteredCols As String

    ''' <summary>
    ''' The list is not created here, so it is Nothing until assigned; code that adds to it must
    ''' create it first.
    ''' </summary>
    Dim Columns As List(Of String)

    'If set, will import the file(s)
    Public PreloadFiles() As String

    'If set, will import the block of text
    Public PreloadText As String
    ''' <summary>
    ''' Nothing unless the caller sets it.
    ''' </summary>
    Public Preset_Format As String
    ''' <summary>
    ''' Nothing unless the caller supplies a dictionary; lookups must allow for both Nothing and a
    ''' missing key.
    ''' </summary>
    Public DefaultValue As Dictionary(Of String, String)


    ''' <summary>
    ''' An Integer field starts at 0, so leaving it unset means a minimum of zero columns.
    ''' </summary>
    Public MinimumColumns As Integer
End Class

End Namespace
