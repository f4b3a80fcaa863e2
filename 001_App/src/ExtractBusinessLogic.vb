' Backs the extraction tab of a WPF main window. It loads the saved extraction settings into the
' tab's view model, brings archives into the grid, lets the user change per-row options, and runs
' extraction. Archives arrive from drag and drop, a folder pick, the clipboard, or a request from
' another process. The grid table ExtractFiles and the ConcurrentDictionary ExtractFileDictionary
' are both keyed by full path and kept in step: imports go through AddExtractFileAsync, and
' removals take an entry out of both. Long work runs inside a ProcessingDelegate shown by a
' ProgressingDialog, and NonFatalErrorException items gathered meanwhile go to an ErrorWindow
' afterwards. The exclusion table is mirrored into the saved setting by RowChanged and RowDeleting
' handlers, which ExtractInitialize attaches.
Imports App.Resources
Imports RalroRix.Model
Imports RalroRix.ViewModel
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Helper
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.ProcessDelegate
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.ViewModel
Imports CommunicationCommon
Imports CommunicationCommon.Model
Imports System.Collections.Concurrent
Imports System.Text
Imports System.Threading
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Documents

''' <summary>
''' 解凍タブのビジネスロジック
''' </summary>
Partial Public NotInheritable Class ExtractBusinessLogic
    Inherits AbstractBusinessLogic

    ''' <summary>
    ''' フォルダー選択の初期パス
    ''' </summary>
    Private desktopInitPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    ''' <summary>
    ''' 選択行
    ''' </summary>
    Private _selectedRow As DataGridRow = Nothing

    ''' <summary>
    ''' 解凍タブのViewModel
    ''' </summary>
    Private _viewModel As MainWindowV2ExtractTabViewModel

    ''' <summary>
    ''' 画面スレッドの同期コンテキスト
    ''' </summary>
    Private _syncContext As SynchronizationContext = SynchronizationContext.Current

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="tabViewModel">解凍タブのViewModel</param>
    Public Sub New(tabViewModel As MainWindowV2ExtractTabViewModel)
        ' The view model is the only state set here. Every handler below reaches the grid tables,
        ' the archive dictionary and the parent window view model through it.
        _viewModel = tabViewModel
    End Sub

    ''' <summary>
    ''' ViewModel
    ''' </summary>
    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            ' Exposes the typed tab view model through the base type, so shared code and
            ' SendCommunication can reach its Parent.
            Return _viewModel
        End Get
    End Property

#Region "シリアルキー"
    ''' <summary>
    ''' シリアルナンバー取得
    ''' </summary>
    ''' <returns>取得状態</returns>
    Public Function GetInterProcessStatus() As CommunicationConst.InterProcessStatus
        ' DirectCast throws InvalidCastException unless the view model's BusinessLogic is a
        ' BusinessLogicHost; the status comes from that host's GetSerialNo.
        Return DirectCast(_viewModel.BusinessLogic, BusinessLogicHost).GetSerialNo()
    End Function
#End Region

#Region "画面初期表示処理"
    ''' <summary>
    ''' 解凍タブ初期化処理
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ExtractInitialize(param As Object)

        '設定情報の取得
        Dim extractSetting As SettingExtractModel = SettingUtil.GetExtraxtSetting

        '除外リストの初期表示
        For Each model As SettingExtractExcludeFileModel In extractSetting.ExcludeFiles
            ' Each saved exclusion entry becomes one grid row, carrying its Guid so the change
            ' handlers can find the matching setting entry later.
            Dim row As DataGridDataSet.dtExtractExcludeFileRow = _viewModel.ExtractExcludeFile.NewdtExtractExcludeFileRow
            With row
                .dcGuid = model.Guid
                .dcKeyword = model.Keyword
                .dcType = model.TargetType
                ' An entry whose Enabled has no value is shown checked, as the Else branch below
                ' sets dcSelected to True.
                If model.Enabled.HasValue Then
                    .dcSelected = model.Enabled.Value
                Else
                    .dcSelected = True
                End If

            End With
            ' Rows are added before the RowChanged handler is attached below, so loading saved
            ' entries does not run ExcludeFileDataTable_RowChanged. That keeps them from being
            ' appended to the setting a second time and from triggering a save.
            _viewModel.ExtractExcludeFile.AdddtExtractExcludeFileRow(row)
        Next
        'データセットへの追加、変更ハンドラ設定
        AddHandler _viewModel.ExtractExcludeFile.RowChanged, AddressOf ExcludeFileDataTable_RowChanged
        ' From here on each add, change or delete on the exclusion table updates the saved
        ' exclusion list and calls SaveSetting.
        AddHandler _viewModel.ExtractExcludeFile.RowDeleting, AddressOf ExcludeFileDataTable_RowDeleting

        '保存先フォルダの取得
        If extractSetting.ExtractFolder = SettingExtractModel.ExtractFolderType.SpecifiedFolder Then
            ' Only one flag of each pair is set to True here.
            ' DependencyPropertyChangedEventRedirect maps these same properties back onto the
            ' setting when they change.
            _viewModel.IsSettingTergetFolder = True
        Else
            _viewModel.IsSettingArchiveFolder = True
        End If
        ' The specified folder path is loaded whichever folder type is chosen, so switching back
        ' to SpecifiedFolder keeps the earlier path.
        _viewModel.SettingTargetFolderPath = extractSetting.ExtractFolderPath

        '文字コードの値取得
        _viewModel.SettingCodePage = extractSetting.CodePage

        'フォルダ名追加の値取得
        _viewModel.SettingAddName = extractSetting.AddName

        'フォルダ作成(既定)の取得
        _viewModel.SettingCreateFolder = extractSetting.CreateFolder

        'フォルダ復元有無の取得
        If extractSetting.FolderRestore Then
            ' FolderRestore True selects the Yes option, and False selects No.
            _viewModel.IsSettingRestoreFolderYes = True
        Else
            _viewModel.IsSettingRestoreFolderNo = True
        End If

        '元ファイルを( リサイクルボックス | .bak を残す)の取得
        If extractSetting.Recycle Then
            ' Recycle True selects the Yes option, and False selects No.
            _viewModel.IsSettingRecycleYes = True
        Else
            _viewModel.IsSettingRecycleNo = True
        End If

    End Sub
#End Region

#Region "ドラッグアンドドロップ関連"

    ''' <summary>
    ''' ドラッグオーバー処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractPreviewDragOver(parameter As Object)

        ' The parameter must be the DragEventArgs of the preview event; anything else makes
        ' DirectCast throw InvalidCastException.
        Dim args As DragEventArgs = DirectCast(parameter, DragEventArgs)

        ' GetDataPresent is called with autoConvert True. Only data that can be read as a file
        ' drop gets the Copy cursor; anything else is refused with None.
        If args.Data.GetDataPresent(DataFormats.FileDrop, True) Then
            args.Effects = DragDropEffects.Copy
        Else
            args.Effects = DragDropEffects.None
        End If

        ' Marking the routed event handled stops later handlers from replacing the Effects chosen
        ' here.
        args.Handled = True

    End Sub

    ''' <summary>
    ''' ドラッグアンドドロップ処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractDragDrop(parameter As Object)

        ' Handles the drop itself: the dropped paths are read and imported inside a progress
        ' dialog, then collected errors are shown.
        Dim args As DragEventArgs = DirectCast(parameter, DragEventArgs)
        Try
            ' Filled by the delegate below while the progress dialog runs, and read only after the
            ' dialog call returns.
            Dim exectipnExceptionList As New List(Of NonFatalErrorException)

            'ファイルリスト取得処理
            Dim process As New ProcessingDelegate(
                Async Function(cancellationToken As CancellationToken, setProcessInfo As SetProcessInfoDelegate) As Task
                    ' A NonFatalErrorException from listing or importing is recorded in the list
                    ' instead of leaving the delegate; other exceptions leave it.
                    Try
                        ' DragDropFilesUtil reads the dropped entries from the event arguments,
                        ' honouring the dialog's cancellation token, and the result is passed
                        ' straight to the import.
                        Dim entryFiles As List(Of EntryFileItem) = Await DragDropFilesUtil.GetFileList(args, cancellationToken)
                        Await Me.AddExtractFileAsync(entryFiles, exectipnExceptionList, cancellationToken, setProcessInfo)
                    Catch ex As NonFatalErrorException
                        exectipnExceptionList.Add(ex)
                    End Try
                End Function)

            ' The returned window is cast to ProgressingDialog so that its GetError can be checked
            ' after the work ends.
            Dim result = DirectCast(RaiseLegacyShowWindowEvent(GetType(ProgressingDialog), New Object() {process}), ProgressingDialog)

            If exectipnExceptionList.Count > 0 Then
                ' The error window gets the collected list plus a fixed caption, and it is shown
                ' before the dialog's own error is handled.
                RaiseLegacyShowWindowEvent(GetType(ErrorWindow), New Object() {exectipnExceptionList, "選択されたフォルダで例外が発生しました"})
            End If

            ' Passes the progress dialog's recorded error to ExceptionUtil.ThrowException. An
            ' OperationCanceledException raised anywhere in this Try is caught by the empty
            ' handler below, so a cancelled drop ends without a message.
            ExceptionUtil.ThrowException(result.GetError())

        Catch ex As OperationCanceledException
        End Try

    End Sub
#End Region


#Region " ヘルプ関連"

    ''' <summary>
    ''' ヘルプ(Web)リンク処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractWebHelp(parameter As Object)

        ' The confirmation text is looked up by message id before the Try, so a failed lookup is
        ' not turned into the error dialog below.
        Dim message As String = XmlMessageUtil.GetMessageAsAid("CP106200")

        Try

            ' The help page is opened only when the user answers Yes; Process.Start hands the
            ' address to the shell.
            If Me.RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Information, message)) Then
                Process.Start("https://www.author.example/script/CollectivelyME")
            End If

        Catch ex As Exception
            ' Any exception from the confirmation dialog or from Process.Start is replaced by a
            ' second message looked up by id, instead of propagating.
            Dim errorMessage As String = XmlMessageUtil.GetMessageAsAid("CP106300")
            Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Exclamation, errorMessage))
        End Try

    End Sub

