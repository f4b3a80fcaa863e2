Option Strict On
Option Explicit On


Namespace RalroRix
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.2.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public ReadOnly Property EnableMultithread() As String
            Get
                Return CType(Me("EnableMultithread"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("14")>  _
        Public ReadOnly Property StoragePeriodOfTheLog() As String
            Get
                Return CType(Me("StoragePeriodOfTheLog"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public ReadOnly Property MaximumThreadCount() As String
            Get
                Return CType(Me("MaximumThreadCount"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public ReadOnly Property DebugMode() As String
            Get
                Return CType(Me("DebugMode"),String)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SettingExtract() As String
            Get
                Return CType(Me("SettingExtract"),String)
            End Get
            Set
                Me("SettingExtract") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Language() As String
            Get
                Return CType(Me("Language"),String)
            End Get
            Set
                Me("Language") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RibbonCollapsed() As String
            Get
                Return CType(Me("RibbonCollapsed"),String)
            End Get
            Set
                Me("RibbonCollapsed") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RibbonQuickAccessToolBarOnTop() As String
            Get
                Return CType(Me("RibbonQuickAccessToolBarOnTop"),String)
            End Get
            Set
                Me("RibbonQuickAccessToolBarOnTop") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RibbonMinisized() As String
            Get
                Return CType(Me("RibbonMinisized"),String)
            End Get
            Set
                Me("RibbonMinisized") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800,600")>  _
        Public Property MainWindowSize() As String
            Get
                Return CType(Me("MainWindowSize"),String)
            End Get
            Set
                Me("MainWindowSize") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("600,525")>  _
        Public Property ArchiveViewerSize() As String
            Get
                Return CType(Me("ArchiveViewerSize"),String)
            End Get
            Set
                Me("ArchiveViewerSize") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MainWindowTabSelected() As String
            Get
                Return CType(Me("MainWindowTabSelected"),String)
            End Get
            Set
                Me("MainWindowTabSelected") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SettingCompress() As String
            Get
                Return CType(Me("SettingCompress"),String)
            End Get
            Set
                Me("SettingCompress") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SettingFileComp() As String
            Get
                Return CType(Me("SettingFileComp"),String)
            End Get
            Set
                Me("SettingFileComp") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public ReadOnly Property IsStoreApp() As String
            Get
                Return CType(Me("IsStoreApp"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EnableLowCpuMode() As String
            Get
                Return CType(Me("EnableLowCpuMode"),String)
            End Get
            Set
                Me("EnableLowCpuMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property IsHighPerformance() As String
            Get
                Return CType(Me("IsHighPerformance"),String)
            End Get
            Set
                Me("IsHighPerformance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IsWindowStatusMin() As String
            Get
                Return CType(Me("IsWindowStatusMin"),String)
            End Get
            Set
                Me("IsWindowStatusMin") = value
            End Set
        End Property
    End Class
End Namespace

<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module SettingsAccessor
    
    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
    Friend ReadOnly Property Settings() As Global.RalroRix.MySettings
        Get
            Return Global.RalroRix.MySettings.Default
        End Get
    End Property
End Module
