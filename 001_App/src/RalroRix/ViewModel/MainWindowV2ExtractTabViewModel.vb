Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Input
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
    ''' <summary>
    ''' 解凍タブのViewModel。ビジネスロジックはメイン画面のBusinessLogicHostで、コマンドは同名の
    ''' ExtractBusinessLogicのメソッドを実行する(BusinessLogicHost.GetCommandLogic)。
    ''' </summary>
    Public Class MainWindowV2ExtractTabViewModel
        Inherits AbstractViewModel

        Public Sub New(parent As MainWindowV2ViewModel)
            MyBase.New(parent)
        End Sub

        Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
            Get
                Return Parent.BusinessLogic
            End Get
        End Property

        ''' <summary>展開対象の一覧</summary>
        Public ReadOnly Property ExtractFiles As New dtExtractTableDataTable

        ''' <summary>一覧の行(フルパス)ごとのアーカイブ</summary>
        Public ReadOnly Property ExtractFileDictionary As New ConcurrentDictionary(Of String, AbstractArchiveModel)

        ''' <summary>除外リスト</summary>
        Public ReadOnly Property ExtractExcludeFile As New dtExtractExcludeFileDataTable

        ''' <summary>一覧でチェックされている行</summary>
        Public ReadOnly Property GridCheckedtems As List(Of dtExtractTableRow)
            Get
                Return ExtractFiles.Where(Function(row) row.RowState <> DataRowState.Deleted AndAlso row.dcSelected).ToList()
            End Get
        End Property

        ''' <summary>一覧で選択されている行(画面が選択の変更時に入れる)</summary>
        Public Property GridSelectedRowViews As New List(Of DataRowView)

        ''' <summary>除外リストで選択されている行(画面が選択の変更時に入れる)</summary>
        Public Property ExcludeGridSelectedRowViews As New List(Of DataRowView)

        ''' <summary>設定に反映する依存関係プロパティの名前(ExtractBusinessLogic.DependencyPropertyChangedEventRedirect)</summary>
        Public ReadOnly Property PropertyName As New PropertyNames

        Public NotInheritable Class PropertyNames
            Public ReadOnly SettingTargetFolderPath As String = NameOf(MainWindowV2ExtractTabViewModel.SettingTargetFolderPath)
            Public ReadOnly SettingCodePage As String = NameOf(MainWindowV2ExtractTabViewModel.SettingCodePage)
            Public ReadOnly SettingAddName As String = NameOf(MainWindowV2ExtractTabViewModel.SettingAddName)
            Public ReadOnly SettingCreateFolder As String = NameOf(MainWindowV2ExtractTabViewModel.SettingCreateFolder)
            Public ReadOnly IsSettingTergetFolder As String = NameOf(MainWindowV2ExtractTabViewModel.IsSettingTergetFolder)
            Public ReadOnly IsSettingArchiveFolder As String = NameOf(MainWindowV2ExtractTabViewModel.IsSettingArchiveFolder)
            Public ReadOnly IsSettingRestoreFolderYes As String = NameOf(MainWindowV2ExtractTabViewModel.IsSettingRestoreFolderYes)
            Public ReadOnly IsSettingRestoreFolderNo As String = NameOf(MainWindowV2ExtractTabViewModel.IsSettingRestoreFolderNo)
            Public ReadOnly IsSettingRecycleYes As String = NameOf(MainWindowV2ExtractTabViewModel.IsSettingRecycleYes)
            Public ReadOnly IsSettingRecycleNo As String = NameOf(MainWindowV2ExtractTabViewModel.IsSettingRecycleNo)
        End Class

        ''' <summary>展開できる行があるか</summary>
        Public Shared ReadOnly IsEnableProperty As DependencyProperty = DependencyProperty.Register("IsEnable", GetType(Boolean), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property IsEnable As Boolean
            Get
                Return DirectCast(GetValue(IsEnableProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsEnableProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsEnable"))
            End Set
        End Property

        ''' <summary>既定の保存先フォルダー</summary>
        Public Shared ReadOnly SettingTargetFolderPathProperty As DependencyProperty = DependencyProperty.Register("SettingTargetFolderPath", GetType(String), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property SettingTargetFolderPath As String
            Get
                Return DirectCast(GetValue(SettingTargetFolderPathProperty), String)
            End Get
            Set(value As String)
                SetValue(SettingTargetFolderPathProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("SettingTargetFolderPath"))
            End Set
        End Property

        ''' <summary>既定の文字コード</summary>
        Public Shared ReadOnly SettingCodePageProperty As DependencyProperty = DependencyProperty.Register("SettingCodePage", GetType(Integer), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property SettingCodePage As Integer
            Get
                Return DirectCast(GetValue(SettingCodePageProperty), Integer)
            End Get
            Set(value As Integer)
                SetValue(SettingCodePageProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("SettingCodePage"))
            End Set
        End Property

        ''' <summary>既定のフォルダー名追加</summary>
        Public Shared ReadOnly SettingAddNameProperty As DependencyProperty = DependencyProperty.Register("SettingAddName", GetType(Integer), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property SettingAddName As Integer
            Get
                Return DirectCast(GetValue(SettingAddNameProperty), Integer)
            End Get
            Set(value As Integer)
                SetValue(SettingAddNameProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("SettingAddName"))
            End Set
        End Property

        ''' <summary>既定のフォルダー作成</summary>
        Public Shared ReadOnly SettingCreateFolderProperty As DependencyProperty = DependencyProperty.Register("SettingCreateFolder", GetType(Integer), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property SettingCreateFolder As Integer
            Get
                Return DirectCast(GetValue(SettingCreateFolderProperty), Integer)
            End Get
            Set(value As Integer)
                SetValue(SettingCreateFolderProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("SettingCreateFolder"))
            End Set
        End Property

        ''' <summary>保存先: 指定したフォルダー</summary>
        Public Shared ReadOnly IsSettingTergetFolderProperty As DependencyProperty = DependencyProperty.Register("IsSettingTergetFolder", GetType(Boolean), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property IsSettingTergetFolder As Boolean
            Get
                Return DirectCast(GetValue(IsSettingTergetFolderProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingTergetFolderProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingTergetFolder"))
            End Set
        End Property

        ''' <summary>保存先: アーカイブと同じフォルダー</summary>
        Public Shared ReadOnly IsSettingArchiveFolderProperty As DependencyProperty = DependencyProperty.Register("IsSettingArchiveFolder", GetType(Boolean), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property IsSettingArchiveFolder As Boolean
            Get
                Return DirectCast(GetValue(IsSettingArchiveFolderProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingArchiveFolderProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingArchiveFolder"))
            End Set
        End Property

        ''' <summary>フォルダー構成を復元する</summary>
        Public Shared ReadOnly IsSettingRestoreFolderYesProperty As DependencyProperty = DependencyProperty.Register("IsSettingRestoreFolderYes", GetType(Boolean), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property IsSettingRestoreFolderYes As Boolean
            Get
                Return DirectCast(GetValue(IsSettingRestoreFolderYesProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingRestoreFolderYesProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingRestoreFolderYes"))
            End Set
        End Property

        ''' <summary>フォルダー構成を復元しない</summary>
        Public Shared ReadOnly IsSettingRestoreFolderNoProperty As DependencyProperty = DependencyProperty.Register("IsSettingRestoreFolderNo", GetType(Boolean), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property IsSettingRestoreFolderNo As Boolean
            Get
                Return DirectCast(GetValue(IsSettingRestoreFolderNoProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingRestoreFolderNoProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingRestoreFolderNo"))
            End Set
        End Property

        ''' <summary>元ファイルをごみ箱へ送る</summary>
        Public Shared ReadOnly IsSettingRecycleYesProperty As DependencyProperty = DependencyProperty.Register("IsSettingRecycleYes", GetType(Boolean), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property IsSettingRecycleYes As Boolean
            Get
                Return DirectCast(GetValue(IsSettingRecycleYesProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingRecycleYesProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingRecycleYes"))
            End Set
        End Property

        ''' <summary>元ファイルを残す</summary>
        Public Shared ReadOnly IsSettingRecycleNoProperty As DependencyProperty = DependencyProperty.Register("IsSettingRecycleNo", GetType(Boolean), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property IsSettingRecycleNo As Boolean
            Get
                Return DirectCast(GetValue(IsSettingRecycleNoProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsSettingRecycleNoProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("IsSettingRecycleNo"))
            End Set
        End Property

        ''' <summary>行の「ごみ箱へ送る」ボタンの状態</summary>
        Public Shared ReadOnly RecycleButtonStatusProperty As DependencyProperty = DependencyProperty.Register("RecycleButtonStatus", GetType(Boolean?), GetType(MainWindowV2ExtractTabViewModel), New FrameworkPropertyMetadata())
        Public Property RecycleButtonStatus As Boolean?
            Get
                Return DirectCast(GetValue(RecycleButtonStatusProperty), Boolean?)
            End Get
            Set(value As Boolean?)
                SetValue(RecycleButtonStatusProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("RecycleButtonStatus"))
            End Set
        End Property

        Public ReadOnly Property ExtractPreviewDragOver As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractDragDrop As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractWebHelp As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractRemove As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSelectFolder As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractPassword As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractCodePage As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractAddNameAddOnDuplicate As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractAddNameAlwaysAdd As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractAddNameAlwaysNotAdd As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractCreateFolderYes As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractCreateFolderNo As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractCreateFolderSpecial As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractRestoreYes As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractRestoreNo As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSendRecycle As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSelectRowUnExtract As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSelectRowExtracted As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSelectRowError As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSelectRowSelectAll As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSelectRowSelectCansel As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractSelectRowSelectRevese As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractFileView As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuSelectedAddCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuSelectedRemoveCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllReverse As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridMenuAllNoCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractFolderSelect As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuSelectedAddCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuSelectedRemoveCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuAllCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuAllReverse As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExcludeGridMenuAllNoCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractBeginEdit As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractEndEditing As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractExcludeAdd As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractExcludeEdit As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractExcludeRemove As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property SettingDefaultFolder As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractFilter As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ExtractFolderAdd As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property GridCheckedChange As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ClipBoardCopyCheck As ICommand = New GenericCommand(Nothing, Nothing, Me)
        Public ReadOnly Property ClipBoardCopyExecute As ICommand = New GenericCommand(Nothing, Nothing, Me)
    End Class
End Namespace
