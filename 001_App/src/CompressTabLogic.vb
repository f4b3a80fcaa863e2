' Runs the compress tab. Files dropped on the tab or sent by another process are expanded into
' entries behind a progress dialog, and the user then picks formats. For each file and each
' selected format, one grid row and one item model keyed by the row's Guid are added. Button, menu
' and grid handlers edit the checked or highlighted rows. Compress checks the checked rows, builds
' a helper over only those rows, runs it in progress dialogs and copies the results back. The
' table, CompressFileDictionary and FileCheck must stay in step, and CompressInitialize must run
' before any rows are added from a pool thread.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports App.Resources
Imports RalroRix.ViewModel
Imports RalroRixUtil.Archiver.Helper
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.ProcessDelegate
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.ViewModel
Imports CommunicationCommon.CommunicationConst
Imports CommunicationCommon.Model

Partial Public NotInheritable Class CompressTabLogic
    Inherits AbstractBusinessLogic


#Region " Member "

    ''' <summary>
    ''' Tab view model shared by every handler. It holds the grid table CompressFiles, the
    ''' Guid-keyed item models, FileCheck, and the checked (GridCheckedtems) and highlighted
    ''' (GridSelectedRowViews) row lists.
    ''' </summary>
    Private _viewModel As MainWindowV2FileCompTabViewModel

    Private _syncContext As SynchronizationContext
    ''' <summary>
    ''' Captured by the field initializer, so it is the Current context of whichever thread
    ''' constructs this object. AddFilesFromCommunication calls Send on it from a pool thread, so
    ''' the object has to be created on the UI thread; if Current was Nothing here, that call fails.
    ''' </summary>
    Private _syncContextUI As SynchronizationContext = SynchronizationContext.Current

#End Region