#End Region

#Region " データグリッド操作関連"
    ''' <summary>
    ''' グリッドメニュー処理(削除)
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractRemove(parameter As Object)

        'データグリッドから選択行を削除
        '展開対象ファイルリストから選択行に該当するファイルインスタンスの除外
        '展開対象ファイルリストから選択行を削除
        For index As Integer = _viewModel.GridCheckedtems.Count - 1 To 0 Step -1
            ' The loop walks from the last checked row to the first, so each index stays valid
            ' even if removing a row shrinks the checked list.
            Dim item As DataGridDataSet.dtExtractTableRow = _viewModel.GridCheckedtems.Item(index)
            ' Each removal is logged with the archive's full path before anything is disposed.
            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.I0012, New String() {item.dcFullPath}, True))

            ' The archive is disposed first, then removed from the dictionary, then its row is
            ' removed. The row's path is read before the row leaves the table. The dictionary
            ' indexer throws KeyNotFoundException if the path was never registered.
            _viewModel.ExtractFileDictionary(item.dcFullPath).Dispose()
            Dim archive As AbstractArchiveModel = Nothing
            ' TryRemove needs an output variable; the archive it returns is already disposed and
            ' is not used.
            _viewModel.ExtractFileDictionary.TryRemove(item.dcFullPath, archive)
            _viewModel.ExtractFiles.RemovedtExtractTableRow(item)
        Next

    End Sub
    ''' <summary>
    ''' グリッド行詳細のフォルダー選択ボタン クリック時処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSelectFolder(parameter As Object)

        '選択対象取得
        Dim item As DataGridDataSet.dtExtractTableRow

        'グリッド内で選択されているデータ行が 0 行の場合処理なし
        If _viewModel.GridCheckedtems.Count = 0 Then
            ' With no checked rows there is no folder to start from and nothing to update, so the
            ' handler ends.
            Return
        Else
            ' Only the first checked row supplies the dialog's starting folder. The chosen folder
            ' is then written to every checked row.
            item = _viewModel.GridCheckedtems.Item(0)
        End If

        ' FolderOpenDialog opens in folder mode at the first row's current extract folder;
        ' GetSelectItems after a True result supplies the chosen path.
        Dim folderDialog As FolderOpenDialog = New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.OpenFolder, item.dcExtractFolder)

        'ファイルダイアログ表示(イベント発生)
        If RaiseShowDaialogEvent(folderDialog) Then
            'データ行分繰り返し
            For Each extractTableRow In _viewModel.GridCheckedtems
                '選択されたファイルパスをデータ行にセット
                extractTableRow.dcExtractFolder = folderDialog.GetSelectItems(Of String)()(0)
            Next
        End If

    End Sub
    ''' <summary>
    ''' グリッド行詳細のパスワード入力ボタン クリック時処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractPassword(parameter As Object)

        ' Asks for one password and applies it to every checked row that needs one; rows that need
        ' none are counted and skipped.
        Dim index As Integer
        'パスワードセットの作成初期化
        Dim passwordSet As StringBuilder = New StringBuilder()
        ' Counts rows that received the password. Only its zero value matters: it makes the dialog
        ' appear once, at the first row that needs a password.
        Dim dialogExecuted As Integer = 0
        ' When this ends equal to the number of checked rows, a warning is shown below; that
        ' includes the case of no checked rows.
        Dim notNeedPasswordCount As Integer = 0
        ' Each later reference uses this same list, so the loop and the final count comparison
        ' look at one snapshot of the checked rows.
        Dim checkedItems As List(Of DataGridDataSet.dtExtractTableRow) = _viewModel.GridCheckedtems

        'データグリッド内で選択されている行のみ繰り返し
        For index = 0 To checkedItems.Count - 1
            ' Example: checked rows A (no password), B and C (both need one). A is counted as
            ' skipped, the dialog opens at B seeded with B's password, and B and C both receive
            ' the dialog's text.
            Dim extractTableRow As DataGridDataSet.dtExtractTableRow = checkedItems.Item(index)
            '行データはパスワード不要のファイルならば次の行へ
            If Not extractTableRow.dcNeedPassword Then
                notNeedPasswordCount += 1
                Continue For
            End If

            'パスワードダイアログ表示1回目
            If dialogExecuted = 0 Then
                ' The builder is seeded with the first needing row's stored password, so the
                ' dialog opens with that row's current value.
                passwordSet.Append(extractTableRow.dcPassword)

                'パスワードダイアログ表示(ダイアログ表示)
                Dim dialogResult As Window = RaiseLegacyShowWindowEvent(GetType(PasswordDialog), New Object() {passwordSet})
                'ダイアログ結果が「→ true以外」ならば処理抜け(取り消し)
                If Not True.Equals(dialogResult.DialogResult) Then
                    ' Any result other than True, including Nothing, exits before any row is
                    ' changed and before the warning check. Rows before this one were all skipped
                    ' rows.
                    Exit Sub
                End If
            End If
            ' The builder was passed to PasswordDialog and is read back here, so whatever text it
            ' holds after the dialog becomes every needing row's password.
            extractTableRow.dcPassword = passwordSet.ToString()
            dialogExecuted += 1

        Next

        '選択行が対象外ファイル(パスワード不要)のみしか選択されていない場合メッセージを表示
        If notNeedPasswordCount = checkedItems.Count Then
            ' Shown when none of the checked rows needs a password; the message id comes from the
            ' Messages resources.
            RaiseShowDaialogEvent(
                New MessageOkDialog(
                             DialogUtil.MessageKind.Warning,
                             XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText166())))
        End If

    End Sub
    ''' <summary>
    ''' グリッド行詳細のファイル形式選択処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractCodePage(parameter As Object)

        '選択されたメニューのコードページを取得
        Dim codePageRow As DataGridDataSet.dtCodePageRow
        ' The clicked Fluent menu item's data context is a DataRowView over a code-page row. Each
        ' cast in the chain throws InvalidCastException if the event came from another kind of
        ' source. The row's dcValue is then copied to every checked row.
        codePageRow = DirectCast(DirectCast(DirectCast(DirectCast(parameter, RoutedEventArgs).OriginalSource, Fluent.MenuItem).DataContext, DataRowView).Row, DataGridDataSet.dtCodePageRow)

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'コードページを選択されたコードページに更新
            extractTableRow.dcCodePage = codePageRow.dcValue
        Next

    End Sub

    ''' <summary>
    ''' フォルダー名追加 選択処理 (重複時のみ)
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractAddNameAddOnDuplicate(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' The dropdown is closed only when the command parameter is a Fluent DropDownButton;
            ' other parameters still update the rows. This handler writes 2 to dcAddName, and the
            ' two handlers below write 1 and 0.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー名追加の値を更新
            extractTableRow.dcAddName = 2
        Next

    End Sub
    ''' <summary>
    ''' フォルダー名追加 選択処理 (常にフォルダー名を追加)
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractAddNameAlwaysAdd(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' This choice writes 1 to dcAddName on every checked row, after closing the dropdown
            ' when the parameter is a DropDownButton.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー名追加の値を更新
            extractTableRow.dcAddName = 1
        Next

    End Sub
    ''' <summary>
    ''' フォルダー名追加 選択処理 (常にフォルダー名を追加しない)
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractAddNameAlwaysNotAdd(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' This choice writes 0 to dcAddName on every checked row.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー名追加の値を更新
            extractTableRow.dcAddName = 0
        Next

    End Sub
    ''' <summary>
    ''' フォルダー作成（既定) 選択処理 (する)
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractCreateFolderYes(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' The three create-folder handlers write 1, 0 and 2 to dcCreateFolder. ExtractArchives
            ' later checks each row's value against the parent's ExtractCreateFolder license
            ' table.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー作成（既定)の値を更新
            extractTableRow.dcCreateFolder = 1
        Next

    End Sub
    ''' <summary>
    ''' フォルダー作成（既定) 選択処理 (しない)
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractCreateFolderNo(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' This choice writes 0 to dcCreateFolder on every checked row.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー作成（既定)の値を更新
            extractTableRow.dcCreateFolder = 0
        Next

    End Sub


    ''' <summary>
    ''' フォルダー作成（既定) 選択処理 (特定フォルダー)
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractCreateFolderSpecial(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' This choice writes 2 to dcCreateFolder on every checked row.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー作成（既定)の値を更新
            extractTableRow.dcCreateFolder = 2
        Next

    End Sub

    ''' <summary>
    ''' ファイルの復元 yes処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractRestoreYes(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' This choice writes 0 to dcFolderRestore on every checked row, and the handler below
            ' writes 1.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー復元の値を更新
            extractTableRow.dcFolderRestore = 0
        Next

    End Sub
    ''' <summary>
    ''' ファイルの復元 no処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractRestoreNo(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' Same dropdown handling as above; the row value written is 1.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'フォルダー復元の値を更新
            extractTableRow.dcFolderRestore = 1
        Next

    End Sub
    ''' <summary>
    ''' 削除方法 リサイクルボックス 選択処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSendRecycle(parameter As Object)

        'データグリッド内で選択されている行のみ繰り返し
        For Each extractTableRow In _viewModel.GridCheckedtems
            'リサイクルボックスの値を更新
            If _viewModel.RecycleButtonStatus.HasValue Then
                '選択肢が選ばれている場合
                extractTableRow.dcRecycle = _viewModel.RecycleButtonStatus.Value
            Else
                '選択肢が選ばれていない場合
                extractTableRow.dcRecycle = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' 「選択」未展開チェック処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSelectRowUnExtract(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            ' Unlike the row-menu handlers, this one covers every row in the table and overwrites
            ' each selection, so rows outside the chosen status are unchecked.
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内行分繰り返し(未展開)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択状態が 待機中(0),解凍中(1) の場合
            If (extractTableRow.dcStatus = 0) OrElse (extractTableRow.dcStatus = 1) Then
                ' Status 0 and 1 are checked here. ExtractArchives sets 0 on every target row at
                ' the start of a run, and the results it writes back replace that value.
                extractTableRow.dcSelected = True
            Else
                extractTableRow.dcSelected = False
            End If

        Next

    End Sub
    ''' <summary>
    ''' 「選択」展開済みチェック処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSelectRowExtracted(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内行分繰り返し(展開済みのみ)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択状態が 展開済み(2) の場合
            If (extractTableRow.dcStatus = 2) Then
                ' Only rows whose status is 2 stay checked. Status 2 is also what the
                ' post-extraction cleanup and the hint line treat as extracted.
                extractTableRow.dcSelected = True
            Else
                extractTableRow.dcSelected = False
            End If

        Next

    End Sub
    ''' <summary>
    ''' 「選択」エラーのみ処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSelectRowError(parameter As Object)

        'ドロップダウンメニューを閉じる
        If TypeOf parameter Is Fluent.DropDownButton Then
            DirectCast(parameter, Fluent.DropDownButton).IsDropDownOpen = False
        End If

        'データグリッド内行分繰り返し(エラーのみ)
        For Each extractTableRow In _viewModel.ExtractFiles
            '選択状態が エラー(3) の場合
            If (extractTableRow.dcStatus = 3) Then
                ' Only rows whose status is 3 stay checked, and every other row is cleared.
                extractTableRow.dcSelected = True
            Else
                extractTableRow.dcSelected = False
            End If

        Next

    End Sub
    ''' <summary>
    ''' 「選択」すべて処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSelectRowSelectAll(parameter As Object)

        'データグリッド内行分繰り返し(すべて)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択状態にする
            extractTableRow.dcSelected = True

        Next

    End Sub
    ''' <summary>
    ''' 「選択」キャンセル処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSelectRowSelectCansel(parameter As Object)

        'データグリッド内行分繰り返し(すべてキャンセル)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択解除状態にする
            extractTableRow.dcSelected = False

        Next

    End Sub
    ''' <summary>
    ''' 「選択」反転処理
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractSelectRowSelectRevese(parameter As Object)

        'データグリッド内行分繰り返し(すべて反転)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択状態を反転する
            extractTableRow.dcSelected = Not extractTableRow.dcSelected

        Next

    End Sub
    ''' <summary>
    ''' ファイル一覧の表示
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractFileView(parameter As Object)

        ' The parameter is the DataRowView of the row clicked, so this view acts on that single
        ' row and not on the checked rows.
        Dim viewItem = DirectCast(DirectCast(parameter, DataRowView).Row, DataGridDataSet.dtExtractTableRow)

        Dim viewItems As New List(Of DataGridDataSet.dtExtractTableRow)({viewItem})
        ' The single row is wrapped in a list so that IsGridEditing and SetPassword, which take
        ' lists, can be reused. A row still being edited blocks the view.
        If IsGridEditing(viewItems) Then
            ' Shown through DialogUtil directly rather than a raised dialog event, and the handler
            ' then ends.
            DialogUtil.ShowDialogOk(DialogUtil.MessageKind.Exclamation, XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText397()))
            Exit Sub
        End If
        ' SetPassword applies the row's stored password to the archive and returns False if it is
        ' wrong. It has already shown its own message, so no view opens in that case.
        If SetPassword(viewItems, _viewModel.ExtractFileDictionary) Then
            '展開対象ファイルを取得
            Dim archive As AbstractArchiveModel = _viewModel.ExtractFileDictionary(viewItem.dcFullPath)
            'データの更新
            CopyModelUtil.UpdateModel(viewItem, archive)
            'ファイル内容ビューウィンドウを表示
            Dim viewItems2 As List(Of ArchiveViewParamModel)
            ' The archive and the row's code page are packed into a one-item list that is passed
            ' with the MainWindow type to RaiseShowWindowEvent.
            Dim archiveViewParam As New ArchiveViewParamModel With {
                .archive = archive,
                .codePage = viewItem.dcCodePage
            }
            viewItems2 = New List(Of ArchiveViewParamModel)
            viewItems2.Add(archiveViewParam)
            RaiseShowWindowEvent(GetType(MainWindow), viewItems2)
        End If

    End Sub


    ''' <summary>
    ''' 選択行のチェックボックス選択
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub GridMenuSelectedAddCheck(param As Object)

        ' GridSelectedRowViews holds the rows highlighted in the grid, which differ from the
        ' checked rows. This copies the highlight into the checkbox.
        Dim selectedRowViews As List(Of DataRowView) = _viewModel.GridSelectedRowViews
        If selectedRowViews.Count > 0 Then
            '選択行分繰り返し
            For Each selectedItem As DataRowView In selectedRowViews
                ' Nothing entries in the selection are skipped instead of being cast.
                If selectedItem IsNot Nothing Then
                    'チェック状態にする
                    DirectCast(selectedItem.Row, DataGridDataSet.dtExtractTableRow).dcSelected = True
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' 選択行のチェックボックス解除
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub GridMenuSelectedRemoveCheck(param As Object)

        ' Clears the checkbox on the highlighted rows only; other rows keep their state.
        Dim selectedRowViews As List(Of DataRowView) = _viewModel.GridSelectedRowViews
        If selectedRowViews.Count > 0 Then
            '選択行分繰り返し
            For Each selectedItem As DataRowView In selectedRowViews
                ' Nothing entries are skipped here as well.
                If selectedItem IsNot Nothing Then
                    '解除状態にする
                    DirectCast(selectedItem.Row, DataGridDataSet.dtExtractTableRow).dcSelected = False
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' すべてにチェックを入れる
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub GridMenuAllCheck(param As Object)

        'データグリッド内行分繰り返し(すべて選択)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択状態にする
            extractTableRow.dcSelected = True

        Next

    End Sub
    ''' <summary>
    ''' すべてを反転する
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub GridMenuAllReverse(param As Object)

        'データグリッド内行分繰り返し(すべて反転)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択状態を反転にする
            extractTableRow.dcSelected = Not extractTableRow.dcSelected

        Next

    End Sub
    ''' <summary>
    ''' すべてのチェックをはずす
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub GridMenuAllNoCheck(param As Object)

        'データグリッド内行分繰り返し(すべて取消)
        For Each extractTableRow In _viewModel.ExtractFiles

            '選択解除状態にする
            extractTableRow.dcSelected = False

        Next

    End Sub
#End Region


#Region "展開先フォルダ選択"
    ''' <summary>
    ''' 展開先フォルダ選択
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractFolderSelect(parameter As Object)

        ' The hyperlink sits inside a grid row. The chain goes from the Hyperlink source through
        ' its BindingGroup owner, a DataGridRow, to that row's DataRowView and its typed row. Any
        ' link in the chain of another type throws InvalidCastException.
        Dim extractTableRow As DataGridDataSet.dtExtractTableRow =
                    DirectCast(DirectCast(DirectCast(DirectCast(DirectCast(parameter, RoutedEventArgs).Source, Hyperlink).BindingGroup.Owner, DataGridRow).DataContext, DataRowView).Row, DataGridDataSet.dtExtractTableRow)

        ' Only this one row is updated, starting from its own extract folder, unlike
        ' ExtractSelectFolder, which writes to every checked row.
        Dim folderDialog As IDialog = New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.OpenFolder, extractTableRow.dcExtractFolder)

        'ファイルダイアログ表示(イベント発生)
        If RaiseShowDaialogEvent(folderDialog) Then
            '選択されたファイルパスを取得
            extractTableRow.dcExtractFolder = folderDialog.GetSelectItems(Of String)()(0)
        End If

    End Sub
#End Region

#Region "データグリッド操作"

    ''' <summary>
    ''' 除外リストの選択行のチェックボックス選択
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ExcludeGridMenuSelectedAddCheck(param As Object)

        ' Same pattern as GridMenuSelectedAddCheck, but for the rows highlighted in the exclusion
        ' grid.
        Dim selectedRowViews As List(Of DataRowView) = _viewModel.ExcludeGridSelectedRowViews
        If selectedRowViews.Count > 0 Then
            '選択行分繰り返し
            For Each selectedItem As DataRowView In selectedRowViews
                ' Setting dcSelected on an exclusion row raises RowChanged, so the matching
                ' setting entry's Enabled is updated and the settings are saved.
                If selectedItem IsNot Nothing Then
                    'チェック状態にする
                    DirectCast(selectedItem.Row, DataGridDataSet.dtExtractExcludeFileRow).dcSelected = True
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' 除外リストの選択行のチェックボックス解除
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ExcludeGridMenuSelectedRemoveCheck(param As Object)

        ' Clears the checkbox on the highlighted exclusion rows only.
        Dim selectedRowViews As List(Of DataRowView) = _viewModel.ExcludeGridSelectedRowViews
        If selectedRowViews.Count > 0 Then
            '選択行分繰り返し
            For Each selectedItem As DataRowView In selectedRowViews
                ' Each cleared row raises RowChanged, so the saved entry's Enabled becomes False
                ' and the settings are saved once per row.
                If selectedItem IsNot Nothing Then
                    '解除状態にする
                    DirectCast(selectedItem.Row, DataGridDataSet.dtExtractExcludeFileRow).dcSelected = False
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' すべてにチェックを入れる
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ExcludeGridMenuAllCheck(param As Object)

        '除外リストデータグリッド内行分繰り返し(すべて選択)
        For Each extractExcludeRow In _viewModel.ExtractExcludeFile

            '除外リストの選択状態にする
            extractExcludeRow.dcSelected = True

        Next

    End Sub
    ''' <summary>
    ''' すべてを反転する
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ExcludeGridMenuAllReverse(param As Object)

        '除外リストデータグリッド内行分繰り返し(すべて反転)
        For Each extractExcludeRow In _viewModel.ExtractExcludeFile

            '除外リストの選択状態を反転にする
            extractExcludeRow.dcSelected = Not extractExcludeRow.dcSelected

        Next

    End Sub
    ''' <summary>
    ''' すべてのチェックをはずす
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ExcludeGridMenuAllNoCheck(param As Object)

        '除外リストデータグリッド内行分繰り返し(すべて取消)
        For Each extractExcludeRow In _viewModel.ExtractExcludeFile

            '除外リストの選択解除状態にする
            extractExcludeRow.dcSelected = False

        Next

    End Sub


    ''' <summary>
    ''' 編集開始
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractBeginEdit(parameter As Object)
        ' Set when a cell edit begins. IsGridEditing reads this flag to block viewing and
        ' extraction while a row is still being edited.
        Dim args As DataGridBeginningEditEventArgs = DirectCast(parameter, DataGridBeginningEditEventArgs)
        Dim viewItem = DirectCast(args.Row.Item, System.Data.DataRowView)
        Dim extractTableRow = DirectCast(viewItem.Row, DataGridDataSet.dtExtractTableRow)
        ' Written on the typed row behind the grid item, so the flag stays with the data row.
        extractTableRow.dcGridEditing = True
    End Sub

    ''' <summary>
    ''' 編集終了
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractEndEditing(parameter As Object)
        ' RowEditEnding fires whether the edit is committed or cancelled, so the flag is cleared
        ' in both cases.
        Dim args As DataGridRowEditEndingEventArgs = DirectCast(parameter, DataGridRowEditEndingEventArgs)
        Dim viewItem = DirectCast(args.Row.Item, System.Data.DataRowView)
        Dim extractTableRow = DirectCast(viewItem.Row, DataGridDataSet.dtExtractTableRow)
        ' Clears the flag set in ExtractBeginEdit, so the row can be viewed or extracted again.
        extractTableRow.dcGridEditing = False
    End Sub
#End Region


#Region " 除外データ操作関連"

    ''' <summary>
    ''' 除外データの追加
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractExcludeAdd(parameter As Object)

        ' A new entry starts with type 0 and an empty value, together with the parent's table of
        ' exclude types for the editor to offer.
        Dim excludeModel = New ExcludeEntry With {
            .ExcludeType = 0,
            .ExcludeValue = String.Empty,
            .ExtractExcludeType = DirectCast(_viewModel.Parent, MainWindowV2ViewModel).ExtractExcludeType
        }

        '１レコード編集ウィンドウの表示
        Dim excludeEditorViewModel As ExtractExcludeEditorViewModel = DirectCast(RaiseShowWindowEvent(GetType(StartupWindow), excludeModel), ExtractExcludeEditorViewModel)

        'OKケースの場合は、データグリッドへの追加
        If excludeEditorViewModel.ReturnCode Then

            ' Runs only when the editor reports OK. Adding the row raises RowChanged with Add,
            ' which creates the setting entry and saves it.
            Dim dataRow As DataGridDataSet.dtExtractExcludeFileRow = _viewModel.ExtractExcludeFile.NewdtExtractExcludeFileRow
            ' A fresh Guid is what later links this row to its setting entry in the change and
            ' delete handlers.
            dataRow.dcGuid = Guid.NewGuid
            dataRow.dcSelected = True
            dataRow.dcKeyword = excludeEditorViewModel.ExcludeValue
            ' ExcludeType is nullable and its Value is read here, so the editor must have a type
            ' set whenever it returns OK.
            dataRow.dcType = excludeEditorViewModel.ExcludeType.Value
            _viewModel.ExtractExcludeFile.AdddtExtractExcludeFileRow(dataRow)

        End If

    End Sub
    ''' <summary>
    ''' 除外データの編集
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractExcludeEdit(parameter As Object)

        ' The parameter is the DataRowView of the row being edited; its current type and keyword
        ' seed the editor.
        Dim dataRow As DataGridDataSet.dtExtractExcludeFileRow =
        DirectCast(DirectCast(parameter, System.Data.DataRowView).Row, DataGridDataSet.dtExtractExcludeFileRow)

        ' The editor gets a copy of the values, so the row changes only through the two
        ' assignments below.
        Dim excludeModel = New ExcludeEntry With {
            .ExcludeType = dataRow.dcType,
            .ExcludeValue = dataRow.dcKeyword,
            .ExtractExcludeType = DirectCast(_viewModel.Parent, MainWindowV2ViewModel).ExtractExcludeType
        }

        '１レコード編集ウィンドウの表示
        Dim excludeEditorViewModel As ExtractExcludeEditorViewModel = DirectCast(RaiseShowWindowEvent(GetType(StartupWindow), excludeModel), ExtractExcludeEditorViewModel)

        'OKケースの場合のみ、データグリッドを更新
        If excludeEditorViewModel.ReturnCode Then
            ' Each assignment on a row already in the table raises RowChanged with Change. The
            ' handler copies the row into the setting entry with the same Guid and saves it.
            dataRow.dcKeyword = excludeEditorViewModel.ExcludeValue
            dataRow.dcType = excludeEditorViewModel.ExcludeType.Value
        End If

    End Sub
    ''' <summary>
    ''' 除外種類の削除
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub ExtractExcludeRemove(parameter As Object)

        ' Removing the row raises RowDeleting, whose handler drops the setting entry with the same
        ' Guid and saves.
        Dim dataRow As DataGridDataSet.dtExtractExcludeFileRow =
            DirectCast(DirectCast(parameter, System.Data.DataRowView).Row, DataGridDataSet.dtExtractExcludeFileRow)

        '除外リストのデータグリッドから削除します
        _viewModel.ExtractExcludeFile.RemovedtExtractExcludeFileRow(dataRow)

    End Sub

    ''' <summary>
    ''' 既定の保存先の選択
    ''' </summary>
    ''' <param name="parameter">パラメータ</param>
    Public Sub SettingDefaultFolder(parameter As Object)

        ' Starts at the current default folder. A chosen path goes to SettingTargetFolderPath,
        ' which DependencyPropertyChangedEventRedirect copies into the setting.
        Dim folderDialog As IDialog = New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.OpenFolder, _viewModel.SettingTargetFolderPath)

        'ファイルダイアログ表示(イベント発生)
        If RaiseShowDaialogEvent(folderDialog) Then
            '選択されたファイルパスを取得
            _viewModel.SettingTargetFolderPath = folderDialog.GetSelectItems(Of String)()(0)
        End If

    End Sub
#End Region

#Region "フィルター"
    ''' <summary>
    ''' 除外フィルター 処理
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ExtractFilter(param As Object)

        ' Runs extraction for the checked rows in Normal mode, so errors are raised and the
        ' completion prompt can appear.
        ExtractArchives(_viewModel.GridCheckedtems, ProcessMode.Normal)

    End Sub

#End Region

#Region "フォルダーから追加"
    ''' <summary>
    ''' 選択したフォルダー内のアーカイブを一覧へ追加
    ''' </summary>
    ''' <param name="param">True: サブフォルダーも含める</param>
    Public Sub ExtractFolderAdd(param As Object)

        ' A True parameter makes the folder search recurse into subfolders. The list is empty when
        ' the user cancels or nothing is found.
        Dim fileList As List(Of String) = GetFolderFiles(CBool(param))
        If fileList.Count > 0 Then
            ' Only a non-empty list is imported, so a cancelled pick opens no second progress
            ' dialog.
            ProcessListOpenArchiver(fileList)
        End If

    End Sub
#End Region


#Region " チェック変更処理(チェックボックスの自動チェックで参照していたが問題発生の為使用しない "
    ''' <summary>
    ''' グリッドチェックボックスの状態を変更する
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub GridCheckedChange(param As Object)

    End Sub
#End Region

#Region "クリップボード操作"
    ''' <summary>
    ''' クリップボードのコピーの実行確認
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ClipBoardCopyCheck(param As Object)

    End Sub
    ''' <summary>
    ''' クリップボードのコピー実行
    ''' </summary>
    ''' <param name="param">パラメータ</param>
    Public Sub ClipBoardCopyExecute(param As Object)

        ' Clipboard.GetFileDropList returns a StringCollection, which is empty when the clipboard
        ' holds no file drop. It is copied into a List(Of String) for the import.
        Dim copyItems As List(Of String) = New List(Of String)
        For Each item As String In Clipboard.GetFileDropList()
            copyItems.Add(item)
        Next

        'ファイルリストを得る
        If copyItems.Count <> 0 Then
            ' Clipboard paths are imported as they are, without the extension filter used for
            ' folder contents.
            ProcessListOpenArchiver(copyItems)
        End If

    End Sub
#End Region

#Region "通信(外部プロセスとのやり取り)"
    ''' <summary>
    ''' 外部プロセスから実行本体への処理実行要求
    ''' </summary>
    ''' <param name="communicationModel">通信用パラメーターモデル</param>
    Public Function SendCommunication(communicationModel As CommunicationModel) As Task

        '解凍タブへの変更を行う
        DirectCast(Me.ViewModel.Parent, MainWindowV2ViewModel).SelectedTabIndex = 0
        ' The tab switch happens on the caller's thread first. The import then starts on a pool
        ' thread, which hands all the work to _syncContext.
        Return Task.Run(Sub()
                            ' Shared by the listing and import steps and read after the progress
                            ' dialog returns.
                            Dim exectipnExceptionList As New List(Of NonFatalErrorException)
                            ' Send runs the callback on the context captured when this object was
                            ' created, and blocks the pool thread until it ends. The returned Task
                            ' therefore completes only after the dialogs close.
                            _syncContext.Send(New SendOrPostCallback(
                                Sub()
                                    ' OperationCanceledException is caught inside the callback, so
                                    ' a cancel ends quietly instead of faulting the returned Task.
                                    Try
                                        'ファイルリスト取得処理
                                        Dim process As New ProcessingDelegate(
                                            Async Function(cancellationToken As CancellationToken, setProcessInfo As SetProcessInfoDelegate) As Task
                                                Dim entryFiles As List(Of EntryFileItem)
                                                ' Subfolders are not searched for requests from
                                                ' another process; only the given files and the top
                                                ' level of given folders are listed.
                                                Dim extractFileItems As List(Of String) = Await Me.GetExtractFilesAsync(communicationModel.FileOrFolderList, False, exectipnExceptionList, cancellationToken, setProcessInfo)
                                                ' Each path becomes an entry item whose
                                                ' CurrentFolder is the file's own directory.
                                                entryFiles = ConvEntryFileItems(extractFileItems)
                                                ' Import goes through the same helper as the other
                                                ' entry points, so the grid and the dictionary stay
                                                ' in step.
                                                Await Me.AddExtractFileAsync(entryFiles, exectipnExceptionList, cancellationToken, setProcessInfo)
                                            End Function)

                                        ' Runs the listing and import inside a progress dialog;
                                        ' the cast gives access to GetError afterwards.
                                        Dim result = DirectCast(RaiseLegacyShowWindowEvent(GetType(ProgressingDialog), New Object() {process}), ProgressingDialog)

                                        ' Collected non-fatal errors are shown together with a
                                        ' fixed caption.
                                        If exectipnExceptionList.Count > 0 Then
                                            RaiseLegacyShowWindowEvent(GetType(ErrorWindow), New Object() {exectipnExceptionList, "選択されたフォルダで例外が発生しました"})
                                        End If

                                        ' The progress dialog's recorded error is passed on to
                                        ' ExceptionUtil.ThrowException.
                                        ExceptionUtil.ThrowException(result.GetError())
                                    Catch ex As OperationCanceledException
                                    End Try
                                End Sub), Nothing)
                        End Sub, Nothing)
    End Function
#End Region


#Region " 解凍ファイル群の読み込み処理"

    ''' <summary>
    ''' ファイルリスト取得処理(スレッド化)
    ''' </summary>
    ''' <param name="argsFileOrFolderList">取得対象リスト</param>
    ''' <param name="argsFolderIncludeSubFolder">サブフォルダーを含めるか</param>
    ''' <param name="exectipnExceptionList">取得で発生した例外</param>
    ''' <param name="cancellationToken">キャンセルトークン</param>
    ''' <param name="setProcessInfo">処理状況コールバック</param>
    ''' <returns>ファイルリスト</returns>
    Private Async Function GetExtractFilesAsync(
       argsFileOrFolderList As List(Of String),
       argsFolderIncludeSubFolder As Boolean,
       exectipnExceptionList As List(Of NonFatalErrorException),
       cancellationToken As CancellationToken,
       setProcessInfo As SetProcessInfoDelegate) As Task(Of List(Of String))

        ' A plain List is safe here because each Task.Run below is awaited before the next starts,
        ' so only one task writes to it at a time.
        Dim result As List(Of String) = New List(Of String)

        ' Extensions the archive factory supports; only files found inside folders are checked
        ' against it.
        Dim suportExtentionList As List(Of String) = ExtractModelFactory.GetSupportExtentions()

        'ファイル一覧取得
        For Each selectedFile In argsFileOrFolderList

            Await Task.Run(
                Sub()
                    ' The progress text names the entry being read; -1 and True are passed to the
                    ' callback along with it.
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText375(), selectedFile)
                    setProcessInfo.Invoke(-1, message, True)

                    ' A path that is a file is added whatever its extension. Only files discovered
                    ' in folders are filtered.
                    If IO.File.Exists(selectedFile) Then
                        'ファイルの場合、ファイルを登録
                        result.Add(selectedFile)
                    ElseIf IO.Directory.Exists(selectedFile) Then
                        'フォルダーの場合、フォルダー中のファイルを検索

                        Dim selectFolder As New IO.DirectoryInfo(selectedFile)
                        ' A denied folder adds a CanNotAccessFolderException and the remaining
                        ' entries are still processed.
                        Try
                            ' GetFiles lists only the folder's top level; deeper levels are
                            ' reached by the recursion below.
                            Dim files() As IO.FileInfo = selectFolder.GetFiles
                            For Each fileItem In files
                                ' Checked once per file, so cancelling stops a large folder
                                ' part-way. The exception leaves the awaited task and ends the
                                ' whole listing.
                                cancellationToken.ThrowIfCancellationRequested()

                                ' FileInfo.Extension includes the dot and keeps the file's case.
                                ' For example, "b.ZIP" gives ".ZIP", which is lowered to ".zip"
                                ' before the lookup.
                                If suportExtentionList.Contains(fileItem.Extension.ToLower) Then
                                    result.Add(fileItem.FullName)
                                End If

                            Next
                        Catch UnauthorizedEx As UnauthorizedAccessException
                            'アクセスが拒否されたフォルダーの場合、例外リストに追加しそのフォルダーは処理しない
                            exectipnExceptionList.Add(New CanNotAccessFolderException(selectedFile))
                        End Try
                    Else
                        ' A path that is neither a file nor a folder is recorded as unidentifiable
                        ' and skipped.
                        exectipnExceptionList.Add(New UnidentifiableException(selectedFile))
                    End If
                End Sub, Nothing)

            'サブフォルダー検索
            If argsFolderIncludeSubFolder AndAlso IO.Directory.Exists(selectedFile) Then
                ' Search is depth-first in list order. For example, a folder holding a.zip and a
                ' subfolder with b.zip yields a.zip, then b.zip.
                Dim subFolders As New List(Of String)
                'フォルダーの場合、フォルダー中のサブフォルダーを検索
                Await Task.Run(
                    Sub()
                        Dim selectFolder As New IO.DirectoryInfo(selectedFile)
                        Try
                            ' GetDirectories lists only the direct subfolders; each one becomes an
                            ' entry for the recursive call.
                            Dim folders() As IO.DirectoryInfo = selectFolder.GetDirectories
                            For Each subFolder In folders
                                subFolders.Add(subFolder.FullName)
                            Next
                        Catch UnauthorizedEx As UnauthorizedAccessException
                            ' A folder whose subfolders cannot be listed is recorded again here.
                            ' Its own files may still have been added above.
                            exectipnExceptionList.Add(New CanNotAccessFolderException(selectedFile))
                        End Try
                    End Sub, Nothing)

                ' The recursive call shares the same error list, token and progress callback, and
                ' its results are appended after this folder's own files.
                result.AddRange(Await Me.GetExtractFilesAsync(subFolders, argsFolderIncludeSubFolder, exectipnExceptionList, cancellationToken, setProcessInfo))
            End If
        Next

        ' Returns paths in discovery order; duplicates given twice in the input are not merged.
        Return result

    End Function

    ''' <summary>
    ''' 既存データに対してのEntryItem変換
    ''' </summary>
    ''' <param name="entryFileNames">追加するアイテムリスト</param>
    ''' <returns>EntryItemリスト</returns>
    Private Shared Function ConvEntryFileItems(entryFileNames As List(Of String)) As List(Of EntryFileItem)

        ' Builds one entry per path with CurrentFolder set to the file's directory. FileInfo does
        ' not require the file to exist.
        Dim result As List(Of EntryFileItem) = New List(Of EntryFileItem)
        For Each entryFileName In entryFileNames
            Dim entryFileItem As EntryFileItem = New EntryFileItem
            entryFileItem.CurrentFolder = New IO.FileInfo(entryFileName).Directory
            entryFileItem.Item = entryFileName
            result.Add(entryFileItem)
        Next
        ' The result keeps the input order.
        Return result

    End Function

    ''' <summary>
    ''' アーカイブ取込処理
    ''' </summary>
    ''' <param name="extractEntryFiles">解凍するファイル</param>
    ''' <param name="exectipnExceptionList">取込で発生した例外</param>
    ''' <param name="cancellationToken">キャンセルトークン</param>
    ''' <param name="setProcessInfo">状況通知デリゲート</param>
    Private Async Function AddExtractFileAsync(
        extractEntryFiles As List(Of EntryFileItem),
        exectipnExceptionList As List(Of NonFatalErrorException),
        cancellationToken As CancellationToken,
        setProcessInfo As SetProcessInfoDelegate) As Task

        ' ArchiveEntryHeper receives the shared dictionary, the grid table and the error list.
        ' Registering an archive in both the table and the dictionary is left to it. Using
        ' disposes it even when Execute throws or is cancelled.
        Using executer As ArchiveEntryHeper = New ArchiveEntryHeper(
                                                    _viewModel.ExtractFileDictionary,
                                                    extractEntryFiles,
                                                    exectipnExceptionList,
                                                    _viewModel.ExtractFiles,
                                                    ExecuteFileConfig.GetInstance)

            ' Cancellation and progress reporting come from the progress dialog that runs this
            ' delegate.
            Await executer.Execute(cancellationToken, setProcessInfo)
        End Using
    End Function

#End Region

#Region "解凍処理"

    ''' <summary>
    ''' 解凍処理実体
    ''' </summary>
    ''' <param name="targetRows">解凍対象行</param>
    ''' <param name="mode">処理モード</param>
    Private Sub ExtractArchives(targetRows As IList(Of DataGridDataSet.dtExtractTableRow), mode As ProcessMode)

        '除外リストの確認
        Dim excludeSet As New ExtractExcludeSet With {
            .ExtractExcludeFile = _viewModel.ExtractExcludeFile,
            .ExtractExcludeType = DirectCast(_viewModel.Parent, MainWindowV2ViewModel).ExtractExcludeType
        }
        ' The filter dialog gets the current exclusion table and type list. Its view model holds
        ' the edited exclusion table and the dialog result.
        Dim filterViewModel As ExtractExcludeFilterViewModel = DirectCast(RaiseShowWindowEvent(GetType(ExtractExcludeFilterDialog), excludeSet), ExtractExcludeFilterViewModel)

        '除外リストを入れ替える
        For index As Integer = _viewModel.ExtractExcludeFile.Rows.Count - 1 To 0 Step -1
            ' The tab's exclusion table is emptied from the last row back and refilled from the
            ' dialog's table, whatever the dialog result. Each Remove raises RowDeleting, which
            ' drops the matching setting entry and saves.
            Dim excludeRow As DataRow = _viewModel.ExtractExcludeFile.Rows(index)
            _viewModel.ExtractExcludeFile.Rows.Remove(excludeRow)
        Next
        ' The copied rows replace the ones just removed, so the grid shows the list as edited in
        ' the filter dialog.
        DataTableCopyUtil.CopyTable(filterViewModel.ExtractExcludeFile, _viewModel.ExtractExcludeFile)

        ' Extraction starts only when the filter dialog's result is True.
        If filterViewModel.DialogResult Then
            ' Filled by ExtractHelper during the run and read after it for the completion prompt
            ' and the error window.
            Dim exceptionList As New List(Of NonFatalErrorException)
            ' Receives one result per processed file model; the Finally block below writes those
            ' values into the grid.
            Dim resultDictionary As New ExtractResultDictionary
            ' isCanceled and isAborted tell the outer Finally whether to send completion notices.
            ' A Return after a failed check sets isAborted.
            Dim isCanceled As Boolean = False
            Dim isAborted As Boolean = False
            Dim startTime As DateTime = DateTime.Now

            Try
                'キャンセルボタン実行中に展開状態の初期化を行うと状態が正常にならない為要注意
                For Each extractTableRow In targetRows
                    ' Every target row is reset to status 0 before any check, so even an aborted
                    ' run leaves these rows at 0. The dictionary lookup throws if a row has no
                    ' registered archive.
                    extractTableRow.dcStatus = 0

                    Dim archive As AbstractArchiveModel = _viewModel.ExtractFileDictionary(extractTableRow.dcFullPath)
                    ' Cleared before the run, so the removal step in the inner Finally reacts only
                    ' to this run's result.
                    archive.IsSendRecycleBox = False

                    ' The archive's info model receives the row's current values and the saved
                    ' exclusion list.
                    Dim archiveInfo As ArchiveInfoModel = archive.DataRow
                    CopyModelUtil.UpdateModel(extractTableRow, archiveInfo)
                    archiveInfo.ExcludeFiles = SettingUtil.GetExtraxtSetting.ExcludeFiles
                Next

                '解凍するファイルが存在しない場合
                If targetRows.Count = 0 Then
                    ' No target rows means nothing to extract. Return still runs the outer
                    ' Finally, where isAborted stops the notifications.
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText370())
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Exclamation, message))
                    isAborted = True
                    Return
                End If

                '除外種類のライセンスチェック処理
                Dim unlicensedList As New List(Of Integer)
                ' Collects each distinct exclude type that is enabled but not licensed. Entries
                ' whose Enabled has no value are not checked here.
                For Each excludeModel In SettingUtil.GetExtraxtSetting.ExcludeFiles
                    If excludeModel.Enabled.HasValue Then
                        If excludeModel.Enabled.Value AndAlso Not DirectCast(_viewModel.Parent, MainWindowV2ViewModel).ExtractExcludeType.FindBydcValue(excludeModel.TargetType).dcHasLicensed AndAlso Not unlicensedList.Contains(excludeModel.TargetType) Then
                            unlicensedList.Add(excludeModel.TargetType)
                        End If
                    End If
                Next

                ' Any unlicensed type that is enabled stops the whole run before passwords are
                ' asked for.
                If unlicensedList.Count > 0 Then
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText190())
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Exclamation, message))
                    isAborted = True
                    Return
                End If

                '作成フォルダライセンスチェック処理
                Dim unlicensedCreateFolderList As New List(Of Integer)
                ' Each distinct create-folder value used by a target row is checked against the
                ' parent's license table; one unlicensed value stops the run.
                For Each extractTableRow In targetRows
                    If Not DirectCast(_viewModel.Parent, MainWindowV2ViewModel).ExtractCreateFolder.FindBydcValue(extractTableRow.dcCreateFolder).dcHasLicensed AndAlso Not unlicensedCreateFolderList.Contains(extractTableRow.dcCreateFolder) Then
                        unlicensedCreateFolderList.Add(extractTableRow.dcCreateFolder)
                    End If
                Next

                ' Shown once for the whole set of unlicensed values, and the run ends.
                If unlicensedCreateFolderList.Count > 0 Then
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText191())
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Exclamation, message))
                    isAborted = True
                    Return
                End If

                '編集中の行がある場合
                If IsGridEditing(targetRows) Then
                    ' A row still being edited stops the run after the license checks, so its
                    ' half-edited values are not used.
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText397())
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Exclamation, message))
                    isAborted = True
                    Return
                End If

                ' The target rows are copied into a List before the password step.
                Dim extractArchiveFiles As New List(Of DataGridDataSet.dtExtractTableRow)
                For Each item In targetRows
                    extractArchiveFiles.Add(item)
                Next

                'パスワードが必要なファイルについて、パスワードを設定する。
                If Not SetPassword(extractArchiveFiles, _viewModel.ExtractFileDictionary) Then
                    ' SetPassword has already shown and logged the wrong passwords. One bad
                    ' password ends the whole run.
                    isAborted = True
                    Return
                End If

                ' Collects distinct folders. For example, rows with folders X, X and Y give the
                ' list X, Y; if only Y is missing, the message lists Y alone.
                Dim extractFolderList As List(Of String) = New List(Of String)
                For Each extractTableRow In targetRows
                    If Not extractFolderList.Contains(extractTableRow.dcExtractFolder) Then
                        extractFolderList.Add(extractTableRow.dcExtractFolder)
                    End If
                Next
                'フォルダーチェック処理
                Dim extractFolderNotFoundList As New StringBuilder
                For Each extractFolder In extractFolderList
                    ' Each distinct folder is tested once; missing folders are joined one per
                    ' line.
                    If ExtractPathRules.FolderNotFound(extractFolder) Then
                        extractFolderNotFoundList.AppendLine(extractFolder)
                    End If
                Next

                If extractFolderNotFoundList.Length > 0 Then
                    ' The missing folders are inserted into the message and also logged as E0050
                    ' before the run ends.
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText170(),
                                                                       New String() {extractFolderNotFoundList.ToString()})
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Exclamation, message))

                    LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.E0050, New String() {}, New String() {extractFolderNotFoundList.ToString()}, True))
                    isAborted = True
                    Return
                End If

                ' Marks the start of extraction in the log; I20001 below records the elapsed time.
                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.I20000, True))

                ' ExtractHelper works on a new dictionary holding only the target archives. It
                ' also gets the error list, the result dictionary, the parent's window procedure
                ' and the process's main window handle. Using disposes it after the inner Finally.
                Using handler As IArchiveHelper = New ExtractHelper(GetCopyItems(_viewModel.ExtractFileDictionary, targetRows), exceptionList, resultDictionary, DirectCast(_viewModel.Parent, MainWindowV2ViewModel).AppWndProc,
                                                                  Process.GetCurrentProcess.MainWindowHandle, ExecuteFileConfig.GetInstance)
                    Try
                        '解凍工程の実行
                        Dim extractProcess As New ProcessingDelegate(
                                Async Function(cancellationToken As CancellationToken,
                                            setProcessInfo As SetProcessInfoDelegate) As Task
                                    ' Runs under the progress dialog's cancellation token and
                                    ' progress callback.
                                    Await handler.Execute(cancellationToken, setProcessInfo)
                                End Function)

                        ' The cast gives access to GetError once the extraction run has ended.
                        Dim viewDialog As ProgressingDialog = DirectCast(
                            RaiseLegacyShowWindowEvent(GetType(ProgressingDialog),
                                New Object() {extractProcess}), ProgressingDialog)

                        ' In Normal mode the dialog's error goes to ExceptionUtil.ThrowException.
                        ' In other modes the error's message and full text are logged as E20052
                        ' instead.
                        If mode = ProcessMode.Normal Then
                            ExceptionUtil.ThrowException(viewDialog.GetError())
                        ElseIf viewDialog.GetError() IsNot Nothing Then
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.E20052, New String() {viewDialog.GetError().Message}, New String() {viewDialog.GetError().ToString()}, True))
                        End If
                    Finally
                        '解凍終了後処理
                        '状態の更新とリスト上から消去する。
                        For Each fileModel As AbstractFileModel In resultDictionary.Keys
                            ' The Finally applies results even when extraction threw. Each result
                            ' goes to the archive's DataRow.Status and to the grid row found by
                            ' the file model's path.
                            fileModel.DataRow.Status = CInt(resultDictionary(fileModel))
                            Dim selectItem As DataGridDataSet.dtExtractTableRow = _viewModel.ExtractFiles.FindBydcFullPath(fileModel.FilePath)
                            selectItem.dcStatus = CInt(resultDictionary(fileModel))
                            ' Archives whose IsSendRecycleBox became True during the run are
                            ' removed from the grid and from the dictionary.
                            If _viewModel.ExtractFileDictionary(selectItem.dcFullPath).IsSendRecycleBox Then
                                'データグリッドと展開対象全体、両者から消える。
                                _viewModel.ExtractFiles.RemovedtExtractTableRow(selectItem)
                                Dim removedArchive As AbstractArchiveModel = Nothing
                                _viewModel.ExtractFileDictionary.TryRemove(fileModel.FilePath, removedArchive)
                            End If
                        Next
                    End Try
                End Using

                ' Elapsed wall time since startTime, which includes the dialogs shown before the
                ' run. It is logged in seconds using a format string from the resources.
                Dim elapsed As TimeSpan = DateTime.Now - startTime
                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.I20001, New String() {elapsed.TotalSeconds.ToString(ResourceStrings.GetString(-315334420))}, True))

                ' The completion prompt appears only in Normal mode and only when no file reported
                ' an error.
                If exceptionList.Count = 0 AndAlso mode = ProcessMode.Normal Then
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText174())

                    If RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Information, message)) Then

                        '展開済みの行をリストから消去する
                        Dim removeProcess As New ProcessingDelegate(
                            Async Function(cancellationToken As CancellationToken,
                                        setProcessInfo As SetProcessInfoDelegate) As Task
                                ' The progress callback gets -1 and Nothing before the removal
                                ' loop starts.
                                setProcessInfo.Invoke(-1, Nothing, False)
                                ' VB evaluates the loop bounds once. Walking backwards keeps
                                ' earlier indexes valid while rows are removed; only checked rows
                                ' with status 2 are removed.
                                For index As Integer = _viewModel.GridCheckedtems.Count - 1 To 0 Step -1
                                    Dim item As DataGridDataSet.dtExtractTableRow = _viewModel.GridCheckedtems.Item(index)
                                    If item.dcStatus = 2 Then
                                        ' Logging runs on a pool thread and is awaited before the
                                        ' archive is disposed and its row removed.
                                        Await Task.Run(Sub()
                                                           LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.I0012, New String() {item.dcFullPath}, True))
                                                       End Sub)
                                        _viewModel.ExtractFileDictionary(item.dcFullPath).Dispose()
                                        Dim removedArchive As AbstractArchiveModel = Nothing
                                        _viewModel.ExtractFileDictionary.TryRemove(item.dcFullPath, removedArchive)
                                        _viewModel.ExtractFiles.RemovedtExtractTableRow(item)
                                    End If
                                Next
                            End Function)

                        ' The removal runs inside a progress dialog like the other long steps; its
                        ' result is not checked.
                        Dim removeDialog As ProgressingDialog = DirectCast(
                            RaiseLegacyShowWindowEvent(GetType(ProgressingDialog),
                                New Object() {removeProcess}), ProgressingDialog)

                        ' A warning message follows once the extracted rows have been removed.
                        Dim message2 As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText374())
                        RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Warning, message2))

                    End If

                End If

            Catch ex As OperationCanceledException
                ' A cancellation anywhere in the run shows this message. isCanceled then stops the
                ' notifications and the error window in the Finally.
                Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText398())
                RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Warning, message))
                isCanceled = True
                Return
            Finally
                ' Notices are sent when the run was neither cancelled nor aborted, which includes
                ' a run ended by some other exception. Silent and Retry modes each notify
                ' ArchiveStateManager, and Normal mode sends nothing.
                If Not isCanceled AndAlso Not isAborted Then
                    If mode = ProcessMode.Silent Then
                        ArchiveStateManager.NotifySilentCompleted()
                    ElseIf mode = ProcessMode.Retry Then
                        ArchiveStateManager.NotifyRetryCompleted()
                    End If
                End If
                ' Errors are shown in every mode except Silent, unless the run was cancelled. The
                ' caption comes from the resources.
                If mode <> ProcessMode.Silent AndAlso Not isCanceled AndAlso exceptionList.Count > 0 Then
                    RaiseLegacyShowWindowEvent(GetType(ErrorWindow), New Object() {exceptionList, ResourceStrings.GetString(-315333351)})
                End If
            End Try
        End If

    End Sub

