Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The window positions that the forms read on Load and save on closing (Settings.settings).</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property mainPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("mainPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("mainPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property aboutPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("aboutPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("aboutPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property settingsPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("settingsPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("settingsPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property certificatePosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("certificatePosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("certificatePosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property networksettingsPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("networksettingsPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("networksettingsPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property recoveryPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("recoveryPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("recoveryPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property kdmsrvverwPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("kdmsrvverwPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("kdmsrvverwPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property subcreatorPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("subcreatorPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("subcreatorPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property a2dfilmPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("a2dfilmPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("a2dfilmPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property a3dfilmPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("a3dfilmPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("a3dfilmPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property a2d4kfilmPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("a2d4kfilmPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("a2d4kfilmPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property a2dstillPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("a2dstillPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("a2dstillPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property a3dstillPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("a3dstillPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("a3dstillPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property mpeg2Position() As Global.System.Drawing.Point
            Get
                Return CType(Me("mpeg2Position"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("mpeg2Position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property dcpwrappingPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("dcpwrappingPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("dcpwrappingPosition") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Digital_Cinema_Package_Creator.My.MySettings
            Get
                Return Global.Digital_Cinema_Package_Creator.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
