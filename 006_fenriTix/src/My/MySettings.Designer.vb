Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.8.1.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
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
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:49634/dalbeNiaWS/AppWSInterface/raldanexPublicService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_raldanexPublicService_raldanexPublicService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_raldanexPublicService_raldanexPublicService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/raldanexReportService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_dalsaTro_raldanexReportService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_dalsaTro_raldanexReportService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/obriLia.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_talveVio_obriLia() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_talveVio_obriLia"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/raldanexUrlService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_raldanexUrlServer_raldanexUrlService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_raldanexUrlServer_raldanexUrlService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/Public/sydetoTransferService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_raldanexTransferService_sydetoTransferService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_raldanexTransferService_sydetoTransferService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/api/locklogservice.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_LockLogService_LockLogService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_LockLogService_LockLogService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/CalendarService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_CalendarService_CalendarService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_CalendarService_CalendarService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/LockService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_LockService_LockService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_LockService_LockService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/NetworkModuleService.asm" & _ 
            "x")>  _
        Public ReadOnly Property dalbeNia_bus_ws_NetWorkModuleService_NetWorkModuleService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_NetWorkModuleService_NetWorkModuleService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/PersonRoleService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_PersonRoleService_PersonRoleService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_PersonRoleService_PersonRoleService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/LockGroupService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_LockGroupService_LockGroupService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_LockGroupService_LockGroupService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/PersonService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_PersonService_PersonService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_PersonService_PersonService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/ZoneService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_ZoneService_ZoneService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_ZoneService_ZoneService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/sydeto.manager.server.ws/AppWSInterface/Api/KeyService.asmx")>  _
        Public ReadOnly Property dalbeNia_bus_ws_KeyService_KeyService() As String
            Get
                Return CType(Me("dalbeNia_bus_ws_KeyService_KeyService"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.fenriTix.My.MySettings
            Get
                Return Global.fenriTix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
