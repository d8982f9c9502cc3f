Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.karaoke-services.example/webservices/webservices.asmx"),  _
         Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Karma_com_galriro_www_WebServices() As String
            Get
                Return CType(Me("Karma_com_galriro_www_WebServices"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WindowMaximized() As Boolean
            Get
                Return CType(Me("WindowMaximized"),Boolean)
            End Get
            Set
                Me("WindowMaximized") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property WindowTop() As Integer
            Get
                Return CType(Me("WindowTop"),Integer)
            End Get
            Set
                Me("WindowTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property WindowLeft() As Integer
            Get
                Return CType(Me("WindowLeft"),Integer)
            End Get
            Set
                Me("WindowLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("550")>  _
        Public Property WindowHeight() As Integer
            Get
                Return CType(Me("WindowHeight"),Integer)
            End Get
            Set
                Me("WindowHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800")>  _
        Public Property WindowWidth() As Integer
            Get
                Return CType(Me("WindowWidth"),Integer)
            End Get
            Set
                Me("WindowWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowTimeRemaining() As Boolean
            Get
                Return CType(Me("ShowTimeRemaining"),Boolean)
            End Get
            Set
                Me("ShowTimeRemaining") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property FontSizeGrids() As Single
            Get
                Return CType(Me("FontSizeGrids"),Single)
            End Get
            Set
                Me("FontSizeGrids") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property LyricMonitor1_ON() As Boolean
            Get
                Return CType(Me("LyricMonitor1_ON"),Boolean)
            End Get
            Set
                Me("LyricMonitor1_ON") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LyricMonitor2_ON() As Boolean
            Get
                Return CType(Me("LyricMonitor2_ON"),Boolean)
            End Get
            Set
                Me("LyricMonitor2_ON") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SecondaryControlsVisible() As Boolean
            Get
                Return CType(Me("SecondaryControlsVisible"),Boolean)
            End Get
            Set
                Me("SecondaryControlsVisible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property SecondaryControlsVisibleOnHeight() As Integer
            Get
                Return CType(Me("SecondaryControlsVisibleOnHeight"),Integer)
            End Get
            Set
                Me("SecondaryControlsVisibleOnHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ConfirmAppExit() As Boolean
            Get
                Return CType(Me("ConfirmAppExit"),Boolean)
            End Get
            Set
                Me("ConfirmAppExit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastMediaCategoryIndex() As Integer
            Get
                Return CType(Me("LastMediaCategoryIndex"),Integer)
            End Get
            Set
                Me("LastMediaCategoryIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property Volume() As Integer
            Get
                Return CType(Me("Volume"),Integer)
            End Get
            Set
                Me("Volume") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SettingsUpgraded() As Boolean
            Get
                Return CType(Me("SettingsUpgraded"),Boolean)
            End Get
            Set
                Me("SettingsUpgraded") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoPlaySingerlessMedia() As Boolean
            Get
                Return CType(Me("AutoPlaySingerlessMedia"),Boolean)
            End Get
            Set
                Me("AutoPlaySingerlessMedia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property CrossFadeTime() As Integer
            Get
                Return CType(Me("CrossFadeTime"),Integer)
            End Get
            Set
                Me("CrossFadeTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DrunkSafetyON() As Boolean
            Get
                Return CType(Me("DrunkSafetyON"),Boolean)
            End Get
            Set
                Me("DrunkSafetyON") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property TrackNewSingerHistory() As Boolean
            Get
                Return CType(Me("TrackNewSingerHistory"),Boolean)
            End Get
            Set
                Me("TrackNewSingerHistory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SearchDiscIDsInSearches() As Boolean
            Get
                Return CType(Me("SearchDiscIDsInSearches"),Boolean)
            End Get
            Set
                Me("SearchDiscIDsInSearches") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property splitMainClockPosition() As Integer
            Get
                Return CType(Me("splitMainClockPosition"),Integer)
            End Get
            Set
                Me("splitMainClockPosition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property splitVideo1PlaylistClockPosition() As Integer
            Get
                Return CType(Me("splitVideo1PlaylistClockPosition"),Integer)
            End Get
            Set
                Me("splitVideo1PlaylistClockPosition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property splitMediaRotationClockPosition() As Integer
            Get
                Return CType(Me("splitMediaRotationClockPosition"),Integer)
            End Get
            Set
                Me("splitMediaRotationClockPosition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Video2StretchToFill() As Boolean
            Get
                Return CType(Me("Video2StretchToFill"),Boolean)
            End Get
            Set
                Me("Video2StretchToFill") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Video1StretchToFill() As Boolean
            Get
                Return CType(Me("Video1StretchToFill"),Boolean)
            End Get
            Set
                Me("Video1StretchToFill") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Video2BackgroundImagePath() As String
            Get
                Return CType(Me("Video2BackgroundImagePath"),String)
            End Get
            Set
                Me("Video2BackgroundImagePath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Video2BackgroundColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Video2BackgroundColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Video2BackgroundColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowNextSingers() As Boolean
            Get
                Return CType(Me("ShowNextSingers"),Boolean)
            End Get
            Set
                Me("ShowNextSingers") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NextSingersShowSongNames() As Boolean
            Get
                Return CType(Me("NextSingersShowSongNames"),Boolean)
            End Get
            Set
                Me("NextSingersShowSongNames") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB01() As Integer
            Get
                Return CType(Me("EQB01"),Integer)
            End Get
            Set
                Me("EQB01") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB02() As Integer
            Get
                Return CType(Me("EQB02"),Integer)
            End Get
            Set
                Me("EQB02") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB03() As Integer
            Get
                Return CType(Me("EQB03"),Integer)
            End Get
            Set
                Me("EQB03") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB04() As Integer
            Get
                Return CType(Me("EQB04"),Integer)
            End Get
            Set
                Me("EQB04") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB05() As Integer
            Get
                Return CType(Me("EQB05"),Integer)
            End Get
            Set
                Me("EQB05") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB06() As Integer
            Get
                Return CType(Me("EQB06"),Integer)
            End Get
            Set
                Me("EQB06") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB07() As Integer
            Get
                Return CType(Me("EQB07"),Integer)
            End Get
            Set
                Me("EQB07") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB08() As Integer
            Get
                Return CType(Me("EQB08"),Integer)
            End Get
            Set
                Me("EQB08") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB09() As Integer
            Get
                Return CType(Me("EQB09"),Integer)
            End Get
            Set
                Me("EQB09") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EQB10() As Integer
            Get
                Return CType(Me("EQB10"),Integer)
            End Get
            Set
                Me("EQB10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property EnableTooltips() As Boolean
            Get
                Return CType(Me("EnableTooltips"),Boolean)
            End Get
            Set
                Me("EnableTooltips") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Next Singers...")>  _
        Public Property NextSingersTitleText() As String
            Get
                Return CType(Me("NextSingersTitleText"),String)
            End Get
            Set
                Me("NextSingersTitleText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastPathOpenMediaFile() As String
            Get
                Return CType(Me("LastPathOpenMediaFile"),String)
            End Get
            Set
                Me("LastPathOpenMediaFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ConfirmFileDelete() As Boolean
            Get
                Return CType(Me("ConfirmFileDelete"),Boolean)
            End Get
            Set
                Me("ConfirmFileDelete") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ScrollerON() As Boolean
            Get
                Return CType(Me("ScrollerON"),Boolean)
            End Get
            Set
                Me("ScrollerON") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("25")>  _
        Public Property ScrollerFontSize() As Single
            Get
                Return CType(Me("ScrollerFontSize"),Single)
            End Get
            Set
                Me("ScrollerFontSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property skinFormBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinFormBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinFormBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DimGray")>  _
        Public Property skinLabelForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinLabelForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinLabelForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Navy")>  _
        Public Property skinWaveformForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinWaveformForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinWaveformForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Navy")>  _
        Public Property skinLRmetersForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinLRmetersForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinLRmetersForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DodgerBlue")>  _
        Public Property skinClockForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinClockForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinClockForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MediumSpringGreen")>  _
        Public Property skinWaveformPosIndicatorColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinWaveformPosIndicatorColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinWaveformPosIndicatorColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")>  _
        Public Property skinWaveformStartPointIndicatorColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinWaveformStartPointIndicatorColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinWaveformStartPointIndicatorColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property skinWaveformEndPointIndicatorColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinWaveformEndPointIndicatorColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinWaveformEndPointIndicatorColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Yellow")>  _
        Public Property skinSearchTextForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinSearchTextForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinSearchTextForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DarkGray")>  _
        Public Property skinMediaRowForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinMediaRowForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinMediaRowForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Silver")>  _
        Public Property skinValueForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinValueForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinValueForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CornflowerBlue")>  _
        Public Property skinRotationRowForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinRotationRowForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinRotationRowForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RoyalBlue")>  _
        Public Property skinPlaylistRowForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPlaylistRowForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPlaylistRowForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("40, 40, 40")>  _
        Public Property skinGradientBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinGradientBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinGradientBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property skinGradientBackColor2() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinGradientBackColor2"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinGradientBackColor2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DarkGray")>  _
        Public Property skinPanelTitleForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPanelTitleForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPanelTitleForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MediumBlue")>  _
        Public Property skinSelectedRowBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinSelectedRowBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinSelectedRowBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MidnightBlue")>  _
        Public Property skinSelectedRowBackColor2() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinSelectedRowBackColor2"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinSelectedRowBackColor2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property skinSelectedRowForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinSelectedRowForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinSelectedRowForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 192, 0")>  _
        Public Property skinPlayerTopButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPlayerTopButtonForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPlayerTopButtonForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lime")>  _
        Public Property skinPlayerPlayButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPlayerPlayButtonForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPlayerPlayButtonForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 0, 0")>  _
        Public Property skinPlayerStopButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPlayerStopButtonForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPlayerStopButtonForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 0, 0")>  _
        Public Property skinPlayerFadeStopButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPlayerFadeStopButtonForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPlayerFadeStopButtonForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RoyalBlue")>  _
        Public Property skinPlayerNextButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPlayerNextButtonForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPlayerNextButtonForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CornflowerBlue")>  _
        Public Property skinPlayerNextSingerButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinPlayerNextSingerButtonForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinPlayerNextSingerButtonForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DimGray")>  _
        Public Property skinGridHeaderForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinGridHeaderForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinGridHeaderForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Gray")>  _
        Public Property skinGradientButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinGradientButtonForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinGradientButtonForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.66")>  _
        Public Property splitMainPercent() As Double
            Get
                Return CType(Me("splitMainPercent"),Double)
            End Get
            Set
                Me("splitMainPercent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.33")>  _
        Public Property splitVideo1PlaylistPercent() As Double
            Get
                Return CType(Me("splitVideo1PlaylistPercent"),Double)
            End Get
            Set
                Me("splitVideo1PlaylistPercent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.66")>  _
        Public Property splitMediaRotationPercent() As Double
            Get
                Return CType(Me("splitMediaRotationPercent"),Double)
            End Get
            Set
                Me("splitMediaRotationPercent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mediaShowAllCategories() As Boolean
            Get
                Return CType(Me("mediaShowAllCategories"),Boolean)
            End Get
            Set
                Me("mediaShowAllCategories") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ciArtist_Media() As Integer
            Get
                Return CType(Me("ciArtist_Media"),Integer)
            End Get
            Set
                Me("ciArtist_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ciTitle_Media() As Integer
            Get
                Return CType(Me("ciTitle_Media"),Integer)
            End Get
            Set
                Me("ciTitle_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property ciDiscID_Media() As Integer
            Get
                Return CType(Me("ciDiscID_Media"),Integer)
            End Get
            Set
                Me("ciDiscID_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property ciCategory_Media() As Integer
            Get
                Return CType(Me("ciCategory_Media"),Integer)
            End Get
            Set
                Me("ciCategory_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ciPlace_Rotation() As Integer
            Get
                Return CType(Me("ciPlace_Rotation"),Integer)
            End Get
            Set
                Me("ciPlace_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ciSinger_Rotation() As Integer
            Get
                Return CType(Me("ciSinger_Rotation"),Integer)
            End Get
            Set
                Me("ciSinger_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property ciQTY_Rotation() As Integer
            Get
                Return CType(Me("ciQTY_Rotation"),Integer)
            End Get
            Set
                Me("ciQTY_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property ciSang_Rotation() As Integer
            Get
                Return CType(Me("ciSang_Rotation"),Integer)
            End Get
            Set
                Me("ciSang_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property ciStatus_Rotation() As Integer
            Get
                Return CType(Me("ciStatus_Rotation"),Integer)
            End Get
            Set
                Me("ciStatus_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ciPlace_Playlist() As Integer
            Get
                Return CType(Me("ciPlace_Playlist"),Integer)
            End Get
            Set
                Me("ciPlace_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ciSinger_Playlist() As Integer
            Get
                Return CType(Me("ciSinger_Playlist"),Integer)
            End Get
            Set
                Me("ciSinger_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property ciTitle_Playlist() As Integer
            Get
                Return CType(Me("ciTitle_Playlist"),Integer)
            End Get
            Set
                Me("ciTitle_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property ciArtist_Playlist() As Integer
            Get
                Return CType(Me("ciArtist_Playlist"),Integer)
            End Get
            Set
                Me("ciArtist_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property ciAP_Playlist() As Integer
            Get
                Return CType(Me("ciAP_Playlist"),Integer)
            End Get
            Set
                Me("ciAP_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property ciPitch_Playlist() As Integer
            Get
                Return CType(Me("ciPitch_Playlist"),Integer)
            End Get
            Set
                Me("ciPitch_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.4")>  _
        Public Property cwArtist_Media() As Double
            Get
                Return CType(Me("cwArtist_Media"),Double)
            End Get
            Set
                Me("cwArtist_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.4")>  _
        Public Property cwTitle_Media() As Double
            Get
                Return CType(Me("cwTitle_Media"),Double)
            End Get
            Set
                Me("cwTitle_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwDiscID_Media() As Double
            Get
                Return CType(Me("cwDiscID_Media"),Double)
            End Get
            Set
                Me("cwDiscID_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwCategory_Media() As Double
            Get
                Return CType(Me("cwCategory_Media"),Double)
            End Get
            Set
                Me("cwCategory_Media") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwPlace_Rotation() As Double
            Get
                Return CType(Me("cwPlace_Rotation"),Double)
            End Get
            Set
                Me("cwPlace_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.4")>  _
        Public Property cwSinger_Rotation() As Double
            Get
                Return CType(Me("cwSinger_Rotation"),Double)
            End Get
            Set
                Me("cwSinger_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwQTY_Rotation() As Double
            Get
                Return CType(Me("cwQTY_Rotation"),Double)
            End Get
            Set
                Me("cwQTY_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwSang_Rotation() As Double
            Get
                Return CType(Me("cwSang_Rotation"),Double)
            End Get
            Set
                Me("cwSang_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.3")>  _
        Public Property cwStatus_Rotation() As Double
            Get
                Return CType(Me("cwStatus_Rotation"),Double)
            End Get
            Set
                Me("cwStatus_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwPlace_Playlist() As Double
            Get
                Return CType(Me("cwPlace_Playlist"),Double)
            End Get
            Set
                Me("cwPlace_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.2")>  _
        Public Property cwSinger_Playlist() As Double
            Get
                Return CType(Me("cwSinger_Playlist"),Double)
            End Get
            Set
                Me("cwSinger_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.2")>  _
        Public Property cwTitle_Playlist() As Double
            Get
                Return CType(Me("cwTitle_Playlist"),Double)
            End Get
            Set
                Me("cwTitle_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.2")>  _
        Public Property cwArtist_Playlist() As Double
            Get
                Return CType(Me("cwArtist_Playlist"),Double)
            End Get
            Set
                Me("cwArtist_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwAP_Playlist() As Double
            Get
                Return CType(Me("cwAP_Playlist"),Double)
            End Get
            Set
                Me("cwAP_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")>  _
        Public Property cwPitch_Playlist() As Double
            Get
                Return CType(Me("cwPitch_Playlist"),Double)
            End Get
            Set
                Me("cwPitch_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cvPlace_Rotation() As Boolean
            Get
                Return CType(Me("cvPlace_Rotation"),Boolean)
            End Get
            Set
                Me("cvPlace_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cvSang_Rotation() As Boolean
            Get
                Return CType(Me("cvSang_Rotation"),Boolean)
            End Get
            Set
                Me("cvSang_Rotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cvPlace_Playlist() As Boolean
            Get
                Return CType(Me("cvPlace_Playlist"),Boolean)
            End Get
            Set
                Me("cvPlace_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cvArtist_Playlist() As Boolean
            Get
                Return CType(Me("cvArtist_Playlist"),Boolean)
            End Get
            Set
                Me("cvArtist_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cvPitch_Playlist() As Boolean
            Get
                Return CType(Me("cvPitch_Playlist"),Boolean)
            End Get
            Set
                Me("cvPitch_Playlist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property scrollerShowNowPlaying() As Boolean
            Get
                Return CType(Me("scrollerShowNowPlaying"),Boolean)
            End Get
            Set
                Me("scrollerShowNowPlaying") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property scrollerShowRotation() As Boolean
            Get
                Return CType(Me("scrollerShowRotation"),Boolean)
            End Get
            Set
                Me("scrollerShowRotation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property scrollerShowKJinfo() As Boolean
            Get
                Return CType(Me("scrollerShowKJinfo"),Boolean)
            End Get
            Set
                Me("scrollerShowKJinfo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property scrollerShowVenueInfo() As Boolean
            Get
                Return CType(Me("scrollerShowVenueInfo"),Boolean)
            End Get
            Set
                Me("scrollerShowVenueInfo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Gainsboro")>  _
        Public Property scrollerForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("scrollerForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("scrollerForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DimGray")>  _
        Public Property scrollerBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("scrollerBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("scrollerBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property scrollerKJinfo() As String
            Get
                Return CType(Me("scrollerKJinfo"),String)
            End Get
            Set
                Me("scrollerKJinfo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property scrollerVenueInfo() As String
            Get
                Return CType(Me("scrollerVenueInfo"),String)
            End Get
            Set
                Me("scrollerVenueInfo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath1() As String
            Get
                Return CType(Me("SFXpath1"),String)
            End Get
            Set
                Me("SFXpath1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath2() As String
            Get
                Return CType(Me("SFXpath2"),String)
            End Get
            Set
                Me("SFXpath2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath3() As String
            Get
                Return CType(Me("SFXpath3"),String)
            End Get
            Set
                Me("SFXpath3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath4() As String
            Get
                Return CType(Me("SFXpath4"),String)
            End Get
            Set
                Me("SFXpath4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath5() As String
            Get
                Return CType(Me("SFXpath5"),String)
            End Get
            Set
                Me("SFXpath5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath6() As String
            Get
                Return CType(Me("SFXpath6"),String)
            End Get
            Set
                Me("SFXpath6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath7() As String
            Get
                Return CType(Me("SFXpath7"),String)
            End Get
            Set
                Me("SFXpath7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath8() As String
            Get
                Return CType(Me("SFXpath8"),String)
            End Get
            Set
                Me("SFXpath8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath9() As String
            Get
                Return CType(Me("SFXpath9"),String)
            End Get
            Set
                Me("SFXpath9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SFXpath10() As String
            Get
                Return CType(Me("SFXpath10"),String)
            End Get
            Set
                Me("SFXpath10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10, 10, 10")>  _
        Public Property skinScrollBarTrackBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("skinScrollBarTrackBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("skinScrollBarTrackBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Video2BackgroundImageStretch() As Boolean
            Get
                Return CType(Me("Video2BackgroundImageStretch"),Boolean)
            End Get
            Set
                Me("Video2BackgroundImageStretch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property NSDListBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSDListBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSDListBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Khaki")>  _
        Public Property NSDTitleForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSDTitleForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSDTitleForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DarkBlue")>  _
        Public Property NSDTitleBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSDTitleBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSDTitleBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property NSDTitleBackColor2() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSDTitleBackColor2"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSDTitleBackColor2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DodgerBlue")>  _
        Public Property NSDSingerForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSDSingerForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSDSingerForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DimGray")>  _
        Public Property NSDSongTitleForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSDSongTitleForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSDSongTitleForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoPlaySingerAssignedMedia() As Boolean
            Get
                Return CType(Me("AutoPlaySingerAssignedMedia"),Boolean)
            End Get
            Set
                Me("AutoPlaySingerAssignedMedia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoFullScreenVideo1onKaraoke() As Boolean
            Get
                Return CType(Me("AutoFullScreenVideo1onKaraoke"),Boolean)
            End Get
            Set
                Me("AutoFullScreenVideo1onKaraoke") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoFullScreenVideo1onVideo() As Boolean
            Get
                Return CType(Me("AutoFullScreenVideo1onVideo"),Boolean)
            End Get
            Set
                Me("AutoFullScreenVideo1onVideo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Video1TopMostFormWhenFullScreen() As Boolean
            Get
                Return CType(Me("Video1TopMostFormWhenFullScreen"),Boolean)
            End Get
            Set
                Me("Video1TopMostFormWhenFullScreen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Video2TopMostForm() As Boolean
            Get
                Return CType(Me("Video2TopMostForm"),Boolean)
            End Get
            Set
                Me("Video2TopMostForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property LRMetersEnabled() As Boolean
            Get
                Return CType(Me("LRMetersEnabled"),Boolean)
            End Get
            Set
                Me("LRMetersEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property LastMediaFolderPath() As String
            Get
                Return CType(Me("LastMediaFolderPath"),String)
            End Get
            Set
                Me("LastMediaFolderPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteKarmaDataFolderPath() As String
            Get
                Return CType(Me("RemoteKarmaDataFolderPath"),String)
            End Get
            Set
                Me("RemoteKarmaDataFolderPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ViewSFX() As Boolean
            Get
                Return CType(Me("ViewSFX"),Boolean)
            End Get
            Set
                Me("ViewSFX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ViewEQ() As Boolean
            Get
                Return CType(Me("ViewEQ"),Boolean)
            End Get
            Set
                Me("ViewEQ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScrollerNumberOfSingersToShow() As Integer
            Get
                Return CType(Me("ScrollerNumberOfSingersToShow"),Integer)
            End Get
            Set
                Me("ScrollerNumberOfSingersToShow") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property KarmaFullScreen() As Boolean
            Get
                Return CType(Me("KarmaFullScreen"),Boolean)
            End Get
            Set
                Me("KarmaFullScreen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Video2MarginTop() As Integer
            Get
                Return CType(Me("Video2MarginTop"),Integer)
            End Get
            Set
                Me("Video2MarginTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Video2MarginBottom() As Integer
            Get
                Return CType(Me("Video2MarginBottom"),Integer)
            End Get
            Set
                Me("Video2MarginBottom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Video2MarginLeft() As Integer
            Get
                Return CType(Me("Video2MarginLeft"),Integer)
            End Get
            Set
                Me("Video2MarginLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Video2MarginRight() As Integer
            Get
                Return CType(Me("Video2MarginRight"),Integer)
            End Get
            Set
                Me("Video2MarginRight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property FillerVolume() As Integer
            Get
                Return CType(Me("FillerVolume"),Integer)
            End Get
            Set
                Me("FillerVolume") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Video2MarginResetOnStartup() As Boolean
            Get
                Return CType(Me("Video2MarginResetOnStartup"),Boolean)
            End Get
            Set
                Me("Video2MarginResetOnStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ScrollerSpeed() As Integer
            Get
                Return CType(Me("ScrollerSpeed"),Integer)
            End Get
            Set
                Me("ScrollerSpeed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CDGengine() As Integer
            Get
                Return CType(Me("CDGengine"),Integer)
            End Get
            Set
                Me("CDGengine") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Karma.My.MySettings
            Get
                Return Global.Karma.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
