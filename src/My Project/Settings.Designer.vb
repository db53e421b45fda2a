'------------------------------------------------------------------------------
' Configuración de usuario (My Project\Settings.settings): pestañas visibles y
' direcciones IP favoritas.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerCoordinador() As Boolean
            Get
                Return CType(Me("VerCoordinador"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerCoordinador") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerConfigurarMTU400() As Boolean
            Get
                Return CType(Me("VerConfigurarMTU400"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerConfigurarMTU400") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerConfigurarER() As Boolean
            Get
                Return CType(Me("VerConfigurarER"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerConfigurarER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerEstadoER() As Boolean
            Get
                Return CType(Me("VerEstadoER"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerEstadoER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerResumenER() As Boolean
            Get
                Return CType(Me("VerResumenER"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerResumenER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerMMB02() As Boolean
            Get
                Return CType(Me("VerMMB02"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerMMB02") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerEstadoMMB02() As Boolean
            Get
                Return CType(Me("VerEstadoMMB02"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerEstadoMMB02") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerResumenMMB02() As Boolean
            Get
                Return CType(Me("VerResumenMMB02"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerResumenMMB02") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VerTelemando() As Boolean
            Get
                Return CType(Me("VerTelemando"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VerTelemando") = value
            End Set
        End Property

        'Direcciones separadas por ";"
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property IPsFavoritas() As String
            Get
                Return CType(Me("IPsFavoritas"), String)
            End Get
            Set(ByVal value As String)
                Me("IPsFavoritas") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Transceiver.My.MySettings
            Get
                Return Global.Transceiver.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
