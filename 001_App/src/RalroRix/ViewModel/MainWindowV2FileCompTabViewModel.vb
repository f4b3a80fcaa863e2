Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Input
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
    ''' <summary>
    ''' ファイル圧縮タブのViewModel。ビジネスロジックはメイン画面のBusinessLogicHostで、コマンドは同名の
    ''' CompressTabLogicのメソッドを実行する(BusinessLogicHost.GetCommandLogic)。
    ''' </summary>
    Public Class MainWindowV2FileCompTabViewModel
        Inherits AbstractViewModel

        ''' <summary>
        ''' The parent main-window view model goes to the base class; BusinessLogic below reads it
        ''' back through Parent, so this tab shares the main screen's logic object instead of
        ''' holding its own.
        ''' </summary>
        Public Sub New(parent As MainWindowV2ViewModel)
            MyBase.New(parent)
        End Sub

        Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
            Get
                ' The parent's BusinessLogic is read again on every get and no copy is kept, so if
                ' the parent replaces its logic, this tab sees the new one at once.
                Return Parent.BusinessLogic
            End Get
        End Property

        ''' <summary>圧縮対象の一覧</summary>
        Public ReadOnly Property CompressFiles As New dtFileCompressTableDataTable

        ''' <summary>一覧の行(dcGuid)ごとの圧縮対象</summary>
        Public ReadOnly Property CompressFileDictionary As New ConcurrentDictionary(Of Guid, AbstractCompressItemModel)

        ''' <summary>一覧に登録済みのパス</summary>
        Public ReadOnly Property FileCheck As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>一覧でチェックされている行</summary>
        Public ReadOnly Property GridCheckedtems As List(Of dtFileCompressTableRow)
            Get
                ' The RowState test comes first because reading a column such as dcSelected on a
                ' Deleted row throws DeletedRowInaccessibleException; AndAlso stops before that
                ' read. ToList builds a new snapshot on each get, so changing the returned list
                ' never changes the table.
                Return CompressFiles.Where(Function(row) row.RowState <> DataRowState.Deleted AndAlso row.dcSelected).ToList()
            End Get
        End Property

        ''' <summary>一覧で選択されている行(画面が選択の変更時に入れる)</summary>
        Public Property GridSelectedRowViews As New List(Of DataRowView)

        ''' <summary>作成先: 指定したフォルダー</summary>
        Public Shared ReadOnly IsSettingTergetFolderProperty As DependencyProperty = DependencyProperty.Register("IsSettingTergetFolder", GetType(Boolean), GetType(MainWindowV2FileCompTabViewModel), New FrameworkPropertyMetadata())
        ''' <summary>
        ''' The setter writes the dependency property and then raises PropertyChanged through
        ''' CallRaiseEvent, so bindings on the DependencyProperty and listeners of that event are
        ''' both told.
        ''' </summary>
        Public Property IsSettingTergetFolder As Boolean
            Get
                ' The metadata gives no default, so WPF supplies False for a Boolean property and
                ' this DirectCast never meets Nothing.
                Return DirectCast(GetValue(IsSettingTergetFolderProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingTergetFolderProperty, value)
                ' The event uses a literal name, which must stay equal to the name given to
                ' DependencyProperty.Register if either one is renamed.
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingTergetFolder"))
            End Set
        End Property

        ''' <summary>作成先: 圧縮元と同じフォルダー</summary>
        Public Shared ReadOnly IsSettingArchiveFolderProperty As DependencyProperty = DependencyProperty.Register("IsSettingArchiveFolder", GetType(Boolean), GetType(MainWindowV2FileCompTabViewModel), New FrameworkPropertyMetadata())
        ''' <summary>
        ''' Nothing in this class stops this flag and IsSettingTergetFolder from being True at the
        ''' same time.
        ''' </summary>
        Public Property IsSettingArchiveFolder As Boolean
            Get
                Return DirectCast(GetValue(IsSettingArchiveFolderProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingArchiveFolderProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingArchiveFolder"))
            End Set
        End Property

        ''' <summary>既定の作成先フォルダー</summary>
        Public Shared ReadOnly SettingTargetFolderPathProperty As DependencyProperty = DependencyProperty.Register("SettingTargetFolderPath", GetType(String), GetType(MainWindowV2FileCompTabViewModel), New FrameworkPropertyMetadata())
        Public Property SettingTargetFolderPath As String
            Get
                ' For a String the unset default is Nothing, so readers must handle Nothing until
                ' a path has been set.
                Return DirectCast(GetValue(SettingTargetFolderPathProperty), String)
            End Get
            Set(value As String)
                SetValue(SettingTargetFolderPathProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("SettingTargetFolderPath"))
            End Set
        End Property

        ''' <summary>既定のパスワード</summary>
        Public Shared ReadOnly SettingDefaultPasswordValueProperty As DependencyProperty = DependencyProperty.Register("SettingDefaultPasswordValue", GetType(String), GetType(MainWindowV2FileCompTabViewModel), New FrameworkPropertyMetadata())
        Public Property SettingDefaultPasswordValue As String
            Get
                ' As with SettingTargetFolderPath, this is Nothing until a value is set.
                Return DirectCast(GetValue(SettingDefaultPasswordValueProperty), String)
            End Get
            Set(value As String)
                SetValue(SettingDefaultPasswordValueProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("SettingDefaultPasswordValue"))
            End Set
        End Property

        ''' <summary>
        ''' Each command gets Nothing for both delegates and this view model as owner. By the class
        ''' summary, the method that runs is found from the property name, so renaming a property
        ''' changes which CompressTabLogic method runs.
        ''' </summary>
        Public ReadOnly Property CompressPreviewDragOver As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressDragDrop As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressWebHelp As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressRemove As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressSelectFolder As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressPassword As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressSelectRowUnCompress As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressSelectRowCompressed As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressSelectRowError As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressSelectRowSelectAll As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressSelectRowSelectRevese As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressSelectRowSelectCansel As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressBeginEdit As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressEndEditing As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuSelectedAddCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuSelectedRemoveCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllReverse As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllNoCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressCreateFolderSelect As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressFormatSelect As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property SettingDefaultFolder As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property SettingDefaultFormat As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property CompressStart As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridCheckedChange As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ClipBoardCopyCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
    End Class
End Namespace
