Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The keys with dashes can't be property names, so each is added under its own name as a copy
        ''' of an existing property, of type Boolean and default "False".
        ''' </summary>
        Public Sub New()
            For Each key As String In New String() {"is-redownloading-database", "update-in-progress", "update-progress-report-completed"}
                Dim p As New Global.System.Configuration.SettingsProperty(Properties("Load_On_Startup"))
                p.Name = key
                p.PropertyType = GetType(Boolean)
                p.DefaultValue = "False"
                Properties.Add(p)
            Next
        End Sub

        ''' <summary>
        ''' Mono saves a property that still holds its default as an empty value, so every property
        ''' is set to its own value before saving, to keep it.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Load_On_Startup() As Boolean
            Get
                Return CType(Me("Load_On_Startup"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Load_On_Startup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property MinimizeToTray() As Boolean
            Get
                Return CType(Me("MinimizeToTray"), Boolean)
            End Get
            Set(value As Boolean)
                Me("MinimizeToTray") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ShowNewDrawNotification() As Boolean
            Get
                Return CType(Me("ShowNewDrawNotification"), Boolean)
            End Get
            Set(value As Boolean)
                Me("ShowNewDrawNotification") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Auto_Grab_Updates() As Boolean
            Get
                Return CType(Me("Auto_Grab_Updates"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Auto_Grab_Updates") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ShowNotifications() As Boolean
            Get
                Return CType(Me("ShowNotifications"), Boolean)
            End Get
            Set(value As Boolean)
                Me("ShowNotifications") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SoundEffects() As Boolean
            Get
                Return CType(Me("SoundEffects"), Boolean)
            End Get
            Set(value As Boolean)
                Me("SoundEffects") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NotificationSlideStyle() As Integer
            Get
                Return CType(Me("NotificationSlideStyle"), Integer)
            End Get
            Set(value As Integer)
                Me("NotificationSlideStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AutoHideNotifications() As Boolean
            Get
                Return CType(Me("AutoHideNotifications"), Boolean)
            End Get
            Set(value As Boolean)
                Me("AutoHideNotifications") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("https://draws.example")> _
        Public ReadOnly Property ServerUrl() As String
            Get
                Return CType(Me("ServerUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FirstStart() As String
            Get
                Return CType(Me("FirstStart"), String)
            End Get
            Set(value As String)
                Me("FirstStart") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Ixtazo.My.MySettings
            Get
                Return Global.Ixtazo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
