Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono's settings provider saves a user setting that was never set as empty (UpdateAdresse lost its address):
        ' each is set to its value before a save.
        Private Sub MySettings_SettingsSaving(sender As Object, e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each einstellung As Global.System.Configuration.SettingsProperty In Me.Properties
                If einstellung.Attributes.Contains(GetType(Global.System.Configuration.UserScopedSettingAttribute)) Then Me(einstellung.Name) = Me(einstellung.Name)
            Next
        End Sub

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=TELTANOR;User ID=sa;Password=sa")>
        Public ReadOnly Property TELTANOR_ConnectionString() As String
            Get
                Return CType(Me("TELTANOR_ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property LokalerServerAktiviert() As Boolean
            Get
                Return CType(Me("LokalerServerAktiviert"), Boolean)
            End Get
            Set(value As Boolean)
                Me("LokalerServerAktiviert") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property TELTANOR_Client() As String
            Get
                Return CType(Me("TELTANOR_Client"), String)
            End Get
            Set(value As String)
                Me("TELTANOR_Client") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property mitWordPlugIns() As Boolean
            Get
                Return CType(Me("mitWordPlugIns"), Boolean)
            End Get
            Set(value As Boolean)
                Me("mitWordPlugIns") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://updates.example/anmeldung_update.aspx")>
        Public Property UpdateAdresse() As String
            Get
                Return CType(Me("UpdateAdresse"), String)
            End Get
            Set(value As String)
                Me("UpdateAdresse") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.TELTANOR.My.MySettings
            Get
                Return Global.TELTANOR.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

''' <summary>The program's settings under their second name: the same store as My.Settings.</summary>
Friend NotInheritable Class Settings
    Public Shared ReadOnly Property [Default]() As Global.TELTANOR.My.MySettings
        Get
            Return Global.TELTANOR.My.MySettings.Default
        End Get
    End Property
End Class
