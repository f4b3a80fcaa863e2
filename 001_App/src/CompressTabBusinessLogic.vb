' Runs the compress tab. It takes in folders from drag and drop, the clipboard or another process,
' and lets the user set each grid row's output folder, format and password. It then compresses the
' checked rows. Entry work goes through FolderEntryProcess, which hands the view model's GUID
' dictionary, CompressFolders table and FolderCheck collection to a helper. Compression goes
' through CompressExecute, which copies grid values into the dictionary's models, builds a helper
' in one progress window and runs it in a second. Non-fatal errors are collected in a list and
' shown in an ErrorWindow after the progress window closes, while cancellation is ignored or
' reported. Default folder, format and password settings are read in CompressInitialize and
' written back through DependencyPropertyChangedEventRedirect.
Imports RalroRixUtil.Archiver.Helper
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.ViewModel
Imports RalroRix.ViewModel
Imports App.Resources
Imports System.Threading
Imports System.Windows
Imports System.Collections.Concurrent
Imports System.Windows.Controls
Imports Fluent
Imports CommunicationCommon.Model
Imports CommunicationCommon

Partial Public NotInheritable Class CompressTabBusinessLogic
    Inherits AbstractBusinessLogic

    ''' <summary>
    ''' Source of every collection the commands touch: the GUID-keyed item dictionary, the
    ''' CompressFolders table, FolderCheck, and the checked and highlighted row lists.
    ''' </summary>
    Private myViewModel As MainWindowV2CompressTabViewModel

    ''' <summary>
    ''' Captured when the instance is constructed, so it is the context of the constructing thread.
    ''' StartCompressOnUi uses it to run its windows back on that context from a pool thread.
    ''' </summary>
    Private mySynchronizationContext As SynchronizationContext = SynchronizationContext.Current

    Public Sub New(ByVal viewModel As MainWindowV2CompressTabViewModel)
        Me.myViewModel = viewModel
    End Sub

    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return Me.myViewModel
        End Get
    End Property

    ''' <summary>
    ''' The cast throws InvalidCastException unless the view model's BusinessLogic is a
    ''' BusinessLogicHost.
    ''' </summary>
    Public Function GetInterProcessStatus() As CommunicationCommon.CommunicationConst.InterProcessStatus
        Return DirectCast(myViewModel.BusinessLogic, BusinessLogicHost).InterProcessStatus
    End Function

    ''' <summary>
    ''' One of the two radio-style flags is set True from the saved folder type, and the other is
    ''' left untouched. Path, format and default password are copied as they are.
    ''' </summary>
    Public Sub CompressInitialize(ByVal param As Object)
        Dim setting = SettingUtil.GetCompressSetting()
        If setting.CompressFolder = SettingCompressModel.CompressFolderType.SpecifiedFolder Then
            myViewModel.IsSettingTergetFolder = True
        Else
            myViewModel.IsSettingArchiveFolder = True
        End If
        myViewModel.SettingTargetFolderPath = setting.CompressFolderPath
        myViewModel.SettingDefaultFormatCode = setting.Format
        myViewModel.SettingDefaultPasswordValue = setting.DefaultPassword
    End Sub

    ''' <summary>
    ''' Copy is offered only when the drag data can supply a file drop list, with conversion
    ''' allowed. Marking the event handled stops it from routing further.
    ''' </summary>
    Public Sub CompressPreviewDragOver(ByVal param As Object)
        Dim args = CType(param, DragEventArgs)
        If (args.Data.GetDataPresent(DataFormats.FileDrop, True)) Then
            args.Effects = DragDropEffects.Copy
        Else
            args.Effects = DragDropEffects.None
        End If

        args.Handled = True
    End Sub

    ''' <summary>
    ''' The progress window runs the delegate, which reads the dropped paths and passes them to
    ''' FolderEntryProcess. Non-fatal failures go into exceptionList and are listed once the window
    ''' closes. A fatal error kept by the window is then rethrown, and cancellation is swallowed.
    ''' </summary>
    Public Sub CompressDragDrop(ByVal param As Object)
        Dim args = CType(param, DragEventArgs)
        Try
            Dim exceptionList As New List(Of ExceptionModel.NonFatalErrorException)
            Dim process As New ProcessDelegate.ProcessingDelegate(
                Async Function(token, setProcessInfo)
                    Dim files = Await DragDropFilesUtil.GetFileList(args, token)
                    Await FolderEntryProcess(files, exceptionList, token, setProcessInfo)
                End Function)
            Dim execResult As ProgressWindow = RaiseLegacyShowWindowEvent(GetType(ProgressWindow),
                process)
            ' The error list is shown before the fatal error is rethrown, so partial entry
            ' failures are still reported when the run as a whole fails.
            If exceptionList.Count > 0 Then
                RaiseLegacyShowWindowEvent(GetType(ErrorWindow), exceptionList,
                                           MessageId.FolderEntryErrorListWindowTitle)
            End If
            ExceptionUtil.ThrowException(execResult.GetError())
        Catch e As OperationCanceledException
            'キャンセルは何もしない
        End Try
    End Sub

    ''' <summary>
    ''' An exception from either the confirmation or starting the resource target ends in a failure
    ''' message instead of propagating. Declining the question does nothing.
    ''' </summary>
    Public Sub CompressWebHelp(ByVal param As Object)
        Dim message As String = XmlMessageUtil.GetMessageAsAid(MessageId.RestoreConfirmOpenWeb)
        Try
            If RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Question, message)) Then
                Process.Start(My.Resources.CollectivelyMessageWeb)
            End If
        Catch ex As Exception
            Dim noOpen As String = XmlMessageUtil.GetMessageAsAid(MessageId.FailedOpenBrowser)
            RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Err, noOpen))
        End Try
    End Sub

    Public Sub CompressRemove(ByVal param As Object)
        ' Walks from the last checked row down to index 0, so removing a row, which can shrink the
        ' checked list, does not shift indices not yet visited. Each removal is logged first.
        For index As Integer = myViewModel.GridCheckedtems.Count() - 1 To 0 Step -1
            Dim item As dtCompressTableRow = myViewModel.GridCheckedtems(index)

            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.RemoveTarget, New String() {item.dcTargetFolder}, True))

            ' The entry is disposed before it leaves the dictionary. The indexer throws
            ' KeyNotFoundException if the row's GUID has no entry.
            myViewModel.CompressFolderDictionary(item.dcGuid).Dispose()
            myViewModel.CompressFolderDictionary.TryRemove(item.dcGuid, Nothing)

            myViewModel.FolderCheck.Remove(item.dcTargetFolder)
            myViewModel.CompressFolders.RemovedtCompressTableRow(item)
        Next
    End Sub

    Public Sub CompressSelectFolder(ByVal param As Object)
        If myViewModel.GridCheckedtems.Count = 0 Then
            Return
        End If

        ' The first checked row's folder seeds the dialog, but the chosen folder is written to
        ' every checked row. For example, rows with folders A, B and C and a pick of D all end
        ' with D. Cancelling changes nothing.
        Dim folders As dtCompressTableRow = myViewModel.GridCheckedtems(0)
        Dim dialog As New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.FolderSelect,
                                           folders.dcCreateFolder)

        If RaiseShowDaialogEvent(dialog) Then
            For Each item As dtCompressTableRow In myViewModel.GridCheckedtems
                item.dcCreateFolder = dialog.GetSelectItems(Of String)()(0)
            Next
        End If
    End Sub

    Public Sub CompressFormat(ByVal param As Object)
        If myViewModel.GridCheckedtems.Count = 0 Then
            Return
        End If

        Dim formats As dtCompressTableRow = myViewModel.GridCheckedtems(0)
        Dim parent = DirectCast(myViewModel.Parent, MainWindowV2ViewModel)

        ' The dialog is seeded from the first checked row's format plus the parent's format lists.
        ' On OK every checked row gets the chosen format and its password-support flag, so a row
        ' moved to a format without password support gets dcEnabledPassword False.
        Dim result As CompressionFormatDialog = RaiseLegacyShowWindowEvent(GetType(CompressionFormatDialog),
            formats.dcFormat, parent.CompressGroup, parent.CompressFeature, parent.CompressSupportPassword, parent.CompressFormat)
        If True.Equals(result.DialogResult) Then
            For Each item As dtCompressTableRow In myViewModel.GridCheckedtems
                item.dcFormat = result.GetInitialValue().Value
                item.dcEnabledPassword = result.GetSupportsPassword()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Spreads the parent's formats over the checked rows in rotation by index modulo count. With
    ''' five rows and three formats, the rows get the formats at positions 0, 1, 2, 0, 1.
    ''' </summary>
    Public Sub CompressFormatDebug(ByVal param As Object)
        If myViewModel.GridCheckedtems.Count = 0 Then
            Return
        End If

        Dim parent = DirectCast(myViewModel.Parent, MainWindowV2ViewModel)

        Dim list = myViewModel.GridCheckedtems
        For i = 0 To list.Count - 1
            Dim item = list(i)
            Dim source As dtFormatRow = parent.CompressFormat(i Mod parent.CompressFormat.Count)
            item.dcFormat = source.dcValue
        Next
    End Sub

    ''' <summary>
    ''' Only the first password-capable row opens the dialog, seeded with that row's password.
    ''' Whatever the builder holds after the dialog closes is given to that row and to every later
    ''' password-capable row. Cancelling returns before any row changes. Rows without password
    ''' support are only counted.
    ''' </summary>
    Public Sub CompressPassword(ByVal param As Object)
        If myViewModel.GridCheckedtems.Count = 0 Then
            Return
        End If
        Dim sb = New Text.StringBuilder()
        Dim index = 0
        Dim noSupport = 0

        Dim list = myViewModel.GridCheckedtems
        For i As Integer = 0 To list.Count - 1
            Dim item As dtCompressTableRow = list(i)
            If item.dcEnabledPassword Then
                If index = 0 Then
                    sb.Append(item.dcPassword)
                    Dim result = RaiseLegacyShowWindowEvent(GetType(PasswordDialog), sb)
                    If Not True.Equals(result.DialogResult) Then
                        Return
                    End If
                End If

                item.dcPassword = sb.ToString()
                index += 1
            Else
                noSupport += 1
            End If
        Next

        ' Three checked rows all with dcEnabledPassword False give noSupport 3, equal to Count, so
        ' this message appears and no dialog was opened.
        If noSupport = list.Count Then
            RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Information,
                                                 XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText159())))
        End If

    End Sub

    ''' <summary>
    ''' When called from a drop-down button, its menu is closed first. Rows with status 0 or 1
    ''' become selected and all others are cleared, so this replaces the earlier selection rather
    ''' than extending it.
    ''' </summary>
    Public Sub CompressSelectRowUnCompress(ByVal param As Object)
        If TypeOf (param) Is DropDownButton Then
            DirectCast(param, DropDownButton).IsDropDownOpen = False
        End If
        For Each row As dtCompressTableRow In myViewModel.CompressFolders
            If row.dcStatus = 0 OrElse
                row.dcStatus = 1 Then
                row.dcSelected = True
            Else
                row.dcSelected = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects only rows with status 2, the same value that the post-compress clear step and
    ''' ExecAfterProcess look for, and clears all others.
    ''' </summary>
    Public Sub CompressSelectRowCompressed(ByVal param As Object)
        If TypeOf (param) Is DropDownButton Then
            DirectCast(param, DropDownButton).IsDropDownOpen = False
        End If
        For Each row As dtCompressTableRow In myViewModel.CompressFolders
            If row.dcStatus = 2 Then
                row.dcSelected = True
            Else
                row.dcSelected = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects only rows whose status is 3, clearing every other row's selection.
    ''' </summary>
    Public Sub CompressSelectRowError(ByVal param As Object)
        If TypeOf (param) Is DropDownButton Then
            DirectCast(param, DropDownButton).IsDropDownOpen = False
        End If
        For Each row As dtCompressTableRow In myViewModel.CompressFolders
            If row.dcStatus = 3 Then
                row.dcSelected = True
            Else
                row.dcSelected = False
            End If
        Next
    End Sub

    Public Sub CompressSelectRowSelectAll(ByVal param As Object)
        For Each row As dtCompressTableRow In myViewModel.CompressFolders
            row.dcSelected = True
        Next
    End Sub

    ''' <summary>
    ''' Toggles each row on its own, so selected rows become unselected and unselected rows become
    ''' selected.
    ''' </summary>
    Public Sub CompressSelectRowSelectRevese(ByVal param As Object)
        For Each row As dtCompressTableRow In myViewModel.CompressFolders
            row.dcSelected = Not row.dcSelected
        Next
    End Sub

    Public Sub CompressSelectRowSelectCansel(ByVal param As Object)
        For Each row As dtCompressTableRow In myViewModel.CompressFolders
            row.dcSelected = False
        Next
    End Sub

    ''' <summary>
    ''' Flags the row being edited. CompressExecute refuses to start while HasEditing finds this
    ''' flag on any target row, and CompressEndEditing clears it when the edit ends, whether
    ''' committed or cancelled.
    ''' </summary>
    Public Sub CompressBeginEdit(ByVal param As Object)
        DirectCast(DirectCast(CType(param, DataGridBeginningEditEventArgs).Row.Item,
                   DataRowView).Row, dtCompressTableRow).dcGridEditing = True
    End Sub

    Public Sub CompressEndEditing(ByVal param As Object)
        DirectCast(DirectCast(CType(param, DataGridRowEditEndingEventArgs).Row.Item,
            DataRowView).Row, dtCompressTableRow).dcGridEditing = False
    End Sub

    ''' <summary>
    ''' Works on the highlighted grid rows rather than the checked ones. Nothing entries in the list
    ''' are skipped.
    ''' </summary>
    Public Sub GridMenuSelectedAddCheck(ByVal param As Object)
        Dim list = myViewModel.GridSelectedRowViews
        If list.Count > 0 Then
            For Each item In list
                If item IsNot Nothing Then
                    DirectCast(item.Row, dtCompressTableRow).dcSelected = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unchecks only the highlighted rows, leaving the check state of every other row as it was.
    ''' </summary>
    Public Sub GridMenuSelectedRemoveCheck(ByVal param As Object)
        Dim list = myViewModel.GridSelectedRowViews
        If list.Count > 0 Then
            For Each item In list
                If item IsNot Nothing Then
                    DirectCast(item.Row, dtCompressTableRow).dcSelected = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The grid context-menu counterparts of the select-all, reverse and clear commands act on
    ''' every row of CompressFolders.
    ''' </summary>
    Public Sub GridMenuAllCheck(ByVal param As Object)
        Dim list = myViewModel.CompressFolders
        For Each row As dtCompressTableRow In list
            row.dcSelected = True
        Next
    End Sub

    Public Sub GridMenuAllReverse(ByVal param As Object)
        Dim list = myViewModel.CompressFolders
        For Each row As dtCompressTableRow In list
            row.dcSelected = Not row.dcSelected
        Next
    End Sub

    Public Sub GridMenuAllNoCheck(ByVal param As Object)
        Dim list = myViewModel.CompressFolders
        For Each row As dtCompressTableRow In list
            row.dcSelected = False
        Next
    End Sub

    ''' <summary>
    ''' Acts on the first highlighted row only. The dialog starts at that row's current create
    ''' folder, and a cancelled dialog leaves it unchanged.
    ''' </summary>
    Public Sub CompressCreateFolderSelect(ByVal param As Object)
        Dim item As dtCompressTableRow = myViewModel.GridSelectedRowViews(0).Row

        Dim dialog As New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.FolderSelect,
                                           item.dcCreateFolder)
        If RaiseShowDaialogEvent(dialog) Then
            item.dcCreateFolder = dialog.GetSelectItems(Of String)()(0)
        End If
    End Sub

    ''' <summary>
    ''' Single-row counterpart of CompressFormat: it is seeded from, and writes to, only the first
    ''' highlighted row.
    ''' </summary>
    Public Sub CompressFormatSelect(ByVal param As Object)
        Dim item As dtCompressTableRow = myViewModel.GridSelectedRowViews(0).Row
        Dim parent = DirectCast(myViewModel.Parent, MainWindowV2ViewModel)
        Dim result As CompressionFormatDialog = RaiseLegacyShowWindowEvent(GetType(CompressionFormatDialog),
            item.dcFormat, parent.CompressGroup, parent.CompressFeature, parent.CompressSupportPassword,
            parent.CompressFormat)

        If True.Equals(result.DialogResult) Then
            item.dcFormat = result.GetInitialValue().Value
            item.dcEnabledPassword = result.GetSupportsPassword()
        End If
    End Sub

    ''' <summary>
    ''' The chosen folder goes into the settings model and is mirrored into the view model property
    ''' so the tab shows it.
    ''' </summary>
    Public Sub SettingDefaultFolder(ByVal param As Object)
        Dim setting = SettingUtil.GetCompressSetting()
        Dim dialog As New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.FolderSelect,
                                           setting.CompressFolderPath)
        If RaiseShowDaialogEvent(dialog) Then
            setting.CompressFolderPath = dialog.GetSelectItems(Of String)()(0)
            myViewModel.SettingTargetFolderPath = setting.CompressFolderPath
        End If
    End Sub

    ''' <summary>
    ''' The stored format enum is passed to the dialog as an Integer. On OK the chosen value is
    ''' written to both the setting and the view model.
    ''' </summary>
    Public Sub SettingDefaultFormat(ByVal param As Object)
        Dim setting = SettingUtil.GetCompressSetting()
        Dim parent = DirectCast(myViewModel.Parent, MainWindowV2ViewModel)
        Dim result As CompressionFormatDialog = RaiseLegacyShowWindowEvent(GetType(CompressionFormatDialog),
            CInt(setting.Format), parent.CompressGroup, parent.CompressFeature, parent.CompressSupportPassword,
            parent.CompressFormat)

        If True.Equals(result.DialogResult) Then
            setting.Format = result.GetInitialValue().Value
            myViewModel.SettingDefaultFormatCode = setting.Format
        End If
    End Sub

    Public Sub GridCheckedChange(ByVal param As Object)

    End Sub

    Public Sub ClipBoardCopyCheck(ByVal param As Object)

    End Sub

    ''' <summary>
    ''' Keeps only clipboard entries that are existing directories, skipping files and missing
    ''' paths. Each kept folder records its parent directory, which is Nothing for a drive root.
    ''' </summary>
    Public Sub ClipBoardCopyExecute(ByVal param As Object)
        Dim files As New List(Of EntryFileItem)
        For Each item In Clipboard.GetFileDropList
            If Not IO.Directory.Exists(item) Then
                Continue For
            End If
            files.Add(New EntryFileItem() With {
                .CurrentFolder = New IO.DirectoryInfo(item).Parent,
                .Item = item
                })
        Next

        ' From here on the flow matches CompressDragDrop, except that the file list was already
        ' built outside the progress window.
        Dim exceptionList As New List(Of ExceptionModel.NonFatalErrorException)

        Try
            Dim process As New ProcessDelegate.ProcessingDelegate(
                Async Function(token, setProcessInfo)
                    Await FolderEntryProcess(files, exceptionList, token, setProcessInfo)
                End Function)
            Dim execResult As ProgressWindow = RaiseLegacyShowWindowEvent(GetType(ProgressWindow),
                process)
            If exceptionList.Count > 0 Then
                RaiseLegacyShowWindowEvent(GetType(ErrorWindow), exceptionList,
                                           MessageId.FolderEntryErrorListWindowTitle)
            End If
            ExceptionUtil.ThrowException(execResult.GetError())
        Catch e As OperationCanceledException
            'キャンセルは何もしない
        End Try
    End Sub

    ''' <summary>
    ''' Switches the main window to tab index 1 on the caller's thread. A pool task then marshals
    ''' the entry work back onto the captured context with Send, so the progress and error windows
    ''' run there while the pool thread waits. The returned task completes only after those windows
    ''' have closed.
    ''' </summary>
    Public Function StartCompressOnUi(ByVal comModel As CommunicationModel) As Task

        Dim parent = DirectCast(ViewModel.Parent, MainWindowV2ViewModel)
        parent.SelectedTabIndex = 1

        Return Task.Run(Sub()
                            Dim exceptionList As New List(Of ExceptionModel.NonFatalErrorException)
                            mySynchronizationContext.Send(
                                Sub()
                                    Try
                                        Dim process As New ProcessDelegate.ProcessingDelegate(
                                            Async Function(token, setProcessInfo)
                                                ' The conversion runs inside the delegate, so it
                                                ' happens while the progress window is up.
                                                Dim files = ObjectListToFileItemList(comModel.FileOrFolderList)
                                                Await FolderEntryProcess(files, exceptionList, token, setProcessInfo)
                                            End Function)
                                        Dim execResult As ProgressWindow = RaiseLegacyShowWindowEvent(GetType(ProgressWindow),
                                                                                                      process)
                                        If exceptionList.Count > 0 Then
                                            RaiseLegacyShowWindowEvent(GetType(ErrorWindow), exceptionList,
                                                                       MessageId.FolderEntryErrorListWindowTitle)
                                        End If
                                        ExceptionUtil.ThrowException(execResult.GetError())
                                    Catch e As OperationCanceledException
                                        'キャンセルは何もしない
                                    End Try
                                End Sub, Nothing)
                        End Sub)
    End Function

    ''' <summary>
    ''' FileInfo.Directory gives the containing directory of any path string, so files and folders
    ''' alike record their parent. No existence check is made here.
    ''' </summary>
    Private Shared Function ObjectListToFileItemList(ByVal list As List(Of String)) As List(Of EntryFileItem)
        Dim result As New List(Of EntryFileItem)
        For Each item In list
            Dim efi As New EntryFileItem
            efi.CurrentFolder = New IO.FileInfo(item).Directory
            efi.Item = item
            result.Add(efi)
        Next
        Return result
    End Function

    ''' <summary>
    ''' The helper gets the view model's shared dictionary, table and FolderCheck collection, the
    ''' same collections that CompressRemove and the post-compress clear step prune. Using disposes
    ''' it even when Execute throws or is cancelled.
    ''' </summary>
    Private Async Function FolderEntryProcess(ByVal files As List(Of EntryFileItem),
                                              ByVal exceptionList As List(Of ExceptionModel.NonFatalErrorException),
                                              ByVal token As CancellationToken,
                                              ByVal setProcessInfo As ProcessDelegate.SetProcessInfoDelegate) _
                                              As Task
        Using helper As New FolderEntryHelper(myViewModel.CompressFolderDictionary,
                                              files, exceptionList,
                                              myViewModel.CompressFolders, myViewModel.FolderCheck, ExecuteFileConfig.GetInstance())
            Await helper.Execute(token, setProcessInfo)
        End Using
    End Function

    ''' <summary>
    ''' チェックされている行を圧縮します
    ''' </summary>
    Public Sub CompressStart(ByVal param As Object)
        ' Interactive is the mode in which a fatal compression error is rethrown and the final
        ' prompt offers to clear finished rows.
        CompressExecute(myViewModel.GridCheckedtems, CompressMode.Interactive)
    End Sub

    ''' <summary>
    ''' 圧縮処理を実行します
    ''' </summary>
    Private Sub CompressExecute(ByVal rows As IList(Of dtCompressTableRow),
                                ByVal mode As CompressMode)
        ' Everything runs only after the user confirms. stepSuccess marks a validation stop and
        ' isCanceled a cancellation. Either one keeps the Finally block from signalling completion
        ' to ArchiveStateManager, and Return inside Try still passes through that Finally.
        Dim confirmMessage As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText364())
        If RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Question, confirmMessage)) Then
            Dim exceptionList As New List(Of ExceptionModel.NonFatalErrorException)
            Dim resultList = New CompressResultDictionary()
            Dim isCanceled = False
            Dim stepSuccess = False
            Dim checkpoint = DateTime.Now

            Try
                ' Each target row is reset to status 0 and its grid values are copied into its
                ' FolderInfoModel before any validation. A run rejected below therefore still
                ' leaves these rows reset.
                For Each row As dtCompressTableRow In rows
                    row.dcStatus = 0
                    Dim info As FolderInfoModel = DirectCast(myViewModel.CompressFolderDictionary(row.dcGuid).Row, FolderInfoModel)
                    CopyModelUtil.UpdateModel(row, info)
                Next

                ' With no rows the loop above did nothing. This case is reported as an error and
                ' stops the run.
                If rows.Count = 0 Then
                    Dim noMsg As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText370())
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Err, noMsg))
                    stepSuccess = True

                    Return
                End If

                ' Validation order is rows still in edit, then rows with format -1, then duplicate
                ' output folders. The first failing check shows its message and stops.
                Dim targetEditing = HasEditing(rows)

                If targetEditing Then
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Err,
                                                              XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText397())))
                    stepSuccess = True
                    Return
                End If

                If HasErrorRow(rows) Then
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Err,
                                                          XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText167())))
                    stepSuccess = True
                    Return
                End If

                '重複しているフォルダ名のチェック
                Dim targetFolders As New List(Of String)
                ' Distinct create-folder names are gathered in first-seen order and each is tested
                ' once. For rows with folders A, A and B, only A and B are tested. Every name for
                ' which CheckCreateFolderNmeIsGroupMate returns True is listed in both the dialog
                ' and the log.
                For Each item In rows
                    If targetFolders.Contains(item.dcCreateFolder) Then
                        Continue For
                    End If
                    targetFolders.Add(item.dcCreateFolder)
                Next
                Dim errFolders As New Text.StringBuilder
                For Each str As String In targetFolders
                    If ExtractPathRules.CheckCreateFolderNmeIsGroupMate(str) = False Then
                        Continue For
                    End If
                    errFolders.AppendLine(str)
                Next
                If errFolders.Length > 0 Then
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Err,
                                                              XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText170(),
                                                                                             New String() {errFolders.ToString()})))
                    LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.NotCompress_SameFolderName, New String() {},
                                                     New String() {errFolders.ToString()}, True))
                    stepSuccess = True
                    Return
                End If

                ' The helper variable is declared outside the inner Try, so the Finally below can
                ' dispose it whichever stage fails.
                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.StartCompress, True))
                Dim compressHelper As IArchiveHelper = Nothing

                Try
                    ' The first progress window only constructs the CompressHelper on a pool
                    ' thread. It hands the helper a dictionary holding only the target rows'
                    ' entries, the shared error and result collections, and the main window
                    ' procedure and handle. A fatal error from construction is rethrown before the
                    ' second window opens.
                    Dim entryProcess As New ProcessDelegate.ProcessingDelegate(
                        Async Function(token, setProcessInfo)
                            setProcessInfo(-1, Nothing, False)
                            Await Task.Run(Sub()
                                               compressHelper = New CompressHelper(AddFolderListToCompressFolderDictiorary(myViewModel.CompressFolderDictionary, rows),
                                                                                   exceptionList,
                                                                                   resultList,
                                                                                   DirectCast(myViewModel.Parent, MainWindowV2ViewModel).AppWndProc,
                                                                                   Process.GetCurrentProcess().MainWindowHandle, ExecuteFileConfig.GetInstance())
                                           End Sub)
                        End Function)
                    ExceptionUtil.ThrowException(DirectCast(RaiseLegacyShowWindowEvent(GetType(ProgressWindow),
                        entryProcess), ProgressWindow).GetError())
                    ' The second window runs the compression. Interactive mode rethrows a fatal
                    ' error. The other modes only log its message and full text, so the flow goes
                    ' on to log the end and signal completion.
                    Try
                        Dim compressProcess As New ProcessDelegate.ProcessingDelegate(
                            Async Function(token, setProcessInfo)
                                Await compressHelper.Execute(token, setProcessInfo)
                            End Function)
                        Dim execResult As ProgressWindow = RaiseLegacyShowWindowEvent(GetType(ProgressWindow),
                            compressProcess)
                        If mode = CompressMode.Interactive Then
                            ExceptionUtil.ThrowException(execResult.GetError())
                        Else
                            If execResult.GetError() IsNot Nothing Then
                                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.CompressResultError,
                                                                 New String() {execResult.GetError().Message},
                                                                 New String() {execResult.GetError().ToString()}, True))
                            End If
                        End If
                    Finally
                        ' Runs even after failure or cancellation. Each result key's model GUID
                        ' finds its grid row, and the status is copied onto it, so a partly
                        ' completed run still shows each row's outcome.
                        For Each item In resultList.Keys
                            Dim row As FolderInfoModel = DirectCast(item.Row, FolderInfoModel)
                            Dim compressTargetRow = myViewModel.CompressFolders.FindBydcGuid(row.Guid)
                            compressTargetRow.dcStatus = resultList(item)
                        Next
                    End Try
                Finally
                    If compressHelper IsNot Nothing Then
                        compressHelper.Dispose()
                    End If
                End Try
                ' Elapsed seconds are logged with three decimals and grouping. For example,
                ' 1234.5678 seconds becomes "1,234.568" under a culture that groups with commas.
                Dim processTime = DateTime.Now - checkpoint
                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.EndCompress,
                                                 New String() {processTime.TotalSeconds.ToString("#,###,##0.000")}, True))

                ' Offered only in Interactive mode with no collected errors. On yes, a progress
                ' window removes the checked rows with status 2, walking backward as
                ' CompressRemove does, logging and disposing each entry and dropping it from
                ' FolderCheck and the table.
                If exceptionList.Count = 0 AndAlso mode = CompressMode.Interactive Then
                    Dim ok As String = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText313())
                    If RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Question, ok)) Then
                        Dim clearProcess As New ProcessDelegate.ProcessingDelegate(
                            Async Function(token, setProcessInfo)
                                setProcessInfo(-1, Nothing, False)
                                For index As Integer = myViewModel.GridCheckedtems.Count - 1 To 0 Step -1
                                    Dim row As dtCompressTableRow = myViewModel.GridCheckedtems(index)
                                    If row.dcStatus = 2 Then
                                        Await Task.Run(Sub() LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.RemoveTarget, New String() {row.dcTargetFolder}, True)))

                                        myViewModel.CompressFolderDictionary(row.dcGuid).Dispose()
                                        myViewModel.CompressFolderDictionary.TryRemove(row.dcGuid, Nothing)

                                        myViewModel.FolderCheck.Remove(row.dcTargetFolder)
                                        myViewModel.CompressFolders.RemovedtCompressTableRow(row)
                                    End If
                                Next
                            End Function)
                        RaiseLegacyShowWindowEvent(GetType(ProgressWindow),
                            clearProcess)

                        Dim status = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText374())
                        RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Information, status))

                    End If

                End If
            Catch ex As OperationCanceledException

                ' A cancellation that reaches here from any stage is reported as information. It
                ' also marks the run as canceled, which suppresses both the completion signal and
                ' the error window below.
                Dim status = XmlMessageUtil.GetMessageAsAid(Messages.LocalizedText398())
                RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Information, status))
                isCanceled = True
            Finally

                ' Only the two external modes signal completion, each to its own
                ' ArchiveStateManager call. Interactive mode signals nothing.
                If isCanceled = False AndAlso stepSuccess = False Then
                    If mode = CompressMode.ExternalSilent Then
                        ArchiveStateManager.CompleteSilentCompress()
                    ElseIf mode = CompressMode.External Then
                        ArchiveStateManager.CompleteCompress()
                    End If
                End If

                ' The error list is shown after a non-silent, non-cancelled run that collected
                ' errors. This includes runs in which a fatal error is still propagating out of
                ' the Try.
                If (mode <> CompressMode.ExternalSilent AndAlso
                    isCanceled = False AndAlso
                    exceptionList.Count > 0) Then
                    RaiseLegacyShowWindowEvent(GetType(ErrorWindow), exceptionList,
                                               MessageId.ExecutionErrorListWindowTitle)
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds a new dictionary with only the entries of the given rows, so the helper sees just the
    ''' targeted folders. The values are the same objects held in the original. A repeated GUID
    ''' keeps its first value because the update function returns the existing one. A GUID missing
    ''' from the original makes the indexer throw KeyNotFoundException.
    ''' </summary>
    Private Function AddFolderListToCompressFolderDictiorary(ByVal originalDictionary As _
                                                             ConcurrentDictionary(Of Guid, AbstractCompressItemModel),
                                                             ByVal inputList As IList(Of dtCompressTableRow)) _
                                                             As ConcurrentDictionary(Of Guid, AbstractCompressItemModel)
        Dim copied As New ConcurrentDictionary(Of Guid, AbstractCompressItemModel)
        For Each item As dtCompressTableRow In inputList
            Dim value As AbstractCompressItemModel = originalDictionary(item.dcGuid)
            copied.AddOrUpdate(item.dcGuid, value, Function(key, oldVal) oldVal)
        Next
        Return copied
    End Function

    ''' <summary>
    ''' Writes tab setting changes back to the compress settings model, matched by property name.
    ''' The two radio flags act only when they turn True, so the False half of a switch does not
    ''' overwrite the type set by the True half. Other property names are ignored.
    ''' </summary>
    Public Overrides Sub DependencyPropertyChangedEventRedirect(sender As DependencyObject,
                                                                e As DependencyPropertyChangedEventArgs)
        Dim property_ As DependencyProperty = e.Property
        Dim setting = SettingUtil.GetCompressSetting()
        Select Case property_.Name
            Case "IsSettingTergetFolder"
                If True.Equals(e.NewValue) Then
                    setting.CompressFolder = SettingCompressModel.CompressFolderType.SpecifiedFolder
                End If
            Case "IsSettingArchiveFolder"
                If True.Equals(e.NewValue) Then
                    setting.CompressFolder = SettingCompressModel.CompressFolderType.SourcerFolder
                End If
            Case "SettingTargetFolderPath"
                setting.CompressFolderPath = e.NewValue
            Case "SettingDefaultFormatCode"
                setting.Format = DirectCast(e.NewValue, SettingCompressModel.CompressFormat)
            Case "SettingDefaultPasswordValue"
                setting.DefaultPassword = e.NewValue
        End Select
    End Sub

    ''' <summary>
    ''' Runs only while tab index 1 is current and turns on exactly one of three hint lines. The
    ''' first is for an empty table, the second for rows with none at status 2, and the third when
    ''' any live row has status 2.
    ''' </summary>
    Public Overrides Sub ExecAfterProcess()
        Dim parent = DirectCast(myViewModel.Parent, MainWindowV2ViewModel)
        If parent.SelectedTabIndex <> 1 Then
            Return
        End If

        Dim flg = False
        For Each rowView In myViewModel.CompressFolders
            ' Deleted and Detached rows are skipped before dcStatus is read, since a deleted row's
            ' current values cannot be read.
            If rowView.RowState <> DataRowState.Deleted AndAlso
                rowView.RowState <> DataRowState.Detached AndAlso
                rowView.dcStatus = 2 Then
                flg = True
                Exit For
            End If
        Next

        If myViewModel.CompressFolders.Count = 0 Then
            parent.HintLine1 = True
            parent.HintLine2 = False
            parent.HintLine3 = False
        ElseIf myViewModel.CompressFolders.Count > 0 AndAlso
            (flg = False) Then
            parent.HintLine1 = False
            parent.HintLine2 = True
            parent.HintLine3 = False
        Else
            parent.HintLine1 = False
            parent.HintLine2 = False
            parent.HintLine3 = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True at the first row still flagged by CompressBeginEdit. An empty list gives False.
    ''' </summary>
    Private Shared Function HasEditing(ByVal list As IList(Of dtCompressTableRow)) As Boolean
        For Each targetRow In list
            If targetRow.dcGridEditing Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Any row whose format is -1 makes CompressExecute stop with an error before compressing. An
    ''' empty list gives False.
    ''' </summary>
    Private Shared Function HasErrorRow(ByVal list As IList(Of dtCompressTableRow)) As Boolean
        For Each targetRow In list
            If targetRow.dcFormat = -1 Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
