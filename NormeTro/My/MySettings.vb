' Gives typed access to user-scoped application settings: each property reads or writes one entry
' of the ApplicationSettingsBase indexer by a string key, and the attribute default applies when
' nothing is stored yet. One synchronized instance lives in a shared field and is handed out by
' Default, and the Settings module property returns that same instance. In Windows Forms builds,
' the first read of Default also hooks application shutdown, so pending changes are saved on exit
' if the application allows it.
Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Synchronized wraps the instance so that access from several threads is serialized. It
        ''' returns ApplicationSettingsBase, so under Option Strict the CType back to MySettings is
        ''' required.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Funktion zum automatischen Speichern von My.Settings"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Shared, so the shutdown handler is attached at most once per process no matter how many
    ''' callers read Default.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' Lock guarding the check-and-attach of the shutdown handler.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    ''' <summary>
    ''' Saves only when SaveMySettingsOnExit is set; otherwise values changed since the last
    ''' explicit Save are dropped at shutdown.
    ''' </summary>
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
               ' Double-checked locking: the outer test keeps later reads lock-free. The inner
               ' test stops two threads that both passed the outer test from attaching the handler
               ' twice, which would make Save run twice on exit.
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                ' Every caller gets the same instance, so a value set through one reference is
                ' visible through all others.
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://203.0.113.10/drucker/db/query.php")>  _
        Public Property Server() As String
            Get
                ' The indexer returns Object, so it is cast to String. The key string must match
                ' the setting's name exactly, or the lookup fails at run time.
                Return CType(Me("Server"),String)
            End Get
            Set
                ' Only the in-memory value changes; nothing is written to the user's settings
                ' store until Save runs.
                Me("Server") = value
            End Set
        End Property
        
        ''' <summary>
        ''' The port on 127.0.0.1 where the link Server listens for the simulator's side.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10352")>  _
        Public Property serverport() As Integer
            Get
                ' The default "10352" is stored as text and converted to Integer when first read.
                Return CType(Me("serverport"),Integer)
            End Get
            Set
                Me("serverport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RTV(Hauptrepository)")>  _
        Public Property autoenterprise() As String
            Get
                ' A plain string with no validation; any text, including an empty string, is
                ' accepted and stored.
                Return CType(Me("autoenterprise"),String)
            End Get
            Set
                Me("autoenterprise") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MediumTurquoise")>  _
        Public Property cl_good() As Global.System.Drawing.Color
            Get
                ' The default color name is converted into a Color through the type's converter,
                ' so a renamed or misspelled name in the attribute only fails when first read.
                Return CType(Me("cl_good"),Global.System.Drawing.Color)
            End Get
            Set
                Me("cl_good") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DarkViolet")>  _
        Public Property cl_late() As Global.System.Drawing.Color
            Get
                Return CType(Me("cl_late"),Global.System.Drawing.Color)
            End Get
            Set
                Me("cl_late") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DeepPink")>  _
        Public Property cl_earl() As Global.System.Drawing.Color
            Get
                Return CType(Me("cl_earl"),Global.System.Drawing.Color)
            End Get
            Set
                Me("cl_earl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("60")>  _
        Public Property timediff_norm() As Integer
            Get
                ' Defaults to 60; the setter performs no range check, so zero or negative values
                ' are stored as given.
                Return CType(Me("timediff_norm"),Integer)
            End Get
            Set
                Me("timediff_norm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("120")>  _
        Public Property timediff_full() As Integer
            Get
                ' Defaults to 120, twice timediff_norm's default, but nothing in this class
                ' enforces any ordering between the two values.
                Return CType(Me("timediff_full"),Integer)
            End Get
            Set
                Me("timediff_full") = value
            End Set
        End Property
        
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        ''' <summary>
        ''' HideModuleName lets callers write My.Settings without naming this module.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.NormeTro.My.MySettings
            Get
                ' Goes through Default rather than the field, so using My.Settings also triggers
                ' the one-time shutdown hook.
                Return Global.NormeTro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
