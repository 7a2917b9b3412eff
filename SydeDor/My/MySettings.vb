Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' One shared instance serves every reader; Synchronized wraps it so that reads from
        ''' several threads go through one lock. Each setting below is application-scoped and
        ''' read-only.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2.0")>  _
        Public ReadOnly Property Programversion() As String
            Get
                ' Me(name) looks the setting up by its name. The value comes from the
                ' application's configuration when that file defines it, and otherwise from the
                ' DefaultSettingValue attribute above the property.
                Return CType(Me("Programversion"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15.12.2026")>  _
        Public ReadOnly Property Erstelldatum() As String
            Get
                Return CType(Me("Erstelldatum"),String)
            End Get
        End Property
        
        ''' <summary>
        ''' isNewestVersion turns this text into a number with CInt and compares it with the
        ''' server's number. For example, a server answer of "3" against "2" means the program is
        ''' not the newest. Text that is not a whole number makes CInt throw inside that method's
        ''' Try, so the program then counts as newest.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public ReadOnly Property update_version() As String
            Get
                Return CType(Me("update_version"),String)
            End Get
        End Property
        
        ''' <summary>
        ''' The address of the update server that isNewestVersion and update ask. Empty means none:
        ''' the programs then start without asking.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property updateserver() As String
            Get
                ' With the default "", isNewestVersion returns True before it builds any address,
                ' so no request is made.
                Return CType(Me("updateserver"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.SydeDor.My.MySettings
            Get
                ' My.Settings and MySettings.Default are the same shared instance, so a value read
                ' through either path is the same.
                Return Global.SydeDor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