#End Region

#Region "入力チェック"

    ''' <summary>
    ''' 編集中の行が存在するか
    ''' </summary>
    ''' <param name="extractList">確認対象行</param>
    ''' <returns>true : 編集中の行が存在する</returns>
    Private Shared Function IsGridEditing(extractList As IList(Of DataGridDataSet.dtExtractTableRow)) As Boolean
        ' Returns on the first row still being edited, and an empty list gives False.
        For Each dataRow In extractList
            If dataRow.dcGridEditing Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' パスワードの設定
    ''' </summary>
    ''' <param name="extractList">更新リスト</param>
    ''' <param name="extractArchives">展開対象アーカイブ</param>
    ''' <returns>更新結果</returns>
    Private Shared Function SetPassword(extractList As IList(Of DataGridDataSet.dtExtractTableRow), extractArchives As ConcurrentDictionary(Of String, AbstractArchiveModel)) As Boolean
        ' For each row whose archive asks for a password, the row's password is applied and
        ' checked. A failure is stored on the row, collected and logged, and a success clears the
        ' row's message. Rows that need no password keep any earlier message.
        Dim startErrorMessageList As List(Of String) = New List(Of String)
        For index As Integer = 0 To extractList.Count - 1
            Dim dataRow As DataGridDataSet.dtExtractTableRow = extractList.Item(index)
            ' The dictionary indexer throws KeyNotFoundException when a row's path has no
            ' registered archive.
            Dim archive As AbstractArchiveModel = extractArchives.Item(dataRow.dcFullPath)
            If archive.IsRequestPassword Then
                archive.SetPassword(dataRow.dcPassword)
                If Not archive.CheckPassword(dataRow.dcPassword) Then
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText168(),
                                                                New String() {archive.FileName})
                    dataRow.dcShowErrorMsg = message
                    startErrorMessageList.Add(message)
                    LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.E0040, New String() {archive.FileName}, True))
                Else
                    dataRow.dcShowErrorMsg = Nothing
                End If
            End If
        Next

        Dim outputMessage As StringBuilder = New StringBuilder
        For index As Integer = 0 To startErrorMessageList.Count - 1
            ' At most four messages are listed. For example, with six failures the lines for
            ' entries 0 to 3 are written; at entry 4 a blank line and a follow-up message are
            ' added, and the loop stops.
            If index > 3 Then
                outputMessage.AppendLine()
                outputMessage.AppendLine(XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText169()))
                Exit For
            End If
            outputMessage.AppendLine(startErrorMessageList.Item(index))
        Next
        ' The dialog is shown through DialogUtil only when at least one password failed.
        If outputMessage.Length > 0 Then
            DialogUtil.ShowDialogOk(DialogUtil.MessageKind.Exclamation, outputMessage.ToString())
        End If
        ' True only when every password that was required checked out.
        If startErrorMessageList.Count = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' 選択フォルダー内のファイル取得処理
    ''' </summary>
    ''' <param name="argsFolderIncludeSubFolder">サブフォルダーを含めるか</param>
    ''' <returns>ファイル一覧</returns>
    Private Function GetFolderFiles(argsFolderIncludeSubFolder As Boolean) As List(Of String)
        ' Filled by the delegate below and read after the progress dialog returns.
        Dim fileList As List(Of String) = New List(Of String)
        Dim exectipnExceptionList As List(Of NonFatalErrorException) = New List(Of NonFatalErrorException)
        ' The dialog starts at desktopInitPath, which is updated below to the parent of the chosen
        ' folder. For example, picking C:\Data\Zips makes the next pick start at C:\Data.
        Dim dialog As New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.FolderOutputControl, desktopInitPath)

        ' A cancelled folder pick returns an empty list, and nothing is listed.
        If Not RaiseShowDaialogEvent(dialog) Then
            Return New List(Of String)
        Else
            Try
                Dim process As New ProcessingDelegate(
                    Async Function(cancellationToken As CancellationToken, setProcessInfo As SetProcessInfoDelegate) As Task
                        ' Searches the single chosen folder, recursing into subfolders only when
                        ' the caller asked for it.
                        fileList = Await Me.GetExtractFilesAsync(New List(Of String)({dialog.GetSelectItems(Of String)()(0)}), argsFolderIncludeSubFolder, exectipnExceptionList, cancellationToken, setProcessInfo)
                    End Function)

                ' Runs the folder search in a progress dialog; the search fills fileList through
                ' the delegate.
                Dim progressDialog As ProgressingDialog = DirectCast(RaiseLegacyShowWindowEvent(GetType(ProgressingDialog), New Object() {process}), ProgressingDialog)
                ' When nothing was found, the collected errors are shown, followed by a "no files"
                ' message. When some files were found, the collected errors are not shown here.
                If fileList Is Nothing OrElse fileList.Count = 0 Then
                    If exectipnExceptionList.Count > 0 Then
                        RaiseLegacyShowWindowEvent(GetType(ErrorWindow), New Object() {exectipnExceptionList, "選択されたフォルダで例外が発生しました"})
                    End If
                    Dim message As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText164())
                    DialogUtil.ShowDialogOk(DialogUtil.MessageKind.Exclamation, message)
                    Return New List(Of String)
                End If

            Catch ex As OperationCanceledException
                ' A cancelled search returns an empty list, and desktopInitPath stays as it was.
                Return New List(Of String)
            End Try
            ' Updated only after a successful search with results.
            desktopInitPath = IO.Path.GetDirectoryName(dialog.GetSelectItems(Of String)()(0))

            ' Returns the paths in the order GetExtractFilesAsync found them.
            Return fileList
        End If

    End Function

    ''' <summary>
    ''' ファイルリストの取込処理
    ''' </summary>
    ''' <param name="fileList">取込対象ファイル</param>
    Private Sub ProcessListOpenArchiver(fileList As List(Of String))
        ' Same flow as the drag-and-drop handler, starting from known paths.
        ' NonFatalErrorException is not caught inside this delegate, so only errors the import
        ' helper records reach the list.
        Dim exectipnExceptionList As New List(Of NonFatalErrorException)
        Try
            Dim process As New ProcessingDelegate(
                Async Function(cancellationToken As CancellationToken, setProcessInfo As SetProcessInfoDelegate) As Task
                    ' Paths are turned into entry items inside the delegate, so the work happens
                    ' while the progress dialog is showing.
                    Dim entryFiles As List(Of EntryFileItem) = ConvEntryFileItems(fileList)
                    Await Me.AddExtractFileAsync(entryFiles, exectipnExceptionList, cancellationToken, setProcessInfo)
                End Function)

            ' The dialog is cast so that its error can be passed on after it closes.
            Dim result = DirectCast(RaiseLegacyShowWindowEvent(GetType(ProgressingDialog), New Object() {process}), ProgressingDialog)

            If exectipnExceptionList.Count > 0 Then
                ' Collected non-fatal errors are shown with the same fixed caption used by the
                ' other import paths.
                RaiseLegacyShowWindowEvent(GetType(ErrorWindow), New Object() {exectipnExceptionList, "選択されたフォルダで例外が発生しました"})
            End If

            ' Passes the dialog's error on; a cancel is swallowed by the empty handler below.
            ExceptionUtil.ThrowException(result.GetError())

        Catch ex As OperationCanceledException
        End Try
    End Sub

