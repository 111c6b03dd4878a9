' Designer-side half of the delimited-import form: it releases the form's component container when
' disposed and declares the form's controls as fields, including find and replace boxes, a
' start-row spinner and custom tile controls.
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
        ' The Try/Finally makes sure base Form cleanup still runs if disposing the container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' during finalization, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This always runs, so the base Form gets its own disposal in every case.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets these controls' events be bound with Handles clauses; assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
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
End Class

End Namespace
