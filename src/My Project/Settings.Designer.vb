Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End Region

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

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("25")> _
        Public Property Rounds() As Integer
            Get
                Return CType(Me("Rounds"), Integer)
            End Get
            Set(value As Integer)
                Me("Rounds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.4")> _
        Public Property TalkDelay() As Double
            Get
                Return CType(Me("TalkDelay"), Double)
            End Get
            Set(value As Double)
                Me("TalkDelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.3")> _
        Public Property ESPDelay() As Double
            Get
                Return CType(Me("ESPDelay"), Double)
            End Get
            Set(value As Double)
                Me("ESPDelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property PooferSpin() As Integer
            Get
                Return CType(Me("PooferSpin"), Integer)
            End Get
            Set(value As Integer)
                Me("PooferSpin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property TopNumPlayers() As Integer
            Get
                Return CType(Me("TopNumPlayers"), Integer)
            End Get
            Set(value As Integer)
                Me("TopNumPlayers") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("60")> _
        Public Property AutoCount() As Integer
            Get
                Return CType(Me("AutoCount"), Integer)
            End Get
            Set(value As Integer)
                Me("AutoCount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("No")> _
        Public Property AutoCountEnabled() As String
            Get
                Return CType(Me("AutoCountEnabled"), String)
            End Get
            Set(value As String)
                Me("AutoCountEnabled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Yes")> _
        Public Property TimerEnabled() As String
            Get
                Return CType(Me("TimerEnabled"), String)
            End Get
            Set(value As String)
                Me("TimerEnabled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("No")> _
        Public Property AlwaysOnTop() As String
            Get
                Return CType(Me("AlwaysOnTop"), String)
            End Get
            Set(value As String)
                Me("AlwaysOnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Yes")> _
        Public Property ShowHideWindow() As String
            Get
                Return CType(Me("ShowHideWindow"), String)
            End Get
            Set(value As String)
                Me("ShowHideWindow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property JackpotTotal() As Integer
            Get
                Return CType(Me("JackpotTotal"), Integer)
            End Get
            Set(value As Integer)
                Me("JackpotTotal") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfAnyType xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")> _
        Public Property JackpotDonators() As Global.System.Collections.ArrayList
            Get
                Return CType(Me("JackpotDonators"), Global.System.Collections.ArrayList)
            End Get
            Set(value As Global.System.Collections.ArrayList)
                Me("JackpotDonators") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfAnyType xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")> _
        Public Property DPWinners() As Global.System.Collections.ArrayList
            Get
                Return CType(Me("DPWinners"), Global.System.Collections.ArrayList)
            End Get
            Set(value As Global.System.Collections.ArrayList)
                Me("DPWinners") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HostName() As String
            Get
                Return CType(Me("HostName"), String)
            End Get
            Set(value As String)
                Me("HostName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastCharacter() As String
            Get
                Return CType(Me("LastCharacter"), String)
            End Get
            Set(value As String)
                Me("LastCharacter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 100")> _
        Public Property WindowPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("WindowPosition"), Global.System.Drawing.Point)
            End Get
            Set(value As Global.System.Drawing.Point)
                Me("WindowPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 100")> _
        Public Property JPWindowPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("JPWindowPosition"), Global.System.Drawing.Point)
            End Get
            Set(value As Global.System.Drawing.Point)
                Me("JPWindowPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroOne() As String
            Get
                Return CType(Me("MacroOne"), String)
            End Get
            Set(value As String)
                Me("MacroOne") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroTwo() As String
            Get
                Return CType(Me("MacroTwo"), String)
            End Get
            Set(value As String)
                Me("MacroTwo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroThree() As String
            Get
                Return CType(Me("MacroThree"), String)
            End Get
            Set(value As String)
                Me("MacroThree") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroFour() As String
            Get
                Return CType(Me("MacroFour"), String)
            End Get
            Set(value As String)
                Me("MacroFour") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroFive() As String
            Get
                Return CType(Me("MacroFive"), String)
            End Get
            Set(value As String)
                Me("MacroFive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroSix() As String
            Get
                Return CType(Me("MacroSix"), String)
            End Get
            Set(value As String)
                Me("MacroSix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroSeven() As String
            Get
                Return CType(Me("MacroSeven"), String)
            End Get
            Set(value As String)
                Me("MacroSeven") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroEight() As String
            Get
                Return CType(Me("MacroEight"), String)
            End Get
            Set(value As String)
                Me("MacroEight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MacroNine() As String
            Get
                Return CType(Me("MacroNine"), String)
            End Get
            Set(value As String)
                Me("MacroNine") = value
            End Set
        End Property

    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Bump_Hoster.My.MySettings
            Get
                Return Global.Bump_Hoster.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
