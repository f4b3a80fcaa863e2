' Holds the state and commands that a WPF main window binds to, as a view model derived from
' AbstractViewModel. It owns four child view models, each built with a reference back to this
' instance, and it creates a BusinessLogicHost the first time BusinessLogic is read. Typed
' DataTables are exposed for grids and are filled in place, because the table references never
' change. Most window, hint, log, license and version values are dependency properties whose
' setters also raise PropertyChanged through CallRaiseEvent. The constructor assigns the ICommand
' properties, and it runs after the field initializers have already created the child view models.
Imports System.Windows
Imports System.Windows.Input
Imports System.Windows.Media

Namespace RalroRix.ViewModel
''' <summary>
''' The base class provides GetValue, SetValue and CallRaiseEvent, which every dependency-property
''' wrapper below relies on; BusinessLogic overrides a member declared there.
''' </summary>
Public Class MainWindowV2ViewModel
    Inherits RalroRixUtil.ViewModel.AbstractViewModel

    ''' <summary>
    ''' Backing store for AppWndProc; it holds whatever delegate was last assigned, including
    ''' Nothing, and nothing here invokes it.
    ''' </summary>
    Private WndProc As RalroRixUtil.Archiver.Helper.IArchiveHelper.WndProcDelegate
    ''' <summary>
    ''' Stays Nothing until the BusinessLogic getter first runs; nothing else assigns it.
    ''' </summary>
    Private _model As BusinessLogicHost

    ''' <summary>
    ''' Instance field initializers run before the constructor body, so these child view models
    ''' receive Me while every command property is still Nothing; a child constructor that reads
    ''' those commands would see Nothing.
    ''' </summary>
    Private _extractTab As MainWindowV2ExtractTabViewModel = New MainWindowV2ExtractTabViewModel(Me)
    Private _compressTab As MainWindowV2CompressTabViewModel = New MainWindowV2CompressTabViewModel(Me)
    Private _fileCompTab As MainWindowV2FileCompTabViewModel = New MainWindowV2FileCompTabViewModel(Me)
    ''' <summary>
    ''' Each of these four children is created once per window view model, and the read-only
    ''' properties below only return it, so bindings can hold the reference for the window's
    ''' lifetime.
    ''' </summary>
    Private _association As MainWindowV2AssociationViewModel = New MainWindowV2AssociationViewModel(Me)
#Region "プロパティ"
    ''' <summary>
    ''' A plain CLR property with no dependency property and no PropertyChanged call, so a binding
    ''' does not see a later assignment; set it before anything reads it.
    ''' </summary>
    Public Property AppWndProc As RalroRixUtil.Archiver.Helper.IArchiveHelper.WndProcDelegate
        Get
            Return WndProc
        End Get
        Set(value As RalroRixUtil.Archiver.Helper.IArchiveHelper.WndProcDelegate)
            WndProc = value
        End Set
    End Property

    ''' <summary>
    ''' ビジネスロジック
    ''' </summary>
    Public Overrides ReadOnly Property BusinessLogic() As RalroRixUtil.BusinessLogic.AbstractBusinessLogic
        Get
            ' The first read creates the host and passes this view model to it, and later reads
            ' return that same instance.
            If _model Is Nothing Then
                _model = New BusinessLogicHost(Me)
            End If

            ' The declared return type is the abstract base, so callers that need
            ' BusinessLogicHost members must cast.
            Return _model
        End Get
    End Property

        ''' <summary>
        ''' Returns the instance created by the field initializer; it is never replaced.
        ''' </summary>
        Public ReadOnly Property ExtractTab As MainWindowV2ExtractTabViewModel
            Get
                Return _extractTab
            End Get
        End Property

        Public ReadOnly Property CompressTab As MainWindowV2CompressTabViewModel
            Get
                Return _compressTab
            End Get
        End Property

        Public ReadOnly Property FileCompTab As MainWindowV2FileCompTabViewModel
            Get
                Return _fileCompTab
            End Get
        End Property

    ''' <summary>
    ''' Like the tab properties, it returns the one instance built at construction, which was handed
    ''' this view model.
    ''' </summary>
    Public ReadOnly Property Association As MainWindowV2AssociationViewModel
        Get
            Return _association
        End Get
    End Property

#Region "ビジネスプロパティ"


    ''' <summary>
    ''' Read-only auto-properties with initializers give each view model its own empty typed table;
    ''' because the reference never changes, grids bound to it follow row changes made in place and
    ''' need no property notification.
    ''' </summary>
    Public ReadOnly Property ExtractStatus As RalroRixUtil.DataSet.DataGridDataSet.dtExtractStatusDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtExtractStatusDataTable

    ''' <summary>
    ''' Same pattern as the other tables: callers add or clear rows on this instance, because the
    ''' property cannot be reassigned.
    ''' </summary>
    Public ReadOnly Property CodePage As RalroRixUtil.DataSet.DataGridDataSet.dtCodePageDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtCodePageDataTable

    Public ReadOnly Property ExtractCreateFolder As RalroRixUtil.DataSet.DataGridDataSet.dtExtractCreateFolderDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtExtractCreateFolderDataTable

    Public ReadOnly Property ExtractAddName As RalroRixUtil.DataSet.DataGridDataSet.dtExtractAddNameDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtExtractAddNameDataTable

    Public ReadOnly Property ExtractFolderRestore As RalroRixUtil.DataSet.DataGridDataSet.dtExtractFolderRestoreDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtExtractFolderRestoreDataTable

    Public ReadOnly Property ExtractExcludeType As RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtExtractExcludeTypeDataTable

    ''' <summary>
    ''' The compress-side tables start empty like the extract-side ones; all of them are created
    ''' before the constructor body runs.
    ''' </summary>
    Public ReadOnly Property CompressStatus As RalroRixUtil.DataSet.DataGridDataSet.dtCompressStatusDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtCompressStatusDataTable

    Public ReadOnly Property CompressFormat As RalroRixUtil.DataSet.DataGridDataSet.dtFormatDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtFormatDataTable

    Public ReadOnly Property CompressGroup As RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupDataTable

    Public ReadOnly Property CompressFeature As RalroRixUtil.DataSet.DataGridDataSet.dtCompressFeatureDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtCompressFeatureDataTable

    Public ReadOnly Property CompressSupportPassword As RalroRixUtil.DataSet.DataGridDataSet.dtSupportPasswordDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtSupportPasswordDataTable

    ''' <summary>
    ''' The last of the grid tables; all of them share the typed DataGridDataSet definitions.
    ''' </summary>
    Public ReadOnly Property CompressFileFormat As RalroRixUtil.DataSet.DataGridDataSet.dtFileFormatDataTable = New RalroRixUtil.DataSet.DataGridDataSet.dtFileFormatDataTable

#End Region

#Region "コマンド"
    ''' <summary>
    ''' Command properties are plain auto-properties with no change notification, so the constructor
    ''' assigns them before any view binds; reassigning one later would not reach existing bindings.
    ''' </summary>
    Public Property Initialize As ICommand

    Public Property Loaded As ICommand

    Public Property ContentRendered As ICommand

    Public Property Closed As ICommand

    Public Property SelectedTabChanged As ICommand

    Public Property LogViewerOpen As ICommand

    Public Property VersionInitialize As ICommand

    Public Property VersionViewLicense As ICommand

    Public Property SettingLangage As ICommand

    Public Property ApplicationEnd As ICommand

    Public Property TabSelectionChanged As ICommand

    Public Property FileNameError As ICommand

    Public Property WebHelp As ICommand

    Public Property LowCpuChange As ICommand

    Public Property LicensePurchase As ICommand

    Public Property HighPerformanceChange As ICommand

    Public Property WindowStatusMinChange As ICommand

    Public Property ExpandedStatusChange As ICommand

    Public Property ShowXmlMessage As ICommand

#End Region

    ''' <summary>
    ''' ウィンドウの幅
    ''' </summary>
    Public Shared ReadOnly WidthProperty As DependencyProperty = _
    DependencyProperty.Register("Width", GetType(Double), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Wrapper pattern used throughout: the value lives in the dependency property and the setter
    ''' also raises PropertyChanged with the same name. With no default in the metadata, WPF uses
    ''' the type default, so Width reads 0.0 until it is set.
    ''' </summary>
    Public Property Width As Double
        Get
            ' The property is registered as Double, so GetValue returns a boxed Double and the
            ' DirectCast cannot fail.
            Return DirectCast(GetValue(WidthProperty), Double)
        End Get
        Set(value As Double)
            SetValue(WidthProperty, value)
            ' Raised on every call through this setter, even when the value is unchanged; a
            ' SetValue made elsewhere on WidthProperty skips this call.
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("Width"))
        End Set
    End Property

    ''' <summary>
    ''' ウィンドウの高さ
    ''' </summary>
    Public Shared ReadOnly HeightProperty As DependencyProperty = _
    DependencyProperty.Register("Height", GetType(Double), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' The registered name, the CLR property name and the string passed to CallRaiseEvent must stay
    ''' identical; renaming only one of them breaks name-based bindings.
    ''' </summary>
    Public Property Height As Double
        Get
            Return DirectCast(GetValue(HeightProperty), Double)
        End Get
        Set(value As Double)
            SetValue(HeightProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("Height"))
        End Set
    End Property

    ''' <summary>
    ''' アイコンイメージ
    ''' </summary>
    Public Shared ReadOnly IconImageProperty As DependencyProperty = _
    DependencyProperty.Register("IconImage", GetType(ImageSource), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' A reference-type property with no metadata default, so it reads Nothing until an image is
    ''' assigned.
    ''' </summary>
    Public Property IconImage As ImageSource
        Get
            Return DirectCast(GetValue(IconImageProperty), ImageSource)
        End Get
        Set(value As ImageSource)
            SetValue(IconImageProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("IconImage"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントのバルーンのオープン状態
    ''' </summary>
    Public Shared ReadOnly IsExpandedHintProperty As DependencyProperty = _
    DependencyProperty.Register("IsExpandedHint", GetType(Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' A Boolean dependency property with no metadata default, so it starts as False.
    ''' </summary>
    Public Property IsExpandedHint As Boolean
        Get
            Return DirectCast(GetValue(IsExpandedHintProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(IsExpandedHintProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("IsExpandedHint"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの１行目
    ''' </summary>
    Public Shared ReadOnly HintLine0Property As DependencyProperty = _
    DependencyProperty.Register("HintLine0", GetType(Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' The four Boolean hint properties are numbered 0 to 3 and share their suffixes with HintText0
    ''' to HintText3; each starts as False.
    ''' </summary>
    Public Property HintLine0 As Boolean
        Get
            Return DirectCast(GetValue(HintLine0Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(HintLine0Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintLine0"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの２行目
    ''' </summary>
    Public Shared ReadOnly HintLine1Property As DependencyProperty = _
    DependencyProperty.Register("HintLine1", GetType(Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    Public Property HintLine1 As Boolean
        Get
            Return DirectCast(GetValue(HintLine1Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(HintLine1Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintLine1"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの3行目
    ''' </summary>
    Public Shared ReadOnly HintLine2Property As DependencyProperty = _
    DependencyProperty.Register("HintLine2", GetType(Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    Public Property HintLine2 As Boolean
        Get
            Return DirectCast(GetValue(HintLine2Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(HintLine2Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintLine2"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの4行目
    ''' </summary>
    Public Shared ReadOnly HintLine3Property As DependencyProperty = _
    DependencyProperty.Register("HintLine3", GetType(Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    Public Property HintLine3 As Boolean
        Get
            Return DirectCast(GetValue(HintLine3Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(HintLine3Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintLine3"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの１行目
    ''' </summary>
    Public Shared ReadOnly HintText0Property As DependencyProperty = _
    DependencyProperty.Register("HintText0", GetType(String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' The four string hint properties start as Nothing rather than an empty string, so a binding
    ''' consumer must tolerate Nothing.
    ''' </summary>
    Public Property HintText0 As String
        Get
            Return DirectCast(GetValue(HintText0Property), String)
        End Get
        Set(value As System.String)
            SetValue(HintText0Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintText0"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの２行目
    ''' </summary>
    Public Shared ReadOnly HintText1Property As DependencyProperty = _
    DependencyProperty.Register("HintText1", GetType(String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Same wrapper shape as HintText0, using its own registered property and notification name.
    ''' </summary>
    Public Property HintText1 As String
        Get
            Return DirectCast(GetValue(HintText1Property), String)
        End Get
        Set(value As System.String)
            SetValue(HintText1Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintText1"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの３行目
    ''' </summary>
    Public Shared ReadOnly HintText2Property As DependencyProperty = _
    DependencyProperty.Register("HintText2", GetType(String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    Public Property HintText2 As String
        Get
            Return DirectCast(GetValue(HintText2Property), String)
        End Get
        Set(value As System.String)
            SetValue(HintText2Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintText2"))
        End Set
    End Property

    ''' <summary>
    ''' ヒントの4行目
    ''' </summary>
    Public Shared ReadOnly HintText3Property As DependencyProperty = _
    DependencyProperty.Register("HintText3", GetType(String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' The last hint slot, index 3; no fifth slot is registered.
    ''' </summary>
    Public Property HintText3 As String
        Get
            Return DirectCast(GetValue(HintText3Property), String)
        End Get
        Set(value As System.String)
            SetValue(HintText3Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("HintText3"))
        End Set
    End Property


    ''' <summary>
    ''' ログレベル
    ''' </summary>
    Public Shared ReadOnly LogLevelIconProperty As DependencyProperty = _
    DependencyProperty.Register("LogLevelIcon", GetType(ImageSource), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' An ImageSource that reads Nothing until it is assigned, like IconImage.
    ''' </summary>
    Public Property LogLevelIcon As ImageSource
        Get
            Return DirectCast(GetValue(LogLevelIconProperty), ImageSource)
        End Get
        Set(value As ImageSource)
            SetValue(LogLevelIconProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("LogLevelIcon"))
        End Set
    End Property

    ''' <summary>
    ''' ログのタイム表示用文字
    ''' </summary>
    Public Shared ReadOnly LogTimeTextProperty As DependencyProperty = _
    DependencyProperty.Register("LogTimeText", GetType(String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' A string property that starts as Nothing; it is set independently of LogInfoText, and no
    ''' code here keeps the two in step.
    ''' </summary>
    Public Property LogTimeText As String
        Get
            Return DirectCast(GetValue(LogTimeTextProperty), String)
        End Get
        Set(value As System.String)
            SetValue(LogTimeTextProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("LogTimeText"))
        End Set
    End Property

    ''' <summary>
    ''' ログの情報表示用文字
    ''' </summary>
    Public Shared ReadOnly LogInfoTextProperty As DependencyProperty = _
    DependencyProperty.Register("LogInfoText", GetType(System.String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' The property is registered with GetType(System.String), which is the same type as String in
    ''' the other registrations.
    ''' </summary>
    Public Property LogInfoText As System.String
        Get
            Return DirectCast(GetValue(LogInfoTextProperty), String)
        End Get
        Set(value As System.String)
            SetValue(LogInfoTextProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("LogInfoText"))
        End Set
    End Property

    ''' <summary>
    ''' ライセンスステータス
    ''' </summary>
    Public Shared ReadOnly LicenseStatusIconProperty As DependencyProperty = _
    DependencyProperty.Register("LicenseStatusIcon", GetType(ImageSource), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' The icon and the text for license status are separate properties, so updating one does not
    ''' touch the other.
    ''' </summary>
    Public Property LicenseStatusIcon As ImageSource
        Get
            Return DirectCast(GetValue(LicenseStatusIconProperty), ImageSource)
        End Get
        Set(value As ImageSource)
            SetValue(LicenseStatusIconProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("LicenseStatusIcon"))
        End Set
    End Property

    ''' <summary>
    ''' ライセンスステータス
    ''' </summary>
    Public Shared ReadOnly LicenseStatusTextProperty As DependencyProperty = _
    DependencyProperty.Register("LicenseStatusText", GetType(String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Reads Nothing until set, like the other string properties.
    ''' </summary>
    Public Property LicenseStatusText As String
        Get
            Return DirectCast(GetValue(LicenseStatusTextProperty), String)
        End Get
        Set(value As System.String)
            SetValue(LicenseStatusTextProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("LicenseStatusText"))
        End Set
    End Property

    ''' <summary>
    ''' 選択中タブのインデックス
    ''' </summary>
    Public Shared ReadOnly SelectedTabIndexProperty As DependencyProperty = _
    DependencyProperty.Register("SelectedTabIndex", GetType(System.Int32), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Registered as Int32 with no default, so it reads 0 until set; the value is not range-checked
    ''' here.
    ''' </summary>
    Public Property SelectedTabIndex As System.Int32
        Get
            Return DirectCast(GetValue(SelectedTabIndexProperty), Integer)
        End Get
        Set(value As System.Int32)
            SetValue(SelectedTabIndexProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("SelectedTabIndex"))
        End Set
    End Property

    ''' <summary>
    ''' ウィンドウサイズの状態
    ''' </summary>
    Public Shared ReadOnly WindowSizeProperty As DependencyProperty = _
    DependencyProperty.Register("WindowSize", GetType(System.Windows.WindowState), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' With no metadata default, WPF uses the enum's zero value, so this reads WindowState.Normal
    ''' until set.
    ''' </summary>
    Public Property WindowSize As System.Windows.WindowState
        Get
            Return DirectCast(GetValue(WindowSizeProperty), System.Windows.WindowState)
        End Get
        Set(value As System.Windows.WindowState)
            SetValue(WindowSizeProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("WindowSize"))
        End Set
    End Property

    ''' <summary>
    ''' 使用している外部コンポーネント
    ''' </summary>
    Public Shared ReadOnly ComponentsKey As DependencyPropertyKey = _
        DependencyProperty.RegisterReadOnly(
        "Components",
        GetType(RalroRix.UtilUtilClass.SoftwareLicenseCollection),
        GetType(RalroRix.ViewModel.MainWindowV2ViewModel),
        New FrameworkPropertyMetadata(New RalroRix.UtilUtilClass.SoftwareLicenseCollection(),
                                      FrameworkPropertyMetadataOptions.None))
    ''' <summary>
    ''' Shared field initializers run in textual order, so this must stay after ComponentsKey; if it
    ''' were placed before it, ComponentsKey would still be Nothing and the access would throw.
    ''' </summary>
    Public Shared ReadOnly ComponentsProperty As DependencyProperty = ComponentsKey.DependencyProperty

    ''' <summary>
    ''' The metadata default is a single collection created when the key is registered, and every
    ''' view model instance reads that same object until its own setter replaces it.
    ''' </summary>
    Public Property Components As RalroRix.UtilUtilClass.SoftwareLicenseCollection
        Get
            Return CType(GetValue(ComponentsProperty), RalroRix.UtilUtilClass.SoftwareLicenseCollection)
        End Get
        Set(value As RalroRix.UtilUtilClass.SoftwareLicenseCollection)
            ' A read-only dependency property can only be written through its key; calling
            ' SetValue with ComponentsProperty would throw InvalidOperationException. This setter
            ' does not call CallRaiseEvent.
            SetValue(ComponentsKey, value)
        End Set
    End Property

    ''' <summary>
    ''' 本体のプロダクト名
    ''' </summary>
    Public Shared ReadOnly ThisProductProperty As DependencyProperty = _
    DependencyProperty.Register("ThisProduct", GetType(System.String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    Public Property ThisProduct As System.String
        Get
            Return DirectCast(GetValue(ThisProductProperty), String)
        End Get
        Set(value As System.String)
            SetValue(ThisProductProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ThisProduct"))
        End Set
    End Property

    ''' <summary>
    ''' バージョン
    ''' </summary>
    Public Shared ReadOnly ThisVersionProperty As DependencyProperty = _
    DependencyProperty.Register("ThisVersion", GetType(System.String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Holds the version as a string, with no parsing or format check at this point.
    ''' </summary>
    Public Property ThisVersion As System.String
        Get
            Return DirectCast(GetValue(ThisVersionProperty), String)
        End Get
        Set(value As System.String)
            SetValue(ThisVersionProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ThisVersion"))
        End Set
    End Property

    ''' <summary>
    ''' 著作権
    ''' </summary>
    Public Shared ReadOnly ThisCopyRightProperty As DependencyProperty = _
    DependencyProperty.Register("ThisCopyRight", GetType(System.String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    Public Property ThisCopyRight As System.String
        Get
            Return DirectCast(GetValue(ThisCopyRightProperty), String)
        End Get
        Set(value As System.String)
            SetValue(ThisCopyRightProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ThisCopyRight"))
        End Set
    End Property

    ''' <summary>
    ''' Licence文字
    ''' </summary>
    Public Shared ReadOnly ThisLicenseProperty As DependencyProperty = _
    DependencyProperty.Register("ThisLicense", GetType(System.String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Same string wrapper pattern, with no default value and no validation.
    ''' </summary>
    Public Property ThisLicense As System.String
        Get
            Return DirectCast(GetValue(ThisLicenseProperty), String)
        End Get
        Set(value As System.String)
            SetValue(ThisLicenseProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ThisLicense"))
        End Set
    End Property

    ''' <summary>
    ''' 負荷軽減
    ''' </summary>
    Public Shared ReadOnly CpuPriorityProperty As DependencyProperty = _
    DependencyProperty.Register("CpuPriority", GetType(System.Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' A Boolean flag that starts as False; flipping it here only stores the value and raises
    ''' notification.
    ''' </summary>
    Public Property CpuPriority As System.Boolean
        Get
            Return DirectCast(GetValue(CpuPriorityProperty), Boolean)
        End Get
        Set(value As System.Boolean)
            SetValue(CpuPriorityProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("CpuPriority"))
        End Set
    End Property

    ''' <summary>
    ''' リボンメニュー最小化フラグ
    ''' </summary>
    Public Shared ReadOnly IsRibbonMinisizedProperty As DependencyProperty = _
    DependencyProperty.Register("IsRibbonMinisized", GetType(System.Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Starts as False, like the other Boolean properties with no metadata default.
    ''' </summary>
    Public Property IsRibbonMinisized As System.Boolean
        Get
            Return DirectCast(GetValue(IsRibbonMinisizedProperty), Boolean)
        End Get
        Set(value As System.Boolean)
            SetValue(IsRibbonMinisizedProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("IsRibbonMinisized"))
        End Set
    End Property

    ''' <summary>
    ''' リボンメニュークリックチェック
    ''' </summary>
    Public Shared ReadOnly IsRibbonQuickAccessToolBarOnTopProperty As DependencyProperty = _
    DependencyProperty.Register("IsRibbonQuickAccessToolBarOnTop", GetType(System.Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Same Boolean wrapper pattern, with its own notification name.
    ''' </summary>
    Public Property IsRibbonQuickAccessToolBarOnTop As System.Boolean
        Get
            Return DirectCast(GetValue(IsRibbonQuickAccessToolBarOnTopProperty), Boolean)
        End Get
        Set(value As System.Boolean)
            SetValue(IsRibbonQuickAccessToolBarOnTopProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("IsRibbonQuickAccessToolBarOnTop"))
        End Set
    End Property

    ''' <summary>
    ''' 関連アプリボタン
    ''' </summary>
    Public Shared ReadOnly BackstageRelationProperty As DependencyProperty = _
    DependencyProperty.Register("BackstageRelation", GetType(System.Windows.Visibility), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Visibility.Visible is the enum's zero value, so with no metadata default this reads Visible
    ''' until set.
    ''' </summary>
    Public Property BackstageRelation As System.Windows.Visibility
        Get
            Return DirectCast(GetValue(BackstageRelationProperty), System.Windows.Visibility)
        End Get
        Set(value As System.Windows.Visibility)
            SetValue(BackstageRelationProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("BackstageRelation"))
        End Set
    End Property

    ''' <summary>
    ''' 今すぐ購入ボタン
    ''' </summary>
    Public Shared ReadOnly BackstagePurchaseProperty As DependencyProperty = _
    DependencyProperty.Register("BackstagePurchase", GetType(System.Windows.Visibility), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
    ''' <summary>
    ''' Also starts as Visibility.Visible, because no default is supplied; hiding it requires an
    ''' explicit set.
    ''' </summary>
    Public Property BackstagePurchase As System.Windows.Visibility
        Get
            Return DirectCast(GetValue(BackstagePurchaseProperty), System.Windows.Visibility)
        End Get
        Set(value As System.Windows.Visibility)
            SetValue(BackstagePurchaseProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("BackstagePurchase"))
        End Set
    End Property

    ''' <summary>
    ''' デバックモード
    ''' </summary>
    Public Shared ReadOnly IsDebugModeKey As DependencyPropertyKey = _
        DependencyProperty.RegisterReadOnly(
        "IsDebugMode",
        GetType(System.Boolean),
        GetType(MainWindowV2ViewModel),
        New FrameworkPropertyMetadata(AppContext.AppInfo.DebugMode,
                                      FrameworkPropertyMetadataOptions.None))
    ''' <summary>
    ''' Must follow IsDebugModeKey for the same ordering reason as ComponentsProperty. Its default
    ''' comes from AppContext.AppInfo.DebugMode, read once when the shared fields initialize, so
    ''' later changes to that value do not alter the default.
    ''' </summary>
    Public Shared ReadOnly IsDebugModeProperty As DependencyProperty = IsDebugModeKey.DependencyProperty

    ''' <summary>
    ''' The Obsolete attribute makes compiler warnings appear where code uses this property; it
    ''' still reads and writes through the read-only key.
    ''' </summary>
    <Obsolete()>
    Public Property IsDebugMode As Boolean
        Get
            Return DirectCast(GetValue(IsDebugModeProperty), Boolean)
        End Get
        Set(value As Boolean)
            ' Writes a per-instance value through the key, which overrides the shared default
            ' taken from AppInfo for this instance only.
            SetValue(IsDebugModeKey, value)
        End Set
    End Property

        ''' <summary>
        ''' ストア版
        ''' </summary>
        Public Shared ReadOnly IsStoreAppKey As DependencyPropertyKey =
            DependencyProperty.RegisterReadOnly(
            "IsStoreApp",
            GetType(System.Boolean),
            GetType(MainWindowV2ViewModel),
            New FrameworkPropertyMetadata(AppContext.AppInfo.IsStoreApp,
                                          FrameworkPropertyMetadataOptions.None))
        ''' <summary>
        ''' Ordered after IsStoreAppKey. Its default is copied from AppContext.AppInfo.IsStoreApp
        ''' once, when the type's shared fields initialize.
        ''' </summary>
        Public Shared ReadOnly IsStoreAppProperty As DependencyProperty = IsStoreAppKey.DependencyProperty

        ''' <summary>
        ''' Marked Obsolete like IsDebugMode, so uses produce compiler warnings; access still goes
        ''' through the read-only key.
        ''' </summary>
        <Obsolete()>
        Public Property IsStoreApp As Boolean
            Get
                Return DirectCast(GetValue(IsStoreAppProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsStoreAppKey, value)
            End Set
        End Property

        ''' <summary>
        ''' 高負荷状態
        ''' </summary>
        Public Shared ReadOnly IsHighPerformanceProperty As DependencyProperty =
        DependencyProperty.Register("IsHighPerformance", GetType(System.Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
        ''' <summary>
        ''' A Boolean that starts as False; this property is separate from CpuPriority, and nothing
        ''' here links the two.
        ''' </summary>
        Public Property IsHighPerformance As System.Boolean
            Get
                Return DirectCast(GetValue(IsHighPerformanceProperty), Boolean)
            End Get
            Set(value As System.Boolean)
                SetValue(IsHighPerformanceProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("IsHighPerformance"))
            End Set
        End Property

        ''' <summary>
        ''' ウィンドウステータスがMINの時True
        ''' </summary>
        Public Shared ReadOnly IsWindowStatusMinProperty As DependencyProperty =
        DependencyProperty.Register("IsWindowStatusMin", GetType(System.Boolean), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())
        ''' <summary>
        ''' Starts as False, so it does not follow WindowSize automatically; any link between the
        ''' two has to be made by whoever sets them.
        ''' </summary>
        Public Property IsWindowStatusMin As System.Boolean
            Get
                Return DirectCast(GetValue(IsWindowStatusMinProperty), Boolean)
            End Get
            Set(value As System.Boolean)
                SetValue(IsWindowStatusMinProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("IsWindowStatusMin"))
            End Set
        End Property

#End Region

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Each command is given an action, a predicate that returns True for any argument, and
            ' this view model. The body runs after the field initializers, so the child view
            ' models already exist when the commands are assigned.
            Me.Initialize = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.Loaded = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.ContentRendered = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.Closed = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.SelectedTabChanged = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.LogViewerOpen = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.VersionInitialize = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.VersionViewLicense = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.SettingLangage = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.ApplicationEnd = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.TabSelectionChanged = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.FileNameError = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            ' The assignment order here differs from the declaration order, but each command is
            ' independent, so the order has no effect.
            Me.ShowXmlMessage = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.WebHelp = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.LowCpuChange = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.LicensePurchase = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.HighPerformanceChange = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            Me.WindowStatusMinChange = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)

            ' The last command assigned; after this line every declared ICommand property is
            ' non-Nothing, so views can bind to any of them.
            Me.ExpandedStatusChange = New GenericCommand(
            Sub()

            End Sub,
            Function(obj) True,
            Me)
        End Sub

    End Class
End Namespace
