Namespace My
    
    ''' <summary>
    ''' The application settings of this part: the addresses of the two services. Their defaults
    ''' point at the stand-in on this machine; the applicationSettings section of the program's
    ''' config file points them elsewhere.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8088/StationCatalogService")>  _
        Public ReadOnly Property BASINS_D4EMSTORETDataExtension_StationCatalogService_StationCatalogService() As String
            Get
                Return CType(Me("BASINS_D4EMSTORETDataExtension_StationCatalogService_StationCatalogService"), String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8088/WatershedSummaryService")>  _
        Public ReadOnly Property BASINS_D4EMSTORETDataExtension_WatershedSummaryService_WatershedSummaryService() As String
            Get
                Return CType(Me("BASINS_D4EMSTORETDataExtension_WatershedSummaryService_WatershedSummaryService"), String)
            End Get
        End Property
    End Class
End Namespace
