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
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoPlay() As String
            Get
                Return CType(Me("AutoPlay"),String)
            End Get
            Set
                Me("AutoPlay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property Color() As String
            Get
                Return CType(Me("Color"),String)
            End Get
            Set
                Me("Color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property KeepOnTop() As String
            Get
                Return CType(Me("KeepOnTop"),String)
            End Get
            Set
                Me("KeepOnTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastButtonSelected() As String
            Get
                Return CType(Me("LastButtonSelected"),String)
            End Get
            Set
                Me("LastButtonSelected") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StartAsIcon() As String
            Get
                Return CType(Me("StartAsIcon"),String)
            End Get
            Set
                Me("StartAsIcon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StartWithWindows() As String
            Get
                Return CType(Me("StartWithWindows"),String)
            End Get
            Set
                Me("StartWithWindows") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("网络电台")>  _
        Public Property StationList() As String
            Get
                Return CType(Me("StationList"),String)
            End Get
            Set
                Me("StationList") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ToolTips() As String
            Get
                Return CType(Me("ToolTips"),String)
            End Get
            Set
                Me("ToolTips") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property Volume() As String
            Get
                Return CType(Me("Volume"),String)
            End Get
            Set
                Me("Volume") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property XPosition() As String
            Get
                Return CType(Me("XPosition"),String)
            End Get
            Set
                Me("XPosition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property YPosition() As String
            Get
                Return CType(Me("YPosition"),String)
            End Get
            Set
                Me("YPosition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("猫扑动感生活")>  _
        Public Property Station1Name() As String
            Get
                Return CType(Me("Station1Name"),String)
            End Get
            Set
                Me("Station1Name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("网络")>  _
        Public Property Station1Location() As String
            Get
                Return CType(Me("Station1Location"),String)
            End Get
            Set
                Me("Station1Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MR")>  _
        Public Property Station1Format() As String
            Get
                Return CType(Me("Station1Format"),String)
            End Get
            Set
                Me("Station1Format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.mop.com")>  _
        Public Property Station1Website() As String
            Get
                Return CType(Me("Station1Website"),String)
            End Get
            Set
                Me("Station1Website") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mms://ting.mop.com/mopradio")>  _
        Public Property Station1Uri() As String
            Get
                Return CType(Me("Station1Uri"),String)
            End Get
            Set
                Me("Station1Uri") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("江苏音乐台")>  _
        Public Property Station2Name() As String
            Get
                Return CType(Me("Station2Name"),String)
            End Get
            Set
                Me("Station2Name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("交通")>  _
        Public Property Station2Location() As String
            Get
                Return CType(Me("Station2Location"),String)
            End Get
            Set
                Me("Station2Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MR")>  _
        Public Property Station2Format() As String
            Get
                Return CType(Me("Station2Format"),String)
            End Get
            Set
                Me("Station2Format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.jsbc.com")>  _
        Public Property Station2Website() As String
            Get
                Return CType(Me("Station2Website"),String)
            End Get
            Set
                Me("Station2Website") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mms://vod2.jsbc.com/audio7123.jsgd")>  _
        Public Property Station2Uri() As String
            Get
                Return CType(Me("Station2Uri"),String)
            End Get
            Set
                Me("Station2Uri") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("青檬音乐台")>  _
        Public Property Station3Name() As String
            Get
                Return CType(Me("Station3Name"),String)
            End Get
            Set
                Me("Station3Name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("网络")>  _
        Public Property Station3Location() As String
            Get
                Return CType(Me("Station3Location"),String)
            End Get
            Set
                Me("Station3Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MR")>  _
        Public Property Station3Format() As String
            Get
                Return CType(Me("Station3Format"),String)
            End Get
            Set
                Me("Station3Format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.qmoon.net")>  _
        Public Property Station3Website() As String
            Get
                Return CType(Me("Station3Website"),String)
            End Get
            Set
                Me("Station3Website") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mms://pub1.qmoon.net/911pop?cccode=cc1325")>  _
        Public Property Station3Uri() As String
            Get
                Return CType(Me("Station3Uri"),String)
            End Get
            Set
                Me("Station3Uri") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("苏州交通广播")>  _
        Public Property Station4Name() As String
            Get
                Return CType(Me("Station4Name"),String)
            End Get
            Set
                Me("Station4Name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("交通")>  _
        Public Property Station4Location() As String
            Get
                Return CType(Me("Station4Location"),String)
            End Get
            Set
                Me("Station4Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MR")>  _
        Public Property Station4Format() As String
            Get
                Return CType(Me("Station4Format"),String)
            End Get
            Set
                Me("Station4Format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://58.211.0.53")>  _
        Public Property Station4Website() As String
            Get
                Return CType(Me("Station4Website"),String)
            End Get
            Set
                Me("Station4Website") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mms://58.211.0.53/1048")>  _
        Public Property Station4Uri() As String
            Get
                Return CType(Me("Station4Uri"),String)
            End Get
            Set
                Me("Station4Uri") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("英国BBC音乐台")>  _
        Public Property Station5Name() As String
            Get
                Return CType(Me("Station5Name"),String)
            End Get
            Set
                Me("Station5Name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("国外")>  _
        Public Property Station5Location() As String
            Get
                Return CType(Me("Station5Location"),String)
            End Get
            Set
                Me("Station5Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MR")>  _
        Public Property Station5Format() As String
            Get
                Return CType(Me("Station5Format"),String)
            End Get
            Set
                Me("Station5Format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.bbc.co.uk")>  _
        Public Property Station5Website() As String
            Get
                Return CType(Me("Station5Website"),String)
            End Get
            Set
                Me("Station5Website") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.bbc.co.uk/6music/ram/6music_hi.asx")>  _
        Public Property Station5Uri() As String
            Get
                Return CType(Me("Station5Uri"),String)
            End Get
            Set
                Me("Station5Uri") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("马来西亚AiFm中文")>  _
        Public Property Station6Name() As String
            Get
                Return CType(Me("Station6Name"),String)
            End Get
            Set
                Me("Station6Name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("国外")>  _
        Public Property Station6Location() As String
            Get
                Return CType(Me("Station6Location"),String)
            End Get
            Set
                Me("Station6Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MR")>  _
        Public Property Station6Format() As String
            Get
                Return CType(Me("Station6Format"),String)
            End Get
            Set
                Me("Station6Format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://bkj-station4.jaring.my")>  _
        Public Property Station6Website() As String
            Get
                Return CType(Me("Station6Website"),String)
            End Get
            Set
                Me("Station6Website") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://bkj-station4.jaring.my/aifm")>  _
        Public Property Station6Uri() As String
            Get
                Return CType(Me("Station6Uri"),String)
            End Get
            Set
                Me("Station6Uri") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DisplaySplashScreen() As String
            Get
                Return CType(Me("DisplaySplashScreen"),String)
            End Get
            Set
                Me("DisplaySplashScreen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DisplayVisualizations() As String
            Get
                Return CType(Me("DisplayVisualizations"),String)
            End Get
            Set
                Me("DisplayVisualizations") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DisplayCoverArt() As String
            Get
                Return CType(Me("DisplayCoverArt"),String)
            End Get
            Set
                Me("DisplayCoverArt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ChinaRadio")>  _
        Public Property SelectedFolder() As String
            Get
                Return CType(Me("SelectedFolder"),String)
            End Get
            Set
                Me("SelectedFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RotateStationInfo() As String
            Get
                Return CType(Me("RotateStationInfo"),String)
            End Get
            Set
                Me("RotateStationInfo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Opacity() As String
            Get
                Return CType(Me("Opacity"),String)
            End Get
            Set
                Me("Opacity") = value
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
        Friend ReadOnly Property Settings() As My.MySettings
            Get
                Return My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
