Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono saves a setting that still holds its default as empty: each value is set again first.
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Silent() As Boolean
            Get
                Return CType(Me("Silent"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Silent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10007")> _
        Public Property Zip() As String
            Get
                Return CType(Me("Zip"), String)
            End Get
            Set(ByVal value As String)
                Me("Zip") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Weather() As Boolean
            Get
                Return CType(Me("Weather"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Weather") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Polarity() As Boolean
            Get
                Return CType(Me("Polarity"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Polarity") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.TrayApp.My.MySettings
            Get
                Return Global.TrayApp.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