#Region " Property "

    ''' <summary>
    ''' Exposes the typed tab view model through the base class's untyped property.
    ''' </summary>
    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return _viewModel
        End Get
    End Property

#End Region


#Region " Method "

    Public Sub New(ByVal tabViewModel As MainWindowV2FileCompTabViewModel)
        _viewModel = tabViewModel
    End Sub

    ''' <summary>
    ''' Forwards to the host logic. The cast throws InvalidCastException if the view model's
    ''' BusinessLogic is not a BusinessLogicHost.
    ''' </summary>
    Public Function GetInterProcessStatus() As InterProcessStatus
        Return DirectCast(Me._viewModel.BusinessLogic, BusinessLogicHost).GetInterProcessStatus()
    End Function

#Region " Button Click Events "

    ''' <summary>
    ''' Runs once for the tab before any rows exist, then loads the saved compress settings into the
    ''' view model's bound properties.
    ''' </summary>
    Public Sub CompressInitialize(ByVal param As Object)
        ' Rows are added from a pool thread in SetCompressFileAsync, under a lock on the table.
        ' Registering the collection with that lock lets bound views take changes raised off the UI
        ' thread.
        BindingOperations.EnableCollectionSynchronization(Me._viewModel.CompressFiles, Me._viewModel.CompressFiles)
        ' Only the flag that matches the saved folder type is set to True; the other flag is not
        ' touched here.
        Dim setting As SettingFileCompModel = SettingUtil.GetFileCompSetting()

        If setting.CompressFolder = SettingFileCompModel.CompressFolderType.SpecifiedFolder Then
            Me._viewModel.IsSettingTergetFolder = True
        Else
            Me._viewModel.IsSettingArchiveFolder = True
        End If
        Me._viewModel.SettingTargetFolderPath = setting.CompressFolderPath
        Me._viewModel.SettingDefaultPasswordValue = setting.DefaultPassword

    End Sub

    ''' <summary>
    ''' Accepts only drags that carry files (FileDrop, with auto-conversion allowed). Marking the
    ''' event handled keeps the Copy or None effect chosen here from being overridden.
    ''' </summary>
    Public Sub CompressPreviewDragOver(ByVal param As Object)
        Dim eve As System.Windows.DragEventArgs = DirectCast(param, System.Windows.DragEventArgs)
        If eve.Data.GetDataPresent(DataFormats.FileDrop, True) Then
            eve.Effects = DragDropEffects.Copy
        Else
            eve.Effects = DragDropEffects.None
        End If
        eve.Handled = True
    End Sub

    ''' <summary>
    ''' Two-stage add. A progress dialog expands the dropped items into entryList and gathers
    ''' non-fatal errors. Those errors are shown, any fatal dialog error is thrown, and then
    ''' AddCompressFiles asks for formats. A cancel surfaces as OperationCanceledException and drops
    ''' the whole add silently.
    ''' </summary>
    Public Sub CompressDragDrop(ByVal param As Object)
        Dim eve As System.Windows.DragEventArgs = DirectCast(param, System.Windows.DragEventArgs)
        Try

            Dim entryList As New List(Of EntryFileItem)
            Dim errorList As New List(Of NonFatalErrorException)

            ' Runs inside the progress dialog. entryList and errorList are captured so their
            ' contents can still be read after the dialog closes.
            Dim processDelegate As ProcessingDelegate = Async Function(ByVal cancellation As CancellationToken, ByVal progress As SetProcessInfoDelegate) As Task
                                                            Dim fileList As List(Of EntryFileItem) = Await DragDropFilesUtil.GetFileList(eve, cancellation)
                                                            Await Me.AddToCompressList(entryList, fileList, errorList, cancellation, progress)
                                                        End Function
            ' The lists are read right after this returns, so the flow relies on the dialog having
            ' finished the delegate by the time it returns.
            Dim wnd As DialogProgressTextList = DirectCast(Me.RaiseLegacyShowWindowEvent(GetType(DialogProgressTextList), processDelegate), DialogProgressTextList)
            If errorList.Count > 0 Then
                Me.RaiseLegacyShowWindowEvent(GetType(ErrorWindow), errorList, ResourceStrings.GetString(-315334191))
            End If
            ' Non-fatal errors are shown first, then the dialog's own error is passed on. Only
            ' OperationCanceledException is caught below, so any other error leaves this handler.
            ExceptionUtil.ThrowException(wnd.GetError())

            ' Reached only when nothing was thrown, so a failed or cancelled expansion never adds
            ' rows.
            AddCompressFiles(entryList)
        Catch operCancelEx As OperationCanceledException
            'Delegate内で発生
        End Try
    End Sub

    ''' <summary>
    ''' 集めたファイルについて作る形式を選ばせ、ファイルと形式ごとの行を一覧へ追加する
    ''' </summary>
    Private Sub AddCompressFiles(ByVal entryList As List(Of EntryFileItem))
        ' An empty list shows no format dialog and adds nothing.
        If entryList.Count > 0 Then
            Dim compressFileFormat As dtFileFormatDataTable = DirectCast(Me._viewModel.Parent, MainWindowV2ViewModel).CompressFileFormat
            Dim setting As SettingFileCompModel = SettingUtil.GetFileCompSetting()
            ' The dialog gets the parent's format table and the saved default formats. A
            ' DialogResult of Nothing or False both end the add without changes.
            Dim formatVM As CompressFormatsViewModel = DirectCast(Me.RaiseShowWindowEvent(GetType(AboutWindow), New Object() {compressFileFormat, setting.Formats}), CompressFormatsViewModel)
            If formatVM.DialogResult.HasValue Then
                If formatVM.DialogResult.Value Then
                    ' Cancellation and progress are not passed on to SetCompressFileAsync, so once
                    ' started the fill runs to the end.
                    Dim setDelegate As ProcessingDelegate = Async Function(ByVal cancellation As CancellationToken, ByVal progress As SetProcessInfoDelegate) As Task
                                                                ' formatVM.CompressFormats carries every format row
                                                                ' with its dcSelected flag; SetCompressFileAsync
                                                                ' creates rows only for the selected ones.
                                                                Await SetCompressFileAsync(entryList, Me._viewModel.CompressFileDictionary, Me._viewModel.CompressFiles, formatVM.CompressFormats)
                                                            End Function
                    Dim retWnd As DialogProgressTextList = DirectCast(Me.RaiseLegacyShowWindowEvent(GetType(DialogProgressTextList), setDelegate), DialogProgressTextList)
                End If
            End If
        End If
    End Sub

    Public Sub CompressWebHelp(ByVal param As Object)
        ' The same help page as the folder tab's, asked for the same way.
        DirectCast(Me._viewModel.BusinessLogic, BusinessLogicHost).CompressLogic.CompressWebHelp(param)
    End Sub

    ''' <summary>
    ''' Walks the checked rows from the end. If removing a row also drops it from GridCheckedtems,
    ''' the indexes still to be visited stay valid.
    ''' </summary>
    Public Sub CompressRemove(ByVal param As Object)
        For i As Integer = Me._viewModel.GridCheckedtems.Count - 1 To 0 Step -1
            Dim currentRow As dtFileCompressTableRow = Me._viewModel.GridCheckedtems(i)

            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.CompressRemove_ok_nodetail, {currentRow.dcTargetFile}, True))
            Dim targetCount As Integer
            ' The indexer throws KeyNotFoundException if the row's Guid has no item model.
            Dim activeCompressFiles As AbstractCompressItemModel = Me._viewModel.CompressFileDictionary(currentRow.dcGuid)
            Dim currentBaseFolder As String = activeCompressFiles.Row.TargetPath
            ' Counts every dictionary entry whose Row.TargetPath equals this entry's, including
            ' the entry itself. Example: a file added as zip and 7z has two entries. Removing the
            ' first counts 2 and does not dispose; removing the second counts 1 and disposes.
            targetCount = 0
            '他に削除されていない同一ソースからの圧縮が存在すれば
            For Each item As AbstractCompressItemModel In Me._viewModel.CompressFileDictionary.Values
                If currentBaseFolder.Equals(item.Row.TargetPath) Then
                    targetCount += 1
                End If
            Next
            If targetCount = 1 Then 'すでに 同じテーブル を除いて同じ BaseFolder からの圧縮ファイルがない
                activeCompressFiles.Dispose()
            End If

            'Dictionary から ファイルを削除
            Me._viewModel.CompressFileDictionary.TryRemove(currentRow.dcGuid, Nothing)
            'Dictionary から フォルダを削除
            Me._viewModel.FileCheck.Remove(currentRow.dcTargetFile)

            Me._viewModel.CompressFiles.RemovedtFileCompressTableRow(currentRow)

        Next
    End Sub

    ''' <summary>
    ''' Sets one output folder for all checked rows. The dialog opens at the first checked row's
    ''' folder, and nothing happens when no row is checked.
    ''' </summary>
    Public Sub CompressSelectFolder(ByVal param As Object)
        Dim firstChecked As dtFileCompressTableRow
        If Me._viewModel.GridCheckedtems.Count = 0 Then
            Exit Sub
        End If
        firstChecked = Me._viewModel.GridCheckedtems(0)
        Dim dialog As New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.DirectoryOpen, firstChecked.dcCreateFolder)
        If Me.RaiseShowDaialogEvent(dialog) Then
            '選択フォルダを変更したファイル
            For Each item As dtFileCompressTableRow In Me._viewModel.GridCheckedtems
                ' Only the first chosen path is used, and it is written to every checked row.
                item.dcCreateFolder = dialog.GetSelectItems(Of String)()(0)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Asks once and applies the answer to all password-enabled checked rows. Example: checked rows
    ''' [no password, password "a", password "b"] give cancelCount 1 and a dialog prefilled with
    ''' "a"; entering "x" sets both enabled rows to "x". Cancelling at the first enabled row returns
    ''' before any row changes.
    ''' </summary>
    Public Sub CompressPassword(ByVal param As Object)
        If Me._viewModel.GridCheckedtems.Count = 0 Then
            Exit Sub
        End If
        Dim password1 As New StringBuilder()
        Dim preePassword As Integer = 0
        Dim cancelCount As Integer = 0
        For i As Integer = 0 To Me._viewModel.GridCheckedtems.Count - 1
            Dim item As dtFileCompressTableRow = Me._viewModel.GridCheckedtems(i)
            If Not item.dcEnabledPassword Then
                cancelCount += 1
                Continue For
            End If

            If preePassword = 0 Then
                password1.Append(item.dcPassword)
                ' The builder is passed to the dialog and read back afterwards, so the text
                ' entered in the dialog is expected to come back through it.
                Dim isOK As Window = Me.RaiseLegacyShowWindowEvent(GetType(PasswordDialog), password1)

                ' Comparing True with the nullable DialogResult treats both Nothing and False as a
                ' cancel.
                If Not (True).Equals(isOK.DialogResult) Then
                    Exit Sub
                End If
            End If
            item.dcPassword = password1.ToString
            preePassword += 1

        Next
        ' Shown only when every checked row lacked password support. An empty checked list already
        ' returned above, so 0 = 0 cannot trigger it.
        If cancelCount = Me._viewModel.GridCheckedtems.Count Then
            Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Information, XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText159())))
        End If
    End Sub

    ''' <summary>
    ''' Closes the drop-down when invoked from it; any other parameter skips that step. Rows with
    ''' status 0 or 1 become checked, and all others are unchecked.
    ''' </summary>
    Public Sub CompressSelectRowUnCompress(ByVal param As Object)
        Dim dropDownButton As Fluent.DropDownButton = TryCast(param, Fluent.DropDownButton)
        If dropDownButton IsNot Nothing Then
            dropDownButton.IsDropDownOpen = False
        End If

        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            If row.dcStatus = 0 OrElse row.dcStatus = 1 Then
                row.dcSelected = True
            Else
                row.dcSelected = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks exactly the rows with status 2 and unchecks the rest.
    ''' </summary>
    Public Sub CompressSelectRowCompressed(ByVal param As Object)
        Dim dropDownButton As Fluent.DropDownButton = TryCast(param, Fluent.DropDownButton)
        If dropDownButton IsNot Nothing Then
            dropDownButton.IsDropDownOpen = False
        End If

        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            If row.dcStatus = 2 Then
                row.dcSelected = True
            Else
                row.dcSelected = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks exactly the rows with status 3 and unchecks the rest.
    ''' </summary>
    Public Sub CompressSelectRowError(ByVal param As Object)
        Dim dropDownButton As Fluent.DropDownButton = TryCast(param, Fluent.DropDownButton)
        If dropDownButton IsNot Nothing Then
            dropDownButton.IsDropDownOpen = False
        End If

        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            If row.dcStatus = 3 Then
                row.dcSelected = True
            Else
                row.dcSelected = False
            End If
        Next
    End Sub

    Public Sub CompressSelectRowSelectAll(ByVal param As Object)
        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            row.dcSelected = True
        Next
    End Sub

    ''' <summary>
    ''' Flips each row's check on its own, so checked and unchecked rows swap.
    ''' </summary>
    Public Sub CompressSelectRowSelectRevese(ByVal param As Object)
        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            row.dcSelected = Not row.dcSelected
        Next
    End Sub

    Public Sub CompressSelectRowSelectCansel(ByVal param As Object)
        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            row.dcSelected = False
        Next
    End Sub

#Region "GridEvent"

    ''' <summary>
    ''' Marks the row as being edited. Compress refuses to run while any target row has this flag,
    ''' through IsChildEditing.
    ''' </summary>
    Public Sub CompressBeginEdit(ByVal param As Object)
        Dim eve As DataGridBeginningEditEventArgs = DirectCast(param, DataGridBeginningEditEventArgs)
        Dim row As dtFileCompressTableRow = DirectCast(DirectCast(eve.Row.Item, DataRowView).Row, dtFileCompressTableRow)
        row.dcGridEditing = True
    End Sub

    ''' <summary>
    ''' WPF raises RowEditEnding for both commit and cancel, so the editing flag is cleared either
    ''' way.
    ''' </summary>
    Public Sub CompressEndEditing(ByVal param As Object)
        Dim eve As DataGridRowEditEndingEventArgs = DirectCast(param, DataGridRowEditEndingEventArgs)

        Dim row As dtFileCompressTableRow = DirectCast(DirectCast(eve.Row.Item, DataRowView).Row, dtFileCompressTableRow)
        row.dcGridEditing = False
    End Sub

    ''' <summary>
    ''' Affects only highlighted rows, not checked ones; Nothing entries in the list are skipped.
    ''' </summary>
    Public Sub GridMenuSelectedAddCheck(ByVal param As Object)
        Dim list As List(Of DataRowView) = Me._viewModel.GridSelectedRowViews
        If list.Count > 0 Then
            For Each selected As DataRowView In list
                If selected IsNot Nothing Then
                    Dim dataRow As dtFileCompressTableRow = DirectCast(selected.Row, dtFileCompressTableRow)
                    dataRow.dcSelected = True
                End If
            Next
        End If

    End Sub

    Public Sub GridMenuSelectedRemoveCheck(ByVal param As Object)
        Dim list As List(Of DataRowView) = Me._viewModel.GridSelectedRowViews
        If list.Count > 0 Then
            For Each selected As DataRowView In list
                If selected IsNot Nothing Then
                    Dim dataRow As dtFileCompressTableRow = DirectCast(selected.Row, dtFileCompressTableRow)
                    dataRow.dcSelected = False
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same effect as CompressSelectRowSelectAll, reached from the grid's context menu.
    ''' </summary>
    Public Sub GridMenuAllCheck(ByVal param As Object)
        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            row.dcSelected = True
        Next
    End Sub

    Public Sub GridMenuAllReverse(ByVal param As Object)
        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            row.dcSelected = Not row.dcSelected
        Next
    End Sub

    Public Sub GridMenuAllNoCheck(ByVal param As Object)
        For Each row As dtFileCompressTableRow In Me._viewModel.CompressFiles
            row.dcSelected = False
        Next
    End Sub

#End Region

#End Region

#Region " Context Menu Click Events "

    ''' <summary>
    ''' Acts on the first highlighted row only. Indexing the list throws if no row is highlighted.
    ''' </summary>
    Public Sub CompressCreateFolderSelect(ByVal param As Object)
        Dim firstChecked As dtFileCompressTableRow = DirectCast(Me._viewModel.GridSelectedRowViews(0).Row, dtFileCompressTableRow)

        Dim dialog As New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.DirectoryOpen, firstChecked.dcCreateFolder)
        If Me.RaiseShowDaialogEvent(dialog) Then
            firstChecked.dcCreateFolder = dialog.GetSelectItems(Of String)()(0)
        End If

    End Sub

    ''' <summary>
    ''' Opens the format dialog on the first highlighted row's current format, using the parent's
    ''' group, feature, password-support and format tables. On OK, only that row's format and
    ''' password-support flag change; its password text stays as it is.
    ''' </summary>
    Public Sub CompressFormatSelect(ByVal param As Object)
        Dim firstSelected As dtFileCompressTableRow = DirectCast(Me._viewModel.GridSelectedRowViews(0).Row, dtFileCompressTableRow)
        Dim parentVM As MainWindowV2ViewModel = DirectCast(Me._viewModel.Parent, MainWindowV2ViewModel)
        Dim setting As SettingFileCompModel = SettingUtil.GetFileCompSetting()

        Dim wnd As CompressionFormatDialog = DirectCast(Me.RaiseLegacyShowWindowEvent(GetType(CompressionFormatDialog), firstSelected.dcFormat, parentVM.CompressGroup, parentVM.CompressFeature, parentVM.CompressSupportPassword, parentVM.CompressFormat), CompressionFormatDialog)
        If (True).Equals(wnd.DialogResult) Then
            firstSelected.dcFormat = wnd.GetInitialValue().Value
            firstSelected.dcEnabledPassword = wnd.GetSupportsPassword()
        End If
    End Sub

    ''' <summary>
    ''' Changes the saved default output folder and mirrors it into the bound view model property.
    ''' Rows already in the grid keep their folder.
    ''' </summary>
    Public Sub SettingDefaultFolder(ByVal param As Object)
        Dim setting As SettingFileCompModel = SettingUtil.GetFileCompSetting()
        Dim dialog As New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.DirectoryOpen, setting.CompressFolderPath)
        If Me.RaiseShowDaialogEvent(dialog) Then
            setting.CompressFolderPath = dialog.GetSelectItems(Of String)()(0)
            Me._viewModel.SettingTargetFolderPath = setting.CompressFolderPath
        End If
    End Sub

    ''' <summary>
    ''' Edits the saved default format list with the same dialog that AddCompressFiles uses. Cancel
    ''' or close leaves the list unchanged.
    ''' </summary>
    Public Sub SettingDefaultFormat(ByVal param As Object)

        Dim compressFormatVM As CompressFormatsViewModel
        Dim compressFileFormat As dtFileFormatDataTable = DirectCast(Me._viewModel.Parent, MainWindowV2ViewModel).CompressFileFormat
        Dim setting As SettingFileCompModel = SettingUtil.GetFileCompSetting()
        compressFormatVM = DirectCast(Me.RaiseShowWindowEvent(GetType(AboutWindow), New Object() {compressFileFormat, setting.Formats}), CompressFormatsViewModel)
        If compressFormatVM.DialogResult.HasValue Then
            If compressFormatVM.DialogResult.Value Then
                'OKボタン選択
                setting.Formats.Clear()
                For Each item As dtFileFormatRow In compressFormatVM.CompressFormats
                    If item.dcSelected Then
                        setting.Formats.Add(CType(item.dcValue, SettingFileCompModel.FileCompFormat))
                    End If
                Next
            End If
        End If
    End Sub

#End Region

#Region " Method & Function "

    Public Sub GridCheckedChange(ByVal param As Object)

    End Sub

    Public Sub ClipBoardCopyCheck(ByVal param As Object)

    End Sub

#Region "GetFileFolder "

    ''' <summary>
    ''' Builds the grid rows on a pool thread. One group Guid covers the whole call, and each entry
    ''' is crossed with each format index. isFirst is True for index 0 even when format 0 is
    ''' unselected. Example: entry a.txt with formats [zip unselected, 7z selected] gives one 7z row
    ''' whose item model gets isFirst False.
    ''' </summary>
    Private Shared Async Function SetCompressFileAsync(ByVal fileNameList As List(Of EntryFileItem),
                                                       ByVal activeCompressFileDictionary As ConcurrentDictionary(Of System.Guid, AbstractCompressItemModel),
                                                       ByVal dataGridDT As dtFileCompressTableDataTable,
                                                       ByVal targetFormatList As IEnumerable(Of dtFileFormatRow)) As Task
        Dim setting As SettingFileCompModel = SettingUtil.GetFileCompSetting()

        Dim currentContext As SynchronizationContext = SynchronizationContext.Current
        Await Task.Run(Sub()
                           Dim groupGuid As Guid = Guid.NewGuid()
                           For Each entry As EntryFileItem In fileNameList
                               ' Count() and ElementAtOrDefault enumerate the IEnumerable again on
                               ' each use. Because i stays below Count, ElementAtOrDefault never
                               ' returns Nothing here.
                               For i As Integer = 0 To targetFormatList.Count() - 1
                                   Dim isFirst As Boolean = False
                                   If i = 0 Then
                                       isFirst = True
                                   End If
                                   Dim format As dtFileFormatRow = targetFormatList.ElementAtOrDefault(i)
                                   If format.dcSelected Then
                                       Dim newRow As dtFileCompressTableRow = Nothing
                                       ' The table is shared with the WPF binding, which
                                       ' CompressInitialize registered with this same object as
                                       ' its lock. Every table access from this thread therefore
                                       ' locks it.
                                       SyncLock dataGridDT
                                           newRow = dataGridDT.NewdtFileCompressTableRow()
                                       End SyncLock
                                       ' The row is filled while still detached, so these
                                       ' assignments need no lock.
                                       newRow.BeginEdit()
                                       With newRow
                                           ' DirectoryInfo.Name gives the last path segment for a
                                           ' file or a folder path. Example: C:\d\x.txt gives
                                           ' x.txt.
                                           .dcArchiveFileNameWithoutExtention = New DirectoryInfo(entry.Item).Name
                                           ' Uses the folder recorded for the entry when it has
                                           ' one, otherwise the item's parent directory.
                                           If entry.HasCurrentFolder Then
                                               .dcBaseFolder = entry.CurrentFolder.FullName
                                           Else
                                               .dcBaseFolder = Path.GetDirectoryName(entry.Item)
                                           End If
                                           .dcCodePage = Integer.MaxValue
                                           Dim createFolder As String = Nothing
                                           ' Places the archive next to the source when the
                                           ' setting says so; otherwise it uses the fixed folder
                                           ' from settings.
                                           If setting.CompressFolder = SettingFileCompModel.CompressFolderType.SourcerFolder Then
                                               createFolder = Path.GetDirectoryName(entry.Item)
                                           Else
                                               createFolder = setting.CompressFolderPath
                                           End If
                                           .dcCreateFolder = createFolder
                                           ' The output name is the source name plus an optional
                                           ' level suffix. Example: x.txt with level 9 gives
                                           ' x.txt_9, and an empty level leaves x.txt.
                                           Dim createFileName As New StringBuilder(Path.GetFileName(entry.Item))
                                           If Not String.IsNullOrEmpty(format.dcCompressLevel) Then
                                               createFileName.Append("_"c)
                                               createFileName.Append(format.dcCompressLevel)
                                           End If
                                           .dcCreateFileName = createFileName.ToString()
                                           .dcFormat = format.dcValue
                                           ' A fresh Guid per row. It is the key that links the
                                           ' row to its item model and is what FindBydcGuid looks
                                           ' up after compression.
                                           .dcGuid = Guid.NewGuid()
                                           .dcTargetFile = entry.Item
                                           .dcGridEditing = False
                                           If format.dcEnablePassword Then
                                               .dcPassword = setting.DefaultPassword
                                           Else
                                               .dcPassword = String.Empty
                                           End If
                                           ' New rows start at status 0 with zero sizes and
                                           ' efficiency, which the status-0/1 selection in
                                           ' CompressSelectRowUnCompress also covers.
                                           .dcStatus = 0
                                           .dcShowErrorMsg = String.Empty
                                           .dcEnabledPassword = format.dcEnablePassword
                                           If format.dcEnablePassword Then
                                               .dcPassword = setting.DefaultPassword
                                           End If
                                           .dcGroup = groupGuid
                                           .dcExtention = format.dcExtention
                                           .dcRequiredTime = New TimeSpan
                                           .dcCompressSize = 0
                                           .dcSourceSize = 0
                                           .dcCompressEfficiency = 0
                                           .dcSelected = True
                                       End With
                                       ' Add and AcceptChanges run under the same lock.
                                       ' AcceptChanges also ends the edit started above and leaves
                                       ' the row Unchanged.
                                       SyncLock dataGridDT
                                           dataGridDT.AdddtFileCompressTableRow(newRow)
                                           newRow.AcceptChanges()
                                       End SyncLock
                                       ' The item model is built from a FileInfoModel copy of the
                                       ' finished row. Compress later refreshes that copy from the
                                       ' row before it runs.
                                       Dim itemModel As New CompressItemFileModel(CopyModelUtil.CreateModel(Of FileInfoModel)(newRow), isFirst)
                                       ' TryAdd fails only if the Guid is already a key; the add
                                       ' is logged only when it succeeds.
                                       If activeCompressFileDictionary.TryAdd(newRow.dcGuid, itemModel) Then
                                           LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.CompressAdd_ok_nodetail, {entry.Item}, True))
                                       End If
                                   End If
                               Next
                           Next
                       End Sub)
    End Function

    ''' <summary>
    ''' Switches to tab index 2, which ExecAfterProcess also treats as this tab. It then repeats the
    ''' drag-drop flow with paths from the message. Send blocks the pool thread until the UI work
    ''' ends, so the returned task completes only after the whole add, dialogs included.
    ''' </summary>
    Public Function AddFilesFromCommunication(ByVal model As CommunicationModel) As Task
        Dim parentVM As MainWindowV2ViewModel = DirectCast(Me.ViewModel.Parent, MainWindowV2ViewModel)
        parentVM.SelectedTabIndex = 2
        Return Task.Run(Sub()
                            Dim errorList As New List(Of NonFatalErrorException)
                            Me._syncContextUI.Send(Sub()
                                                       Try
                                                           Dim entryList As New List(Of EntryFileItem)
                                                           Dim processDelegate As ProcessingDelegate = Async Function(ByVal cancellation As CancellationToken, ByVal progress As SetProcessInfoDelegate) As Task
                                                                                                           ' The paths are only wrapped here; FileEntryHelper
                                                                                                           ' does the expanding and checking inside the
                                                                                                           ' progress dialog.
                                                                                                           Dim folderList As List(Of EntryFileItem) = GetDirectlyFileAndFolderItem(model.FileOrFolderList)
                                                                                                           Await Me.AddToCompressList(entryList, folderList, errorList, cancellation, progress)
                                                                                                       End Function
                                                           Dim wnd As DialogProgressTextList = DirectCast(Me.RaiseLegacyShowWindowEvent(GetType(DialogProgressTextList), processDelegate), DialogProgressTextList)
                                                           If errorList.Count > 0 Then
                                                               Me.RaiseLegacyShowWindowEvent(GetType(ErrorWindow), errorList, ResourceStrings.GetString(-315334191))
                                                           End If
                                                           ' As in CompressDragDrop, a fatal dialog error is
                                                           ' thrown. Only cancellation is swallowed, so other
                                                           ' errors propagate out of Send.
                                                           ExceptionUtil.ThrowException(wnd.GetError())
                                                           AddCompressFiles(entryList)
                                                       Catch operCancelEx As OperationCanceledException
                                                       End Try
                                                   End Sub, Nothing)
                        End Sub, CancellationToken.None)
    End Function