#End Region

#Region "ビジネスロジック"

    ''' <summary>
    ''' 設定変更の反映
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">引数</param>
    Public Overrides Sub DependencyPropertyChangedEventRedirect(sender As DependencyObject, e As DependencyPropertyChangedEventArgs)
        ' Maps each changed view-model property onto the extraction setting returned by
        ' GetExtraxtSetting; this method does not call SaveSetting.
        Dim properyt As DependencyProperty = e.Property
        Dim setting As SettingExtractModel = SettingUtil.GetExtraxtSetting()
        Select Case properyt.Name
            Case _viewModel.PropertyName.IsSettingTergetFolder
                ' Radio pairs write only when a flag becomes True, so the partner's change to
                ' False leaves the setting alone. True.Equals is False for Nothing and for any
                ' value that is not a boxed True.
                If True.Equals(e.NewValue) Then
                    setting.ExtractFolder = SettingExtractModel.ExtractFolderType.SpecifiedFolder
                End If
            Case _viewModel.PropertyName.IsSettingArchiveFolder
                If True.Equals(e.NewValue) Then
                    setting.ExtractFolder = SettingExtractModel.ExtractFolderType.ArchiverFolder
                End If
            Case _viewModel.PropertyName.SettingTargetFolderPath
                ' The path is stored as given by CStr; a Nothing value stays Nothing.
                setting.ExtractFolderPath = CStr(e.NewValue)
            Case _viewModel.PropertyName.SettingCodePage
                ' CInt converts the new value to Integer; CInt(Nothing) gives 0.
                setting.CodePage = CInt(e.NewValue)
            Case _viewModel.PropertyName.SettingCreateFolder
                setting.CreateFolder = CInt(e.NewValue)
            Case _viewModel.PropertyName.SettingAddName
                setting.AddName = CInt(e.NewValue)
            Case _viewModel.PropertyName.IsSettingRestoreFolderYes
                If True.Equals(e.NewValue) Then
                    setting.FolderRestore = True
                End If
            Case _viewModel.PropertyName.IsSettingRestoreFolderNo
                If True.Equals(e.NewValue) Then
                    setting.FolderRestore = False
                End If

            Case _viewModel.PropertyName.IsSettingRecycleYes
                If True.Equals(e.NewValue) Then
                    setting.Recycle = True
                End If
            Case _viewModel.PropertyName.IsSettingRecycleNo
                If True.Equals(e.NewValue) Then
                    setting.Recycle = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' 除外対象ファイルのデータセット変更処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">データセットのイベント</param>
    Private Sub ExcludeFileDataTable_RowChanged(sender As Object, e As DataRowChangeEventArgs)

        'データセットの内容に更新する
        Dim dataRow As DataGridDataSet.dtExtractExcludeFileRow = DirectCast(e.Row, DataGridDataSet.dtExtractExcludeFileRow)
        ' Change copies the row's keyword, type and checkbox into the first setting entry with the
        ' same Guid. Add creates a new entry. SaveSetting runs after every action, including ones
        ' handled by neither branch.
        Dim extractSetting As SettingExtractModel = SettingUtil.GetExtraxtSetting
        If e.Action = DataRowAction.Change Then
            For Each exclude In extractSetting.ExcludeFiles
                ' Guid matching ties the row to its setting entry, so a change to the keyword or
                ' type does not break the link.
                If exclude.Guid.Equals(dataRow.dcGuid) Then
                    exclude.Keyword = dataRow.dcKeyword
                    exclude.TargetType = dataRow.dcType
                    exclude.Enabled = dataRow.dcSelected
                    Exit For
                End If
            Next
        ElseIf e.Action = DataRowAction.Add Then
            Dim newExclude As New SettingExtractExcludeFileModel With {
                .Guid = dataRow.dcGuid,
                .Keyword = dataRow.dcKeyword,
                .TargetType = dataRow.dcType,
                .Enabled = dataRow.dcSelected
            }
            ' The new setting entry takes the row's Guid, so later changes and deletions can find
            ' it.
            extractSetting.ExcludeFiles.Add(newExclude)
        End If

        '設定の保存
        SettingUtil.SaveSetting()

    End Sub
    ''' <summary>
    ''' 除外対象ファイルのデータセット行削除処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">データセットのイベント</param>
    Private Sub ExcludeFileDataTable_RowDeleting(sender As Object, e As DataRowChangeEventArgs)

        'データセットから対象を削除する
        Dim dataRow As DataGridDataSet.dtExtractExcludeFileRow = DirectCast(e.Row, DataGridDataSet.dtExtractExcludeFileRow)
        ' Removes the first setting entry whose Guid matches the row being deleted, then saves,
        ' even if no entry matched.
        Dim extractSetting As SettingExtractModel = SettingUtil.GetExtraxtSetting
        For Each exclude In extractSetting.ExcludeFiles
            If exclude.Guid.Equals(dataRow.dcGuid) Then
                extractSetting.ExcludeFiles.Remove(exclude)
                ' Leaving the loop right after Remove stops enumeration of the collection that was
                ' just changed.
                Exit For
            End If
        Next

        '設定の保存
        SettingUtil.SaveSetting()

    End Sub

    ''' <summary>
    ''' 解凍対象アーカイブの取得
    ''' </summary>
    ''' <param name="archives">展開対象アーカイブ全体</param>
    ''' <param name="extractList">解凍対象行</param>
    ''' <returns>解凍対象アーカイブ</returns>
    Private Function GetCopyItems(archives As ConcurrentDictionary(Of String, AbstractArchiveModel), extractList As IList(Of DataGridDataSet.dtExtractTableRow)) As ConcurrentDictionary(Of String, AbstractArchiveModel)
        ' Builds a dictionary holding only the archives for the given rows. The indexer throws
        ' when a path is missing.
        Dim result As New ConcurrentDictionary(Of String, AbstractArchiveModel)
        For Each extractTableRow In extractList
            Dim archive As AbstractArchiveModel = archives(extractTableRow.dcFullPath)
            ' If a path appears in two rows, AddOrUpdate keeps the entry already stored, so each
            ' archive appears once.
            result.AddOrUpdate(extractTableRow.dcFullPath, archive, Function(key As String, existing As AbstractArchiveModel) existing)
        Next
        ' The archive objects are shared with the main dictionary, so state the extraction sets on
        ' them is visible to the tab afterwards.
        Return result
    End Function

