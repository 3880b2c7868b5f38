Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("c:\python27")>  _
        Public Property pythonpath() As String
            Get
                Return CType(Me("pythonpath"),String)
            End Get
            Set
                Me("pythonpath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property debugmode() As Boolean
            Get
                Return CType(Me("debugmode"),Boolean)
            End Get
            Set
                Me("debugmode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Program Files\VideoLAN\VLC")>  _
        Public Property playerpath() As String
            Get
                Return CType(Me("playerpath"),String)
            End Get
            Set
                Me("playerpath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\")>  _
        Public Property notepadpath() As String
            Get
                Return CType(Me("notepadpath"),String)
            End Get
            Set
                Me("notepadpath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lastsection_index() As Integer
            Get
                Return CType(Me("lastsection_index"),Integer)
            End Get
            Set
                Me("lastsection_index") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lastaddon_index() As Integer
            Get
                Return CType(Me("lastaddon_index"),Integer)
            End Get
            Set
                Me("lastaddon_index") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Users\kodiuser\AppData\Roaming\Kodi")>  _
        Public Property kodipath() As String
            Get
                Return CType(Me("kodipath"),String)
            End Get
            Set
                Me("kodipath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192.168.1.2")>  _
        Public Property stbip() As String
            Get
                Return CType(Me("stbip"),String)
            End Get
            Set
                Me("stbip") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("root")>  _
        Public Property stbuser() As String
            Get
                Return CType(Me("stbuser"),String)
            End Get
            Set
                Me("stbuser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property stbpass() As String
            Get
                Return CType(Me("stbpass"),String)
            End Get
            Set
                Me("stbpass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property serverip() As String
            Get
                Return CType(Me("serverip"),String)
            End Get
            Set
                Me("serverip") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property serverhost() As String
            Get
                Return CType(Me("serverhost"),String)
            End Get
            Set
                Me("serverhost") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property serverpassword() As String
            Get
                Return CType(Me("serverpassword"),String)
            End Get
            Set
                Me("serverpassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TeldeVik")>  _
        Public Property reponame() As String
            Get
                Return CType(Me("reponame"),String)
            End Get
            Set
                Me("reponame") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("repository.TeldeVik")>  _
        Public Property repoid() As String
            Get
                Return CType(Me("repoid"),String)
            End Get
            Set
                Me("repoid") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.0.0")>  _
        Public Property repoversion() As String
            Get
                Return CType(Me("repoversion"),String)
            End Get
            Set
                Me("repoversion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("repoauthor")>  _
        Public Property repoauthor() As String
            Get
                Return CType(Me("repoauthor"),String)
            End Get
            Set
                Me("repoauthor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("collection of arabic addons")>  _
        Public Property reposummary() As String
            Get
                Return CType(Me("reposummary"),String)
            End Get
            Set
                Me("reposummary") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Collection of arabic addons created by TeldeVik team for TeldeVik and kodi")>  _
        Public Property repodescription() As String
            Get
                Return CType(Me("repodescription"),String)
            End Get
            Set
                Me("repodescription") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://repo-host.example/TeldeVik/")>  _
        Public Property repourl() As String
            Get
                Return CType(Me("repourl"),String)
            End Get
            Set
                Me("repourl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("repo/")>  _
        Public Property repooutputpath() As String
            Get
                Return CType(Me("repooutputpath"),String)
            End Get
            Set
                Me("repooutputpath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("/TeldeVik/repo/")>  _
        Public Property serverrepopath() As String
            Get
                Return CType(Me("serverrepopath"),String)
            End Get
            Set
                Me("serverrepopath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("I:/TeldeVik12")>  _
        Public Property teldevikPath() As String
            Get
                Return CType(Me("teldevikPath"),String)
            End Get
            Set
                Me("teldevikPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://github.com/Gujal00/script.module.urlresolver/tree/master/lib/urlresolver/pl"& _ 
            "ugins")>  _
        Public Property urlresolver_server() As String
            Get
                Return CType(Me("urlresolver_server"),String)
            End Get
            Set
                Me("urlresolver_server") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://github.com/orione7/plugin.video.streamondemand-pureita/tree/master/servers"& _ 
            "")>  _
        Public Property pelisserver_server() As String
            Get
                Return CType(Me("pelisserver_server"),String)
            End Get
            Set
                Me("pelisserver_server") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("auto")>  _
        Public Property default_server() As String
            Get
                Return CType(Me("default_server"),String)
            End Get
            Set
                Me("default_server") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("titanic")>  _
        Public Property searchtext() As String
            Get
                Return CType(Me("searchtext"),String)
            End Get
            Set
                Me("searchtext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property proenabled() As String
            Get
                Return CType(Me("proenabled"),String)
            End Get
            Set
                Me("proenabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property updatecounter() As String
            Get
                Return CType(Me("updatecounter"),String)
            End Get
            Set
                Me("updatecounter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("auto")>  _
        Public Property resolver() As String
            Get
                Return CType(Me("resolver"),String)
            End Get
            Set
                Me("resolver") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Program Files\VideoLAN\VLC")>  _
        Public Property vlcpath() As String
            Get
                Return CType(Me("vlcpath"),String)
            End Get
            Set
                Me("vlcpath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Program Files\DAUM\PotPlayer")>  _
        Public Property potplayerpath() As String
            Get
                Return CType(Me("potplayerpath"),String)
            End Get
            Set
                Me("potplayerpath") = value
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
        Friend ReadOnly Property Settings() As Global.fentaVo.My.MySettings
            Get
                Return Global.fentaVo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
