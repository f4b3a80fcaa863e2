Namespace RalroRix
<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.3.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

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

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public ReadOnly Property EnableMultithread() As Boolean
        Get
            Return CType(Me("EnableMultithread"), Boolean)
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property SettingExtract() As String
        Get
            Return CType(Me("SettingExtract"), String)
        End Get
        Set(value As String)
            Me("SettingExtract") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Language() As String
        Get
            Return CType(Me("Language"), String)
        End Get
        Set(value As String)
            Me("Language") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property RibbonQuickAccessToolBarOnTop() As Boolean
        Get
            Return CType(Me("RibbonQuickAccessToolBarOnTop"), Boolean)
        End Get
        Set(value As Boolean)
            Me("RibbonQuickAccessToolBarOnTop") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property RibbonMinisized() As Boolean
        Get
            Return CType(Me("RibbonMinisized"), Boolean)
        End Get
        Set(value As Boolean)
            Me("RibbonMinisized") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("800,600")> _
    Public Property MainWindowSize() As Global.System.Windows.Size
        Get
            Return CType(Me("MainWindowSize"), Global.System.Windows.Size)
        End Get
        Set(value As Global.System.Windows.Size)
            Me("MainWindowSize") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("600,525")> _
    Public Property ArchiveViewerSize() As Global.System.Windows.Size
        Get
            Return CType(Me("ArchiveViewerSize"), Global.System.Windows.Size)
        End Get
        Set(value As Global.System.Windows.Size)
            Me("ArchiveViewerSize") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property MainWindowTabSelected() As Integer
        Get
            Return CType(Me("MainWindowTabSelected"), Integer)
        End Get
        Set(value As Integer)
            Me("MainWindowTabSelected") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property SettingCompress() As String
        Get
            Return CType(Me("SettingCompress"), String)
        End Get
        Set(value As String)
            Me("SettingCompress") = value
        End Set
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("14")> _
    Public ReadOnly Property StoragePeriodOfTheLog() As Integer
        Get
            Return CType(Me("StoragePeriodOfTheLog"), Integer)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("8")> _
    Public ReadOnly Property MaximumThreadCount() As Integer
        Get
            Return CType(Me("MaximumThreadCount"), Integer)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public ReadOnly Property DebugMode() As Boolean
        Get
            Return CType(Me("DebugMode"), Boolean)
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property SettingFileComp() As String
        Get
            Return CType(Me("SettingFileComp"), String)
        End Get
        Set(value As String)
            Me("SettingFileComp") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property RibbonCollapsed() As String
        Get
            Return CType(Me("RibbonCollapsed"), String)
        End Get
        Set(value As String)
            Me("RibbonCollapsed") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property EnableLowCpuMode() As Boolean
        Get
            Return CType(Me("EnableLowCpuMode"), Boolean)
        End Get
        Set(value As Boolean)
            Me("EnableLowCpuMode") = value
        End Set
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public ReadOnly Property IsStoreApp() As Boolean
        Get
            Return CType(Me("IsStoreApp"), Boolean)
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property IsHighPerformance() As Boolean
        Get
            Return CType(Me("IsHighPerformance"), Boolean)
        End Get
        Set(value As Boolean)
            Me("IsHighPerformance") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property IsWindowStatusMin() As Boolean
        Get
            Return CType(Me("IsWindowStatusMin"), Boolean)
        End Get
        Set(value As Boolean)
            Me("IsWindowStatusMin") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property IsExpandedHint() As Boolean
        Get
            Return CType(Me("IsExpandedHint"), Boolean)
        End Get
        Set(value As Boolean)
            Me("IsExpandedHint") = value
        End Set
    End Property
End Class
End Namespace
