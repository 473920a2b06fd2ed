Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGe"& _ 
        "nerator", "12.0.0.0"),  _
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
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.[String])>  _
        Public Property internal_xml() As Global.System.Xml.Linq.XDocument
            Get
                Return CType(Me("internal_xml"),Global.System.Xml.Linq.XDocument)
            End Get
            Set
                Me("internal_xml") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property save_local() As Boolean
            Get
                Return CType(Me("save_local"),Boolean)
            End Get
            Set
                Me("save_local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property save_online() As Boolean
            Get
                Return CType(Me("save_online"),Boolean)
            End Get
            Set
                Me("save_online") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property flash_field_last() As String
            Get
                Return CType(Me("flash_field_last"),String)
            End Get
            Set
                Me("flash_field_last") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property first_time_setup_run() As Integer
            Get
                Return CType(Me("first_time_setup_run"),Integer)
            End Get
            Set
                Me("first_time_setup_run") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property loaded_transitions() As String
            Get
                Return CType(Me("loaded_transitions"),String)
            End Get
            Set
                Me("loaded_transitions") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property link_scale() As Boolean
            Get
                Return CType(Me("link_scale"),Boolean)
            End Get
            Set
                Me("link_scale") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property all_transitions() As String
            Get
                Return CType(Me("all_transitions"),String)
            End Get
            Set
                Me("all_transitions") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setting_set_file() As String
            Get
                Return CType(Me("setting_set_file"),String)
            End Get
            Set
                Me("setting_set_file") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property setting_last_scale_focus() As Integer
            Get
                Return CType(Me("setting_last_scale_focus"),Integer)
            End Get
            Set
                Me("setting_last_scale_focus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property flash_scene_last() As String
            Get
                Return CType(Me("flash_scene_last"),String)
            End Get
            Set
                Me("flash_scene_last") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property flash_tab_last() As Integer
            Get
                Return CType(Me("flash_tab_last"),Integer)
            End Get
            Set
                Me("flash_tab_last") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property flash_display_default() As Integer
            Get
                Return CType(Me("flash_display_default"),Integer)
            End Get
            Set
                Me("flash_display_default") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property file_list() As Global.System.Collections.ArrayList
            Get
                Return CType(Me("file_list"),Global.System.Collections.ArrayList)
            End Get
            Set
                Me("file_list") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.[String])>  _
        Public Property internal_settings() As Global.System.Xml.Linq.XDocument
            Get
                Return CType(Me("internal_settings"),Global.System.Xml.Linq.XDocument)
            End Get
            Set
                Me("internal_settings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property last_file() As String
            Get
                Return CType(Me("last_file"),String)
            End Get
            Set
                Me("last_file") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property recent_files() As Global.System.Collections.ArrayList
            Get
                Return CType(Me("recent_files"),Global.System.Collections.ArrayList)
            End Get
            Set
                Me("recent_files") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property reached_finals() As Boolean
            Get
                Return CType(Me("reached_finals"),Boolean)
            End Get
            Set
                Me("reached_finals") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.[String])>  _
        Public Property internal_images() As Global.System.Xml.Linq.XDocument
            Get
                Return CType(Me("internal_images"),Global.System.Xml.Linq.XDocument)
            End Get
            Set
                Me("internal_images") = value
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
        Friend ReadOnly Property Settings() As Global.NorroLia.My.MySettings
            Get
                Return Global.NorroLia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