#End Region

#Region "ステータスバー"

    ''' <summary>
    ''' 状態設定
    ''' </summary>
    Public Overrides Sub ExecAfterProcess()

        ' Hint lines are updated first. IsEnable is then assigned only when it differs from the
        ' current value: True when the grid has rows, False when it is empty.
        Me.DetectedExecStatus()
        If _viewModel.ExtractFiles.Count > 0 Then
            If _viewModel.IsEnable = False Then
                _viewModel.IsEnable = True
            End If
        Else
            If _viewModel.IsEnable Then
                _viewModel.IsEnable = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' ヒント行の表示状態設定
    ''' </summary>
    Private Sub DetectedExecStatus()

        ' The hints are updated only while the extraction tab, index 0, is selected; otherwise
        ' this method changes nothing.
        Dim tabViewModel As MainWindowV2ViewModel = DirectCast(_viewModel.Parent, MainWindowV2ViewModel)

        If tabViewModel.SelectedTabIndex = 0 Then
            Dim containExtractedData As Boolean = False
            For Each extractTableRow As DataGridDataSet.dtExtractTableRow In _viewModel.ExtractFiles
                ' Deleted or detached rows are skipped so that their columns are not read.
                If CType(extractTableRow, DataRow).RowState <> DataRowState.Deleted AndAlso CType(extractTableRow, DataRow).RowState <> DataRowState.Detached Then
                    '選択状態が 展開済み(2) の場合
                    If (extractTableRow.dcStatus = 2) Then
                        ' One extracted row is enough, so the loop stops at the first one.
                        containExtractedData = True
                        Exit For
                    End If
                End If
            Next


            If _viewModel.ExtractFiles.Count = 0 Then
                'データグリッド内行が 0件の場合、ヒント行を表示
                tabViewModel.HintLine1 = True
                tabViewModel.HintLine2 = False
                tabViewModel.HintLine3 = False
            ElseIf (_viewModel.ExtractFiles.Count > 0) AndAlso (containExtractedData = False) Then
                'データグリッド内行が 0件以上 かつ 展開済みデータが存在しない場合
                tabViewModel.HintLine1 = False
                tabViewModel.HintLine2 = True
                tabViewModel.HintLine3 = False
            Else
                'それ以外の場合
                tabViewModel.HintLine1 = False
                tabViewModel.HintLine2 = False
                tabViewModel.HintLine3 = True
            End If
        End If
    End Sub

#End Region

End Class
