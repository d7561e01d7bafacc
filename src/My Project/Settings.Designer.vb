Option Strict On
Option Explicit On

Namespace My

    ' The program's user-scoped settings (My.Settings).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Registered() As String
            Get
                Return CType(Me("Registered"), String)
            End Get
            Set(ByVal value As String)
                Me("Registered") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property IDCode() As String
            Get
                Return CType(Me("IDCode"), String)
            End Get
            Set(ByVal value As String)
                Me("IDCode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property KeyCode() As String
            Get
                Return CType(Me("KeyCode"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyCode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("v1")> _
        Public Property UpdateCheck() As String
            Get
                Return CType(Me("UpdateCheck"), String)
            End Get
            Set(ByVal value As String)
                Me("UpdateCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property FbBrkBonus() As Short
            Get
                Return CType(Me("FbBrkBonus"), Short)
            End Get
            Set(ByVal value As Short)
                Me("FbBrkBonus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DeadBallEra() As Short
            Get
                Return CType(Me("DeadBallEra"), Short)
            End Get
            Set(ByVal value As Short)
                Me("DeadBallEra") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property UseAsPlayedSchedule() As Short
            Get
                Return CType(Me("UseAsPlayedSchedule"), Short)
            End Get
            Set(ByVal value As Short)
                Me("UseAsPlayedSchedule") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property SizePBPFont() As Single
            Get
                Return CType(Me("SizePBPFont"), Single)
            End Get
            Set(ByVal value As Single)
                Me("SizePBPFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property SizePBPHighlight() As Single
            Get
                Return CType(Me("SizePBPHighlight"), Single)
            End Get
            Set(ByVal value As Single)
                Me("SizePBPHighlight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property PBPDelay() As Single
            Get
                Return CType(Me("PBPDelay"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PBPDelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property PBPDelayAutoPlay() As Single
            Get
                Return CType(Me("PBPDelayAutoPlay"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PBPDelayAutoPlay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PBPDelaySchedule() As Single
            Get
                Return CType(Me("PBPDelaySchedule"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PBPDelaySchedule") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property CompileStats() As Short
            Get
                Return CType(Me("CompileStats"), Short)
            End Get
            Set(ByVal value As Short)
                Me("CompileStats") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DeleteStats() As Short
            Get
                Return CType(Me("DeleteStats"), Short)
            End Get
            Set(ByVal value As Short)
                Me("DeleteStats") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property AutoPlace() As Short
            Get
                Return CType(Me("AutoPlace"), Short)
            End Get
            Set(ByVal value As Short)
                Me("AutoPlace") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property AutoHold() As Short
            Get
                Return CType(Me("AutoHold"), Short)
            End Get
            Set(ByVal value As Short)
                Me("AutoHold") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property DisplayFirst() As Short
            Get
                Return CType(Me("DisplayFirst"), Short)
            End Get
            Set(ByVal value As Short)
                Me("DisplayFirst") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property DisplayFielder() As Short
            Get
                Return CType(Me("DisplayFielder"), Short)
            End Get
            Set(ByVal value As Short)
                Me("DisplayFielder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property DisplayPitcher() As Short
            Get
                Return CType(Me("DisplayPitcher"), Short)
            End Get
            Set(ByVal value As Short)
                Me("DisplayPitcher") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property DisplayPitcherPos() As Short
            Get
                Return CType(Me("DisplayPitcherPos"), Short)
            End Get
            Set(ByVal value As Short)
                Me("DisplayPitcherPos") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property UseScheduleLineups() As Short
            Get
                Return CType(Me("UseScheduleLineups"), Short)
            End Get
            Set(ByVal value As Short)
                Me("UseScheduleLineups") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ManualDiceRoll() As Short
            Get
                Return CType(Me("ManualDiceRoll"), Short)
            End Get
            Set(ByVal value As Short)
                Me("ManualDiceRoll") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property UseWeatherOuts() As Short
            Get
                Return CType(Me("UseWeatherOuts"), Short)
            End Get
            Set(ByVal value As Short)
                Me("UseWeatherOuts") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property UseInjuries() As Short
            Get
                Return CType(Me("UseInjuries"), Short)
            End Get
            Set(ByVal value As Short)
                Me("UseInjuries") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property UseBallStrikeInfluence() As Short
            Get
                Return CType(Me("UseBallStrikeInfluence"), Short)
            End Get
            Set(ByVal value As Short)
                Me("UseBallStrikeInfluence") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property UseAutoPlayGraphics() As Short
            Get
                Return CType(Me("UseAutoPlayGraphics"), Short)
            End Get
            Set(ByVal value As Short)
                Me("UseAutoPlayGraphics") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Recent1() As String
            Get
                Return CType(Me("Recent1"), String)
            End Get
            Set(ByVal value As String)
                Me("Recent1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Recent2() As String
            Get
                Return CType(Me("Recent2"), String)
            End Get
            Set(ByVal value As String)
                Me("Recent2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Recent3() As String
            Get
                Return CType(Me("Recent3"), String)
            End Get
            Set(ByVal value As String)
                Me("Recent3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Recent4() As String
            Get
                Return CType(Me("Recent4"), String)
            End Get
            Set(ByVal value As String)
                Me("Recent4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Recent5() As String
            Get
                Return CType(Me("Recent5"), String)
            End Get
            Set(ByVal value As String)
                Me("Recent5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UpgradeRequired() As Boolean
            Get
                Return CType(Me("UpgradeRequired"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UpgradeRequired") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BrileNex.My.MySettings
            Get
                Return Global.BrileNex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
