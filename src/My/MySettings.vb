Namespace My

    ''' <summary>
    ''' The program's user settings.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' The single shared instance is wrapped by Synchronized, so property reads and writes from
        ''' several threads are serialised, and Default always returns this same object.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' A user-scoped setting: each user keeps their own value, and the default 3 applies until
        ''' a changed value is saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")>
        Public Property version() As Integer
            Get
                ' The indexer returns Object, so the stored value is cast back to the property's
                ' type.
                Return CType(Me("version"), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Assigning through the indexer changes the value in memory only; it is persisted
                ' when Save is called on the settings.
                Me("version") = value
            End Set
        End Property

        ''' <summary>
        ''' User-scoped, with True as the value until a saved one replaces it.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property firstBoot() As Boolean
            Get
                Return CType(Me("firstBoot"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("firstBoot") = value
            End Set
        End Property

        ''' <summary>
        ''' User-scoped string whose default is "de" until another value is saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("de")>
        Public Property lang() As String
            Get
                Return CType(Me("lang"), String)
            End Get
            Set(ByVal value As String)
                Me("lang") = value
            End Set
        End Property

        ''' <summary>
        ''' User-scoped; it reads False until a different value is saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property languser() As Boolean
            Get
                Return CType(Me("languser"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("languser") = value
            End Set
        End Property

        ''' <summary>
        ''' User-scoped, defaulting to True.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property obdavio() As Boolean
            Get
                Return CType(Me("obdavio"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("obdavio") = value
            End Set
        End Property

        ''' <summary>
        ''' User-scoped, defaulting to True like obdavio.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property belsavex() As Boolean
            Get
                Return CType(Me("belsavex"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("belsavex") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming MySettingsProperty.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        ''' <summary>
        ''' Returns the shared Default instance, so every caller reads and writes the same values.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.CymeLin.My.MySettings
            Get
                Return Global.CymeLin.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
