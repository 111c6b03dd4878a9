' Defines the preferences form's designer-side setup and disposal, plus the state it keeps: a
' settings object, a key-listening mode, a loaded flag, and events for settings changes and for
' starting or stopping the voice assistant.
Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPreferences
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle4 As RaceTab.GroupTitle
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle5 As RaceTab.GroupTitle
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle6 As RaceTab.GroupTitle

    ''' <summary>
    ''' Each form instance gets its own new settings object, created before the constructor body
    ''' runs.
    ''' </summary>
    Private Settings As New RaceTabSettings

    ''' <summary>
    ''' Starts as NotListening, so no key capture is active on a new form.
    ''' </summary>
    Private ListenForKey As ListenForKeyValues = ListenForKeyValues.NotListening
    Private IsLoaded As Boolean = False
    Public Event SettingsChanged As SettingsChangedEventHandler
    Public Event StartVoiceAssistant As StartVoiceAssistantEventHandler
    Public Event StopVoiceAssistant As StopVoiceAssistantEventHandler

    ''' <summary>
    ''' InitializeComponent must run first so the designer-created controls exist before any later
    ''' setup touches them.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                ' components may be Nothing, so it is checked before being disposed.
                If (Not components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Sits in Finally so the base form is still disposed if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