#End Region

    ''' <summary>
    ''' Sets each entry's CurrentFolder to the parent directory of its path, without touching the
    ''' file system. Example: C:\a\b gives CurrentFolder C:\a whether b is a file or a folder.
    ''' </summary>
    Private Shared Function GetDirectlyFileAndFolderItem(ByVal filePathlist As List(Of String)) As List(Of EntryFileItem)
        Dim resultList As New List(Of EntryFileItem)
        For Each item As String In filePathlist
            Dim itemf As New EntryFileItem With {.CurrentFolder = New FileInfo(item).Directory, .Item = item}
            resultList.Add(itemf)
        Next
        Return resultList
    End Function


    ''' <summary>
    ''' Drag Drop で 選択された File, Folder から 選択されたFileを追加していく
    ''' </summary>
    ''' <param name="entryList"></param>
    ''' <param name="fileOrFolderDirectoryPath">List(Of EntryFileItem)</param>
    ''' <param name="errorList"></param>
    ''' <param name="cancellation"></param>
    ''' <param name="progress"></param>
    ''' <remarks></remarks>
    Private Async Function AddToCompressList(ByVal entryList As List(Of EntryFileItem),
                                             ByVal fileOrFolderDirectoryPath As List(Of EntryFileItem),
                                             ByVal errorList As List(Of NonFatalErrorException),
                                             ByVal cancellation As CancellationToken,
                                             ByVal progress As SetProcessInfoDelegate) As Task

        ' Using disposes the helper even when Execute throws or is cancelled. FileCheck is passed
        ' in so that paths already in the tab are known to the helper.
        Using executeHelper As New FileEntryHelper(entryList, fileOrFolderDirectoryPath, errorList, Me._viewModel.FileCheck, ExecuteFileConfig.GetInstance())
            Await executeHelper.Execute(cancellation, progress)
        End Using

    End Function

#End Region


    ''' <summary>
    ''' チェックされている行を圧縮する
    ''' </summary>
    Public Sub CompressStart(ByVal param As Object)
        ' Runs Compress in Normal mode: the fatal error is thrown, and removing finished rows is
        ' offered.
        Compress(Me._viewModel.GridCheckedtems, CompressRunMode.Normal)
    End Sub

    ''' <summary>
    ''' Order: confirm; reset each target row and copy it into its item model; stop on an empty
    ''' list, a row being edited, a row with no format or a missing output folder; build the helper
    ''' in one progress dialog and run it in another; copy results back; dispose; log the time;
    ''' offer removal. Each early stop sets isContinueCompress so the Finally block skips
    ''' ArchiveStateManager.
    ''' </summary>
    Private Sub Compress(ByVal targetList As IList(Of dtFileCompressTableRow), ByVal runMode As CompressRunMode)
        Dim confirmMsg As String = XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText312())
        If Me.RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Confirm, confirmMsg)) Then
            Dim errorList As New List(Of NonFatalErrorException)
            Dim resultDictionary As New CompressResultDictionary
            Dim isCanceled As Boolean = False
            Dim isContinueCompress As Boolean = False
            Dim startTime As Date = Date.Now

            Try
                ' Copies the current row values into the item model so the helper sees the folder,
                ' format and password as last edited in the grid. The DirectCast fails if an
                ' item's Row is not a FileInfoModel.
                For Each row As dtFileCompressTableRow In targetList
                    row.dcCompressEfficiency = 0
                    row.dcCompressSize = 0
                    row.dcSourceSize = 0
                    row.dcStatus = 0
                    Dim model As FileInfoModel = DirectCast(Me._viewModel.CompressFileDictionary(row.dcGuid).Row, FileInfoModel)
                    CopyModelUtil.UpdateModel(Of FileInfoModel)(row, model)
                Next

                ' An empty list reaches here after a no-op reset loop and only shows a warning.
                If targetList.Count = 0 Then
                    Dim noTargetMsg As String = XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText370())
                    Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Warning, noTargetMsg))
                    isContinueCompress = True
                    Exit Sub
                End If

                If IsChildEditing(targetList) Then
                    Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Warning, XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText397())))
                    isContinueCompress = True
                    Exit Sub
                End If

                ' Rejects the run if any target row has dcFormat -1.
                If IsChildHasNoFormat(targetList) Then
                    Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Warning, XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText167())))
                    isContinueCompress = True
                    Exit Sub
                End If

                ' Collects distinct output folders. Example: two rows in C:\out and one in D:\x
                ' check two folders, and all missing ones are listed together in one warning.
                Dim folderList As New List(Of String)
                For Each row As dtFileCompressTableRow In targetList
                    If Not folderList.Contains(row.dcCreateFolder) Then
                        folderList.Add(row.dcCreateFolder)
                    End If

                Next

                Dim listAll As New StringBuilder
                For Each item As String In folderList
                    If ExtractPathRules.IsNotExistDirectory(item) Then
                        listAll.AppendLine(item)
                    End If
                Next

                If listAll.Length > 0 Then
                    Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Warning, XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText170(), {listAll.ToString()})))
                    LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.WarningFolderNotFound, {}, {listAll.ToString()}, True))
                    isContinueCompress = True
                    Exit Sub
                End If

                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.M_STA_COMPRESS_INIT, True))

                ' Starts as Nothing so the Finally block can tell whether preparation got far
                ' enough to build a helper.
                Dim archiveHelper As IArchiveHelper = Nothing
                Try
                    Dim prepareDelegate As ProcessingDelegate = Async Function(ByVal cancellation As CancellationToken, ByVal progress As SetProcessInfoDelegate) As Task
                                                                    progress(-1, Nothing, False)
                                                                    Await Task.Run(Sub()
                                                                                       ' Built off the UI thread over a dictionary
                                                                                       ' restricted to the target rows. The helper receives
                                                                                       ' errorList and resultDictionary, which are read
                                                                                       ' after it runs.
                                                                                       archiveHelper = New CompressHelper(Me.CreateActiveCompressFileDictionary(Me._viewModel.CompressFileDictionary, targetList), errorList, resultDictionary, DirectCast(Me._viewModel.Parent, MainWindowV2ViewModel).AppWndProc, Process.GetCurrentProcess().MainWindowHandle, ExecuteFileConfig.GetInstance())
                                                                                   End Sub)
                                                                End Function
                    ' If preparation fails, this throws before execution; archiveHelper may still
                    ' be Nothing for the Finally block below.
                    ExceptionUtil.ThrowException(DirectCast(Me.RaiseLegacyShowWindowEvent(GetType(DialogProgressTextList), prepareDelegate), DialogProgressTextList).GetError())

                    Try
                        Dim executeDelegate As ProcessingDelegate = Async Function(ByVal cancellation As CancellationToken, ByVal progress As SetProcessInfoDelegate) As Task
                                                                        Await archiveHelper.Execute(cancellation, progress)
                                                                    End Function
                        Dim wnd As DialogProgressTextList = DirectCast(Me.RaiseLegacyShowWindowEvent(GetType(DialogProgressTextList), executeDelegate), DialogProgressTextList)
                        ' Normal mode throws the execution error. Other modes only log it, so the
                        ' results, state update and error window below still run.
                        If runMode = CompressRunMode.Normal Then
                            ExceptionUtil.ThrowException(wnd.GetError())
                        ElseIf wnd.GetError() IsNot Nothing Then
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.M_ERR_COMPRESS, {wnd.GetError().Message}, {wnd.GetError().ToString()}, True))
                        End If
                    Finally
                        'Get Result
                        For Each item As AbstractCompressItemModel In resultDictionary.Keys
                            ' Runs even when execution threw or was cancelled, so every item the
                            ' helper recorded in resultDictionary gets its status and sizes back
                            ' on its grid row.
                            Dim compItemModel As FileInfoModel = DirectCast(item.Row, FileInfoModel)
                            Dim row As dtFileCompressTableRow = Me._viewModel.CompressFiles.FindBydcGuid(compItemModel.Guid)
                            row.dcStatus = CInt(resultDictionary(item))
                            row.dcSourceSize = compItemModel.SourceSize
                            row.dcCompressSize = compItemModel.CompressSize
                            row.dcCompressEfficiency = compItemModel.CompressEfficiency
                        Next
                    End Try
                Finally
                    If archiveHelper IsNot Nothing Then
                        archiveHelper.Dispose()
                    End If
                End Try

                ' Measured from just after the confirmation, so it includes preparation and
                ' execution.
                Dim span As TimeSpan = Date.Now - startTime
                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.AboutExecTime, {span.TotalSeconds.ToString(ResourceStrings.GetString(-315334420))}, True))

                ' Removal is offered only after an error-free Normal run.
                If errorList.Count = 0 AndAlso runMode = CompressRunMode.Normal Then
                    Dim msg As String = XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText260())
                    If Me.RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Confirm, msg)) Then
                        Dim action As ProcessingDelegate = Async Function(ByVal cancellation As CancellationToken, ByVal progress As SetProcessInfoDelegate) As Task
                                                               progress(-1, Nothing, False)
                                                               ' Walks GridCheckedtems again from the end and
                                                               ' removes only rows with status 2 from the
                                                               ' dictionary, FileCheck and the table.
                                                               For i As Integer = Me._viewModel.GridCheckedtems.Count - 1 To 0 Step -1
                                                                   Dim row As dtFileCompressTableRow = Me._viewModel.GridCheckedtems(i)
                                                                   If row.dcStatus = 2 Then
                                                                       Await Task.Run(Sub()
                                                                                          LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.CompressRemove_ok_nodetail, {row.dcTargetFile}, True))
                                                                                      End Sub)
                                                                       Me._viewModel.CompressFileDictionary.TryRemove(row.dcGuid, Nothing)
                                                                       Me._viewModel.FileCheck.Remove(row.dcTargetFile)
                                                                       Me._viewModel.CompressFiles.RemovedtFileCompressTableRow(row)
                                                                   End If
                                                               Next
                                                           End Function
                        Dim doWnd As DialogProgressTextList = DirectCast(Me.RaiseLegacyShowWindowEvent(GetType(DialogProgressTextList), action), DialogProgressTextList)

                        ' Shown once the removal dialog returns, whatever it removed.
                        Dim infoMsg As String = XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText374())
                        Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Information, infoMsg))

                    End If

                End If
            Catch operCancelEx As OperationCanceledException
                ' A cancel in either progress dialog ends here, after the inner Finally blocks
                ' have copied the results and disposed the helper.
                Dim infoMsg As String = XmlMessageUtil.GetMessageAsAid(XmlMessageKey200.LocalizedText398())
                Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Information, infoMsg))
                isCanceled = True
            Finally
                ' Finish ages out and Continue ages in, but only when the run passed all checks
                ' and was not cancelled; Normal changes neither.
                If Not isCanceled AndAlso Not isContinueCompress Then
                    If runMode = CompressRunMode.Finish Then
                        ArchiveStateManager.AgesOut()
                    ElseIf runMode = CompressRunMode.Continue Then
                        ArchiveStateManager.AgesIn()
                    End If
                End If
                ' Checks that stop early leave errorList empty, so the window appears only for
                ' errors gathered during a run that was not cancelled and not in Finish mode.
                If runMode <> CompressRunMode.Finish AndAlso Not isCanceled AndAlso errorList.Count > 0 Then
                    Me.RaiseLegacyShowWindowEvent(GetType(ErrorWindow), errorList, ResourceStrings.GetString(-315333351))

                End If

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True at the first row still being edited; an empty list gives False.
    ''' </summary>
    Private Shared Function IsChildEditing(ByVal targetList As IList(Of dtFileCompressTableRow)) As Boolean
        Dim result As Boolean = False
        For Each item As dtFileCompressTableRow In targetList
            If item.dcGridEditing Then
                Return True
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Returns True at the first row whose dcFormat is -1; an empty list gives False.
    ''' </summary>
    Private Shared Function IsChildHasNoFormat(ByVal targetList As IList(Of dtFileCompressTableRow)) As Boolean
        Dim result As Boolean = False
        For Each item As dtFileCompressTableRow In targetList
            If item.dcFormat = -1 Then
                Return True
            End If
        Next
        Return result
    End Function


    ''' <summary>
    ''' Maps bound property names, held as resource strings, to saved settings. The two folder-type
    ''' properties write only when they become True, so the partner going False cannot overwrite the
    ''' choice just made.
    ''' </summary>
    Public Overrides Sub DependencyPropertyChangedEventRedirect(ByVal sender As System.Windows.DependencyObject, ByVal eve As System.Windows.DependencyPropertyChangedEventArgs)
        '設定更新用
        Dim prop As DependencyProperty = eve.Property
        Dim setting As SettingFileCompModel = SettingUtil.GetFileCompSetting()
        Select Case prop.Name
            Case ResourceStrings.GetString(-315334405)
                If (True).Equals(eve.NewValue) Then
                    setting.CompressFolder = SettingFileCompModel.CompressFolderType.SpecifiedFolder
                End If
            Case ResourceStrings.GetString(-315334457)
                If (True).Equals(eve.NewValue) Then
                    setting.CompressFolder = SettingFileCompModel.CompressFolderType.SourcerFolder
                End If
            Case ResourceStrings.GetString(-315334622)
                setting.CompressFolderPath = CStr(eve.NewValue)
            Case ResourceStrings.GetString(-315334547)
                setting.DefaultPassword = CStr(eve.NewValue)
        End Select

    End Sub

    ''' <summary>
    ''' 引数で渡ってくるCompressFileDictionaryの該当データのみ集めた新しいDictionaryを作成する
    ''' </summary>
    ''' <param name="currentCompressFileDictionary">すべての圧縮専用クラス</param>
    ''' <param name="childs">選択された行</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateActiveCompressFileDictionary(ByVal currentCompressFileDictionary As ConcurrentDictionary(Of Guid, AbstractCompressItemModel),
                                                        ByVal childs As IList(Of dtFileCompressTableRow)) As ConcurrentDictionary(Of Guid, AbstractCompressItemModel)
        ' Values are taken straight from the tab's dictionary, not rebuilt. A row without an item
        ' model throws KeyNotFoundException, and a duplicate row keeps the value already stored.
        Dim result As New ConcurrentDictionary(Of Guid, AbstractCompressItemModel)

        For Each item As dtFileCompressTableRow In childs
            Dim item1 As AbstractCompressItemModel = currentCompressFileDictionary(item.dcGuid)
            result.AddOrUpdate(item.dcGuid, item1, Function(ByVal key As Guid, ByVal value As AbstractCompressItemModel)
                                                       Return value
                                                   End Function)
        Next
        Return result
    End Function


    Public Overrides Sub ExecAfterProcess()

        Dim parentVM As MainWindowV2ViewModel = DirectCast(Me._viewModel.Parent, MainWindowV2ViewModel)
        If parentVM.SelectedTabIndex = 2 Then
            Dim isCompressed As Boolean = False
            For Each item As dtFileCompressTableRow In Me._viewModel.CompressFiles
                ' Deleted and Detached rows are skipped because reading fields of a deleted
                ' DataRow throws. The table's Count below still includes rows in the Deleted
                ' state.
                If (item.RowState <> DataRowState.Deleted AndAlso item.RowState <> DataRowState.Detached) AndAlso item.dcStatus = 2 Then
                    isCompressed = True
                    Exit For
                End If
            Next
            If Me._viewModel.CompressFiles.Count = 0 Then
                parentVM.HintLine1 = True
                parentVM.HintLine2 = False
                parentVM.HintLine3 = False
            ElseIf Me._viewModel.CompressFiles.Count > 0 AndAlso Not isCompressed Then
                parentVM.HintLine1 = False
                parentVM.HintLine2 = True
                parentVM.HintLine3 = False
            Else

                parentVM.HintLine1 = False
                parentVM.HintLine2 = False
                parentVM.HintLine3 = True

            End If
        End If

    End Sub
#End Region


End Class
