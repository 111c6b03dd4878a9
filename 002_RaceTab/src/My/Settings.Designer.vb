Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's own settings. Version is fixed for the build; BaseFolder and the label sizes
    ''' (in inches) are user settings kept between runs.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3.0")> _
        Public ReadOnly Property Version() As String
            Get
                Return CType(Me("Version"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property BaseFolder() As String
            Get
                Return CType(Me("BaseFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("BaseFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2.625")> _
        Public Property LabelWidth() As Decimal
            Get
                Return CType(Me("LabelWidth"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property LabelHeight() As Decimal
            Get
                Return CType(Me("LabelHeight"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.125")> _
        Public Property LabelSpacingX() As Decimal
            Get
                Return CType(Me("LabelSpacingX"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelSpacingX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LabelSpacingY() As Decimal
            Get
                Return CType(Me("LabelSpacingY"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelSpacingY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1875")> _
        Public Property LabelMarginLeft() As Decimal
            Get
                Return CType(Me("LabelMarginLeft"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelMarginLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")> _
        Public Property LabelMarginTop() As Decimal
            Get
                Return CType(Me("LabelMarginTop"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelMarginTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.05")> _
        Public Property LabelPadding() As Decimal
            Get
                Return CType(Me("LabelPadding"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelPadding") = value
            End Set
        End Property

        ''' <summary>Address of the account service JSON API; App.config points it at the stand-in on this machine.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://api.telnotor.com/")> _
        Public ReadOnly Property TelnoTorApiUrl() As String
            Get
                Return CType(Me("TelnoTorApiUrl"), String)
            End Get
        End Property

        ''' <summary>Address of the account service web API; App.config points it at the stand-in on this machine.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.telnotor.com/api/v1/")> _
        Public ReadOnly Property TelnoTorWebUrl() As String
            Get
                Return CType(Me("TelnoTorWebUrl"), String)
            End Get
        End Property

        ''' <summary>Address of the collegiate results service JSON API; App.config points it at the stand-in on this machine.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.tfrrs.org/api")> _
        Public ReadOnly Property TfrrsApiUrl() As String
            Get
                Return CType(Me("TfrrsApiUrl"), String)
            End Get
        End Property

        ''' <summary>Address of the collegiate results service REST API; App.config points it at the stand-in on this machine.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.tfrrs.org/trackrest")> _
        Public ReadOnly Property DaRestUrl() As String
            Get
                Return CType(Me("DaRestUrl"), String)
            End Get
        End Property

        ''' <summary>Mail server that reports are e-mailed through; App.config points it at the SMTP stand-in on this machine.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("smtp.sendgrid.net")> _
        Public ReadOnly Property SmtpHost() As String
            Get
                Return CType(Me("SmtpHost"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("587")> _
        Public ReadOnly Property SmtpPort() As Integer
            Get
                Return CType(Me("SmtpPort"), Integer)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
