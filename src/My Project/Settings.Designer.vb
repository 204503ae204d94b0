Namespace My

    ''' <summary>
    ''' The program's user settings, kept per user between runs.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono stores a value that was only read, never assigned, as empty; assigning every
        ''' loaded value to itself first keeps the defaults as they are.
        ''' </summary>
        Public Overrides Sub Save()
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0.4")>
        Public Property TalkDelay() As Double
            Get
                Return CType(Me("TalkDelay"), Double)
            End Get
            Set(ByVal value As Double)
                Me("TalkDelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0.4")>
        Public Property ESPDelay() As Double
            Get
                Return CType(Me("ESPDelay"), Double)
            End Get
            Set(ByVal value As Double)
                Me("ESPDelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Yes")>
        Public Property AlwaysOnTop() As String
            Get
                Return CType(Me("AlwaysOnTop"), String)
            End Get
            Set(ByVal value As String)
                Me("AlwaysOnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Name Caller")>
        Public Property WelcomeTo() As String
            Get
                Return CType(Me("WelcomeTo"), String)
            End Get
            Set(ByVal value As String)
                Me("WelcomeTo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("$")>
        Public Property RegisterSymbol() As String
            Get
                Return CType(Me("RegisterSymbol"), String)
            End Get
            Set(ByVal value As String)
                Me("RegisterSymbol") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Yes")>
        Public Property ShowHideWindow() As String
            Get
                Return CType(Me("ShowHideWindow"), String)
            End Get
            Set(ByVal value As String)
                Me("ShowHideWindow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PrizeDrawHost() As String
            Get
                Return CType(Me("PrizeDrawHost"), String)
            End Get
            Set(ByVal value As String)
                Me("PrizeDrawHost") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100, 100")>
        Public Property WindowPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("WindowPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("WindowPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroOne() As String
            Get
                Return CType(Me("MacroOne"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroOne") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroTwo() As String
            Get
                Return CType(Me("MacroTwo"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroTwo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroThree() As String
            Get
                Return CType(Me("MacroThree"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroThree") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroFour() As String
            Get
                Return CType(Me("MacroFour"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroFour") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroFive() As String
            Get
                Return CType(Me("MacroFive"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroFive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroSix() As String
            Get
                Return CType(Me("MacroSix"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroSix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroSeven() As String
            Get
                Return CType(Me("MacroSeven"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroSeven") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroEight() As String
            Get
                Return CType(Me("MacroEight"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroEight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroNine() As String
            Get
                Return CType(Me("MacroNine"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroNine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroTen() As String
            Get
                Return CType(Me("MacroTen"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroTen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroEleven() As String
            Get
                Return CType(Me("MacroEleven"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroEleven") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroTwelve() As String
            Get
                Return CType(Me("MacroTwelve"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroTwelve") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroThirteen() As String
            Get
                Return CType(Me("MacroThirteen"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroThirteen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroFourteen() As String
            Get
                Return CType(Me("MacroFourteen"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroFourteen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroFifteen() As String
            Get
                Return CType(Me("MacroFifteen"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroFifteen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MacroSixteen() As String
            Get
                Return CType(Me("MacroSixteen"), String)
            End Get
            Set(ByVal value As String)
                Me("MacroSixteen") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Name_Caller.My.MySettings
            Get
                Return Global.Name_Caller.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
