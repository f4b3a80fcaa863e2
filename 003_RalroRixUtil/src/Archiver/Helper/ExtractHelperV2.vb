' Extracts a set of archives by starting one or more worker processes and driving them with
' WM_COPYDATA window messages. Execute builds a queue and lookup tables with one item per archive
' entry, starts the workers, gives each one a number of Ready slots, and then polls the shared
' IsFinished flag. ExecuteWndProc receives the workers' replies and passes them to handler classes
' built on ResponseHandlerBase. Those handlers record results, update progress, queue the entries
' of nested temporary archives and send each worker its next item. All of these parts read and
' write one ExtractHelperSharedResource instance, and after a run that is neither cancelled nor
' fatal, ExecuteEnd sends extracted archives marked for recycling to the recycle bin.
Imports System.Collections.Concurrent
Imports System.Text
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

Namespace Archiver.Helper

    ''' <summary>
    ''' Coordinates the worker processes for one set of archives. The constructor hands back a
    ''' window-procedure delegate through its ByRef argument, and the caller must route its window
    ''' messages to it before Execute runs, because every worker reply arrives through that
    ''' delegate.
    ''' </summary>
    Public Class ExtractHelperV2
        Implements IDisposable, IArchiveHelper

        ''' <summary>
        ''' Upper bound on Ready slots given to each worker. It is 1 when multithreading is off;
        ''' otherwise it is the smaller of the logical core count and MaximumThreadCount, so 8
        ''' logical cores with a maximum of 4 gives 4.
        ''' </summary>
        Private ReadOnly threadLimitCpu As Integer

        ''' <summary>
        ''' The one state object shared with the exit handlers, the message callback and every
        ''' response handler.
        ''' </summary>
        Private ReadOnly _shared As ExtractHelperSharedResource
        Private ReadOnly _config As ExecuteFileConfig

        ''' <summary>
        ''' Disposeメソッドを呼び出したかを表す
        ''' </summary>
        Private _disposed As Boolean

        ''' <summary>
        ''' Marked Obsolete, so every caller of this constructor gets a build warning carrying the
        ''' message that the feature is not to be used.
        ''' </summary>
        <Obsolete("パフォーマンスが悪く実用的ではないためこの機能は使用不可")>
        Public Sub New(ByVal items As ConcurrentDictionary(Of String, AbstractArchiveModel), ByVal errors As List(Of NonFatalErrorException), ByVal result As ExtractResultDictionary, ByRef wndProc As IArchiveHelper.WndProcDelegate, ByVal wHnd As IntPtr, ByVal config As ExecuteFileConfig)
            ' Example: with EnableMultithread on, 12 logical cores and MaximumThreadCount 6, the
            ' limit is 6; with multithreading off it is 1 whatever the core count.
            threadLimitCpu = If(config.EnableMultithread, Math.Min(ThreadUtil.CountCpuLogicalCore(), config.MaximumThreadCount), 1)
            LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.ExtractMulti, {threadLimitCpu.ToString}, True))
            ' The shared state gets a copy of the archive values, but Items below keeps the
            ' caller's dictionary itself, so temporary archives that OrderOk adds later also
            ' appear in the caller's collection.
            Me._shared = New ExtractHelperSharedResource(New List(Of AbstractArchiveModel)(items.Values), errors, result)
            ' Maps a worker task ID to the row of the archive that task currently has loaded;
            ' OrderOk compares against it to choose between a load order and a direct extract
            ' order.
            Me._shared.TaskRows = New Dictionary(Of Guid, ArchiveInfoModel)
            Me._shared.Items = items
            Me._config = config
            ' Filled by Execute when workers start; an exit handler removes a worker from this
            ' list once it exits.
            Me._shared.Processes = New List(Of System.Diagnostics.Process)
            Me._shared.TemporaryArchives = New ConcurrentBag(Of AbstractArchiveModel)
            ' The ByRef assignment is how the caller receives the callback; replies such as Ready
            ' acceptance and OrderOk are only seen if the caller forwards its messages to it.
            wndProc = AddressOf ExecuteWndProc
        End Sub

        ''' <summary>
        ''' Runs one extraction. The order is: build the item tables, start the workers, wait until
        ''' they are ready and watch for their exit, send Ready slots, poll until finished, then
        ''' rethrow a fatal error or the cancellation, and only after that run ExecuteEnd.
        ''' </summary>
        Public Async Function Execute(ByVal ct As CancellationToken, ByVal procInfo As ProcessDelegate.SetProcessInfoDelegate) As Task Implements IArchiveHelper.Execute
            ' Errors and Result are caller-owned objects; they are cleared so the run reports only
            ' its own outcome.
            _shared.Errors.Clear()
            _shared.Result.Clear()
            ' A fresh queue, entry lookup and completion map are made on every call, so a run
            ' starts with no stale items.
            _shared.ItemQueue = New ConcurrentQueue(Of ArchiveItemModel)
            _shared.ItemDictionary = New Dictionary(Of String, ArchiveItemModel)
            _shared.CompletedItems = New Dictionary(Of String, Boolean)
            _shared.ItemDictionary.Clear()
            ' One ArchiveItemModel per entry of every archive. Example: archive C:\a.zip with
            ' entry dir/x.txt gets the key "C:\a.zip:dir/x.txt"; two entries that produce the same
            ' key would make Dictionary.Add throw.
            For Each archive In _shared.Items.Values
                For Each entry In archive.GetEntries()
                    ' IsTemporary is copied from NeedDoubleExtract; OrderOk also updates progress
                    ' for such items when their load step finishes, not only when their extract
                    ' step finishes.
                    Dim item As New ArchiveItemModel With {
                        .ExtractKey = entry.FullPath,
                        .ArchiveName = archive.FilePath,
                        .Parent = archive.FilePath,
                        .IsTemporary = archive.NeedDoubleExtract,
                        .Row = archive.DataRow}
                    _shared.ItemQueue.Enqueue(item)
                    _shared.ItemDictionary.Add(GetExtractFileDictionaryKey(item), item)
                    ' Uses the same "parent:entry" format as GetExtractFileDictionaryKey; the
                    ' value stays False until OrderOk sees the extract step of this entry finish.
                    _shared.CompletedItems.Add(archive.FilePath & ":" & entry.FullPath, False)
                Next
            Next
            ' Every archive starts as NO_EXTRACT; OrderOk waits until no archive holds that status
            ' before it ends the workers. TryAdd leaves any existing entry as it is.
            For Each archive In _shared.Items.Values
                _shared.Result.TryAdd(archive, ExtractResultDictionary.ExtractStatus.NO_EXTRACT)
            Next
            ' Stored so the handlers and callbacks, which only see the shared state, can reach the
            ' token and the progress callback.
            _shared.CancelToken = ct
            _shared.ProcInfo = procInfo
            ' In high-performance mode the worker count is min(physical cores, 4, ceiling(archives
            ' / 2)). Example: 8 physical cores and 5 archives gives min(8, 4, 3) = 3 workers; with
            ' no archives the bound is 0 and no worker starts.
            If _config.IsHighPerformance Then
                For i = 0 To Math.Min(Math.Min(ThreadUtil.CountCpuPhysicalCore(), 4), CInt(Math.Ceiling(_shared.Items.Count / 2))) - 1
                    ' Each worker receives this process's ID as its only command-line argument.
                    Dim psi = New ProcessStartInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, "EmbeddedVM.exe"), System.Diagnostics.Process.GetCurrentProcess().Id.ToString)
                    _shared.Processes.Add(System.Diagnostics.Process.Start(psi))
                Next
            Else
                ' Without high-performance mode exactly one worker is started.
                Dim psi = New ProcessStartInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, "EmbeddedVM.exe"), System.Diagnostics.Process.GetCurrentProcess().Id.ToString)
                _shared.Processes.Add(System.Diagnostics.Process.Start(psi))
            End If

            'ワーカープロセスの入力待ちを確認し、終了時の処理を登録する
            Await Task.Run(
                Sub()
                    ' Rescans every worker until all pass. A worker that has a main window but
                    ' does not reach input idle within 10 ms causes a 10 ms sleep and a new scan
                    ' from the first worker.
                    Dim isAllReady = False
                    Do Until isAllReady
                        isAllReady = True
                        For Each p In _shared.Processes
                            p.Refresh()
                            If Not IntPtr.Zero.Equals(p.MainWindowHandle) AndAlso Not ProcessUtil.WaitForInputIdle(p, 10) Then
                                Thread.Sleep(10)
                                isAllReady = False
                                Exit For
                            End If
                            ' The ContainsKey guard matters because the scan restarts from the
                            ' first worker, so it would otherwise register a worker and attach its
                            ' handler more than once.
                            If Not _shared.ProcessActive.ContainsKey(p.Id) Then
                                _shared.ProcessActive.Add(p.Id, True)
                                _shared.ProcessFinished.Add(p.Id, False)
                                ' Exited is only raised when EnableRaisingEvents is True.
                                p.EnableRaisingEvents = True
                                AddHandler p.Exited,
                                    Async Sub(exitSender As Object, exitArgs As EventArgs)
                                        ' Once the run is finished, a worker exit is ordinary
                                        ' shutdown and is ignored.
                                        If _shared.IsFinished Then
                                            Return
                                        End If
                                        ' Any other exit is treated as abnormal. Every archive
                                        ' with an item still in WorkingItems is logged and marked
                                        ' ERR, but only one generic error is added, however many
                                        ' items were in progress.
                                        Dim isAddedError = False
                                        For Each workingItem In _shared.WorkingItems
                                            Dim workingArchive = _shared.Items(workingItem.Parent)
                                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.AbnormalProcessFinish, {workingArchive.FileName}, True))
                                            _shared.Result.ChallengingUpdate(workingArchive, ExtractResultDictionary.ExtractStatus.ERR)
                                            If Not isAddedError Then
                                                _shared.Errors.Add(New GenericNonFatalException(XmlMessageUtil.GetMessageAsAid("ABNORMAL_PROCESS_FINISH")))
                                                isAddedError = True
                                            End If
                                        Next
                                        ' The exited worker is marked inactive and removed, so
                                        ' later loops over Processes no longer see it.
                                        Dim exitedProcess = CType(exitSender, System.Diagnostics.Process)
                                        _shared.ProcessActive(exitedProcess.Id) = False
                                        _shared.Processes.Remove(exitedProcess)
                                        ' The remaining workers are told to end. The loop runs
                                        ' backwards and re-checks the bound because other exit
                                        ' handlers may shrink the list during the awaits;
                                        ' InvalidOperationException is ignored so one failed
                                        ' notice does not stop the rest.
                                        If _shared.Processes.Count > 0 Then
                                            For pNum = _shared.Processes.Count - 1 To 0 Step -1
                                                If pNum >= _shared.Processes.Count Then
                                                    Continue For
                                                End If
                                                Dim other = _shared.Processes(pNum)
                                                If other.HasExited Then
                                                    Continue For
                                                End If
                                                Try
                                                    Await CopyDataStructUtil.ConnectProcess(other.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                                                Catch ex As InvalidOperationException
                                                End Try
                                            Next
                                        Else
                                            ' When the last worker has gone this releases the
                                            ' polling loop in Execute.
                                            _shared.IsFinished = True
                                        End If
                                    End Sub
                            End If
                        Next
                    Loop
                End Sub)

            ' While the run is active, cancelling the token sends Cancel to every live worker. The
            ' registration is disposed at the end of the Using block, so a later cancellation no
            ' longer sends messages. Exceptions in this Async Sub are not seen by Execute.
            Using registration = ct.Register(
                Async Sub()
                    For pNum = _shared.Processes.Count - 1 To 0 Step -1
                        Dim p = _shared.Processes(pNum)
                        If Not p.HasExited Then
                            Await CopyDataStructUtil.ConnectProcess(p.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Cancel)
                        End If
                    Next
                End Sub)

                ' Settings sent with every Ready message; TemporaryLanguage is always "en-US".
                Dim setting As New SettingMainExec
                setting.EnableMultithread = Me._config.EnableMultithread
                setting.EnableLowCpuMode = Me._config.EnableLowCpuMode
                setting.Language = Me._config.Language
                setting.StoragePeriodOfTheLog = Me._config.StoragePeriodOfTheLog
                setting.TemporaryLanguage = "en-US"
                setting.IsWindowStatusMin = Me._config.IsWindowStatusMin
                ' Starts at Integer.MaxValue and drops by one for each accepted Ready, so it caps
                ' the total across all workers. Example: limit 4 with 3 workers sends 12 Ready
                ' messages and ReadyCount ends at 12.
                Dim maximumProcessCount As Integer = Integer.MaxValue
                For Each proc In _shared.Processes
                    Dim addedThreadCount = Math.Min(maximumProcessCount, threadLimitCpu)
                    For i = 1 To addedThreadCount
                        '初めは一度に解凍する予定数だけ配布する
                        Dim res = Await CopyDataStructUtil.ConnectProcess(proc.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Ready, CType(setting, CommunicationDataModel))
                        While res <> CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                            Await Task.Delay(20)
                            res = Await CopyDataStructUtil.ConnectProcess(proc.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Ready, CType(setting, CommunicationDataModel))
                        End While
                        maximumProcessCount -= 1
                        _shared.ReadyCount += 1
                    Next
                Next
                ' With no accepted Ready, for example when no worker was started, the run is
                ' marked finished so the wait below cannot spin forever.
                If _shared.ReadyCount = 0 Then
                    _shared.IsFinished = True
                End If

                ' Polls every 10 ms. IsFinished is set by an exit handler, by the ProcessEndOk
                ' branch of ExecuteWndProc, or by the check above.
                Await Task.Run(
                    Async Function()
                        While Not _shared.IsFinished
                            Await Task.Delay(10)
                        End While
                    End Function)

                ' ExceptionOccurrence stores FatalError when a worker reports an error that is not
                ' NonFatalErrorException; rethrowing it here means ExecuteEnd does not run.
                If _shared.FatalError IsNot Nothing Then
                    Throw _shared.FatalError
                End If
                ' The cancellation is logged first and then thrown, so a cancelled run also skips
                ' ExecuteEnd.
                If ct.IsCancellationRequested Then
                    LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.CancelExtract, True))
                End If
                'キャンセルされていたら処理を終了する
                ct.ThrowIfCancellationRequested()
            End Using
            Await ExecuteEnd(procInfo)
        End Function

        ''' <summary>
        ''' Builds the key "Parent:ExtractKey", for example "C:\a.zip:dir/x.txt". Several places
        ''' build the same key by plain concatenation, so the two forms must stay identical.
        ''' </summary>
        Public Shared Function GetExtractFileDictionaryKey(ByVal arg As ArchiveItemModel) As String
            Dim a As New StringBuilder
            a.Append(arg.Parent)
            a.Append(":"c)
            a.Append(arg.ExtractKey)
            Return a.ToString
        End Function

        ''' <summary>
        ''' リソースを破棄する
        ''' </summary>
        ''' <param name="disposing">マネージドリソースが破棄されるときTrue、ファイナライザーから呼ばれたときFalse。</param>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' Only records that Dispose was called; neither the workers nor the archives are
            ' touched here.
            _disposed = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

#Region "処理工程の更新用関数"
        ''' <summary>
        ''' 展開が完了したアーカイブファイルをごみ箱へ送る
        ''' </summary>
        ''' <param name="procInfo"></param>
        ''' <returns></returns>
        Private Async Function ExecuteEnd(ByVal procInfo As ProcessDelegate.SetProcessInfoDelegate) As Task
            ' Picks the archives whose final status is EXTRACTED and whose row has IsRecycle set.
            ' Each picked archive is disposed right away, before its file is deleted below.
            Dim recycleTargets As New List(Of AbstractArchiveModel)
            Await Task.Run(
                 Sub()
                     For Each file In _shared.Result.Keys
                         Dim archive = CType(file, AbstractArchiveModel)
                         If _shared.Result(archive) = ExtractResultDictionary.ExtractStatus.EXTRACTED AndAlso archive.DataRow.IsRecycle Then
                             recycleTargets.Add(archive)
                             archive.Dispose()
                         End If
                     Next
                 End Sub)
            ' Progress is set to 100 with the recycle message only when at least one file is to be
            ' deleted.
            If recycleTargets.Count <> 0 Then
                Dim message = XmlMessageUtil.GetMessageAsAid("SEND_RECYCLE_BIN")
                procInfo.Invoke(100, message, False)
                For Each archive In recycleTargets
                    Try
                        ' Each file goes to the recycle bin, and only error dialogs are shown. A
                        ' failure is logged and sets IsSendRecycleBox to False without stopping
                        ' the remaining files.
                        My.Computer.FileSystem.DeleteFile(archive.FilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.FileDeletion, {archive.FilePath}, True))
                        archive.IsSendRecycleBox = True
                    Catch ex As Exception
                        LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.FileDeletionFailed, {archive.FilePath}, {ex.ToString}, True))
                        archive.IsSendRecycleBox = False
                    End Try
                Next
            End If
        End Function
#End Region

#Region "プロセス-親間通信コールバック"

        ''' <summary>
        ''' Handles only WM_COPYDATA and returns RES_TRUE for every other message. The payload is
        ''' read from lp and the sender is found by the PID it carries. Kinds that only the parent
        ''' sends are answered RES_FALSE, and longer work is moved to tasks so the message returns
        ''' quickly.
        ''' </summary>
        Private Function ExecuteWndProc(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wp As IntPtr, ByVal lp As IntPtr, ByRef isHandle As Boolean) As IntPtr
            Dim res As CopyDataStructUtil.RESPONSE_CODE = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            If msg = CopyDataStructUtil.WM_COPYDATA Then
                Dim comm = CopyDataStructUtil.ReadObject(Of CommunicationDataModel)(lp, True)
                Dim sender = System.Diagnostics.Process.GetProcessById(comm.Data.PID)
                Select Case comm.WmAppMsg
                    Case CopyDataStructUtil.DW_DATA_KIND.Ready
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    ' A worker announced it has started. A background task polls the queue every
                    ' 10 ms until it gets an item, or gives up when the queue is empty and the run
                    ' is finished, and then sends that item as a load order.
                    Case CopyDataStructUtil.DW_DATA_KIND.Started
                        Task.Run(
                            Async Function()
                                Await Task.Delay(10)
                                Dim item As ArchiveItemModel = Nothing
                                While Not _shared.ItemQueue.TryDequeue(item)
                                    If _shared.ItemQueue.Count = 0 AndAlso _shared.IsFinished Then
                                        Exit While
                                    End If
                                    Await Task.Delay(10)
                                End While
                                If item Is Nothing Then
                                    Return
                                End If
                                ' Recording the item as working means an abnormal exit of this
                                ' worker marks its archive ERR.
                                _shared.WorkingItems.Add(item)
                                item.OrderType = ArchiveItemModel.Mode.Load
                                Dim archive = _shared.Items(item.Parent)
                                Await CopyDataStructUtil.ConnectProcess(sender.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.OrderDecompressLoadFileV2, CType(item, CommunicationDataModel))
                            End Function)
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.OrderCompress
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    Case CopyDataStructUtil.DW_DATA_KIND.OrderDecommpress
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    Case CopyDataStructUtil.DW_DATA_KIND.OrderDecompressLoadFileV2
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    ' The worker confirmed a load or extract step. An OrderOk handler bound to the
                    ' sender processes the payload, and its task is kept in Tasks.
                    Case CopyDataStructUtil.DW_DATA_KIND.OrderOk
                        Dim orderTask = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.OrderOk, lp, New OrderOk(_shared, _shared.Result, _shared.Items, sender))
                        _shared.Tasks.Add(orderTask)
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.OrderNg
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.ExecuteDecompressFileV2
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    ' Uses the same OrderOk handler as the branch above; the handler tells the two
                    ' steps apart by the item's OrderType.
                    Case CopyDataStructUtil.DW_DATA_KIND.ExecuteOk
                        Dim executeTask = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.ExecuteOk, lp, New OrderOk(_shared, _shared.Result, _shared.Items, sender))
                        _shared.Tasks.Add(executeTask)
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.ExecuteNG
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.ProgressAddFiles
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    ' The progress handler's task is not kept. A separate task waits 10 ms and, if
                    ' the sender is still running, sends ProgressOk back.
                    Case CopyDataStructUtil.DW_DATA_KIND.ProgressExtractFile
                        CopyDataStructUtil.CreateTaskAsync(comm.WmAppMsg, lp, New ProgressExtractFile(_shared, _shared.Items))
                        Dim progressTask = Task.Run(
                            Async Function()
                                Await Task.Delay(10)
                                If Not sender.HasExited Then
                                    Await CopyDataStructUtil.ConnectProcess(sender.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProgressOk)
                                End If
                            End Function)
                        _shared.Tasks.Add(progressTask)
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.ProgressOk
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    Case CopyDataStructUtil.DW_DATA_KIND.Cancel
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    ' The Cancelled handler records the item's result and then tells every live
                    ' worker to end.
                    Case CopyDataStructUtil.DW_DATA_KIND.Cancelled
                        CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.Cancelled, lp, New Cancelled(_shared, _shared.Result, _shared.Items, sender))
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    Case CopyDataStructUtil.DW_DATA_KIND.Compressed
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    Case CopyDataStructUtil.DW_DATA_KIND.Decompressed
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.CompleteOk
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    Case CopyDataStructUtil.DW_DATA_KIND.ProcessEnd
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    ' A worker confirmed it is ending. It is counted under a lock and marked
                    ' inactive. If any worker is still active, nothing more happens. Otherwise the
                    ' run is marked finished and the temporary archive files are deleted, ignoring
                    ' any failure. The reply stays RES_TRUE.
                    Case CopyDataStructUtil.DW_DATA_KIND.ProcessEndOk
                        Task.Run(
                            Async Function()
                                Await Task.Delay(10)
                                SyncLock _shared
                                    _shared.CompletedProcessCount += 1
                                End SyncLock
                                _shared.ProcessActive(comm.Data.PID) = False
                                SyncLock _shared.ProcessActive
                                    For Each isActive In _shared.ProcessActive.Values
                                        If isActive Then
                                            Return
                                        End If
                                    Next
                                End SyncLock
                                _shared.IsFinished = True
                                '一時利用していたファイルを削除
                                For Each tempArchive In _shared.TemporaryArchives
                                    Try
                                        If IO.File.Exists(tempArchive.FilePath) Then
                                            Try
                                                IO.File.Delete(tempArchive.FilePath)
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    Catch ex As Exception
                                    End Try
                                Next
                            End Function)
                    ' The original payload is passed along so the handler can send it back with
                    ' the acknowledgement.
                    Case CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrence
                        Dim errTask As Task = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrence, lp, New ExceptionOccurrence(_shared, _shared.Result, _shared.Items, sender, comm.Data))
                        _shared.Tasks.Add(errTask)
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
                    Case CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk
                        res = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                End Select
            End If
            Return CopyDataStructUtil.ConvertResponseCodeToIntPtr(res)
        End Function

        ''' <summary>
        ''' Handles an error report for an item. A NonFatalErrorException is added to Errors and
        ''' acknowledged, and the worker carries on. Any other exception becomes FatalError, every
        ''' live worker is told to end, and Execute rethrows it once the run is finished.
        ''' </summary>
        Private NotInheritable Class ExceptionOccurrence
            Inherits ResponseHandlerBase

            ''' <summary>
            ''' Payload of the error message; it is echoed back with ExceptionOccurrenceOk only in
            ''' the non-fatal case.
            ''' </summary>
            Private progressModel As CommunicationDataModel

            Public Sub New(ByVal sharedResource As ExtractHelperSharedResource, ByVal result As ExtractResultDictionary, ByVal items As ConcurrentDictionary(Of String, AbstractArchiveModel), ByVal workerProcess As System.Diagnostics.Process, ByVal progress As CommunicationDataModel)
                MyBase.New(sharedResource, result, items, workerProcess)
                Me.progressModel = progress
            End Sub

            Protected Overrides Async Function PostProcess(ByVal item As ArchiveItemModel) As Task
                Await Task.Delay(10)
                SyncLock sharedResource.WorkingItems
                    ' The item received from the worker is looked up by its key, so the instance
                    ' that was added to WorkingItems is the one removed. A key that is not in
                    ' ItemDictionary throws here.
                    sharedResource.WorkingItems.Remove(sharedResource.ItemDictionary(GetExtractFileDictionaryKey(item)))
                End SyncLock
                If TypeOf item.Exception Is NonFatalErrorException Then
                    sharedResource.Errors.Add(CType(item.Exception, NonFatalErrorException))
                    Await CopyDataStructUtil.ConnectProcess(workerProcess.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk, progressModel)
                Else
                    ' Wrapped as FatalException and stored, not thrown, so that Execute throws it
                    ' after the wait loop ends.
                    sharedResource.FatalError = New FatalException(item.Exception)
                    For pNum = sharedResource.Processes.Count - 1 To 0 Step -1
                        Dim p = sharedResource.Processes(pNum)
                        If p.HasExited Then
                            Continue For
                        End If
                        Try
                            Await CopyDataStructUtil.ConnectProcess(p.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                        Catch ex As InvalidOperationException
                        End Try
                    Next
                    Await CopyDataStructUtil.ConnectProcess(workerProcess.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk)
                End If
            End Function
        End Class

        ''' <summary>
        ''' Shared flow for worker replies: Work casts the argument to an ArchiveItemModel, runs
        ''' PreProcess, then a tracked task writes the item's logs and applies its result to the
        ''' parent archive, and PostProcess runs last. Subclasses change only the two hooks.
        ''' </summary>
        Private MustInherit Class ResponseHandlerBase
            Implements IProcessAsync

            Protected sharedResource As ExtractHelperSharedResource
            Protected items As ConcurrentDictionary(Of String, AbstractArchiveModel)
            Protected workerProcess As System.Diagnostics.Process
            Protected result As ExtractResultDictionary

            Protected MustOverride Function PostProcess(ByVal item As ArchiveItemModel) As Task

            Public Sub New(ByVal sharedResource As ExtractHelperSharedResource, ByVal result As ExtractResultDictionary, ByVal items As ConcurrentDictionary(Of String, AbstractArchiveModel), ByVal workerProcess As System.Diagnostics.Process)
                Me.sharedResource = sharedResource
                Me.result = result
                Me.items = items
                Me.workerProcess = workerProcess
            End Sub

            ''' <summary>
            ''' The default PreProcess does nothing; only OrderOk overrides it.
            ''' </summary>
            Protected Overridable Function PreProcess(ByVal item As ArchiveItemModel) As Task
                Return Task.Run(Sub()
                                End Sub)
            End Function

            Public Async Function Work(ByVal arg As Object, ByVal ct As CancellationToken, ByVal callback As ProcessCallback) As Task Implements IProcessAsync.Work
                Dim item = CType(arg, ArchiveItemModel)
                Await PreProcess(item)
                Dim resultTask = Task.Run(
                    Sub()
                        For Each logEntry In item.Logs
                            LogUtil.AddLog(logEntry)
                        Next
                        ' The archive is found by the item's Parent path, and item.Result is
                        ' applied to it as an ExtractStatus.
                        Dim file As AbstractFileModel = items(item.Parent)
                        If file IsNot Nothing Then
                            result.ChallengingUpdate(file, CType(item.Result, ExtractResultDictionary.ExtractStatus))
                        End If
                    End Sub)
                ' Added to Tasks and also awaited, so PostProcess only runs after the result has
                ' been recorded.
                sharedResource.Tasks.Add(resultTask)
                Await resultTask
                Await PostProcess(item)
            End Function
        End Class

        ''' <summary>
        ''' Reply to a worker's cancellation: the result is recorded by the base flow, then the item
        ''' leaves WorkingItems and every live worker is told to end, ignoring
        ''' InvalidOperationException for a worker that cannot be reached.
        ''' </summary>
        Private NotInheritable Class Cancelled
            Inherits ResponseHandlerBase

            Public Sub New(ByVal sharedResource As ExtractHelperSharedResource, ByVal result As ExtractResultDictionary, ByVal items As ConcurrentDictionary(Of String, AbstractArchiveModel), ByVal workerProcess As System.Diagnostics.Process)
                MyBase.New(sharedResource, result, items, workerProcess)
            End Sub

            Protected Overrides Async Function PostProcess(ByVal item As ArchiveItemModel) As Task
                SyncLock sharedResource.WorkingItems
                    sharedResource.WorkingItems.Remove(sharedResource.ItemDictionary(GetExtractFileDictionaryKey(item)))
                End SyncLock
                For pNum = sharedResource.Processes.Count - 1 To 0 Step -1
                    Dim p = sharedResource.Processes(pNum)
                    If p.HasExited Then
                        Continue For
                    End If
                    Try
                        Await CopyDataStructUtil.ConnectProcess(p.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                    Catch ex As InvalidOperationException
                    End Try
                Next
            End Function
        End Class

        ''' <summary>
        ''' The mutable state shared by the helper, the exit handlers, the message callback and all
        ''' response handlers. Several members are locked separately: WorkingItems, CompletedItems,
        ''' ProcessActive, ProcessFinished and the object itself. Items, TaskRows, Processes and
        ''' TemporaryArchives are set by the helper's constructor; the queue and both maps are set
        ''' by Execute.
        ''' </summary>
        Private NotInheritable Class ExtractHelperSharedResource
            Public Property Items As ConcurrentDictionary(Of String, AbstractArchiveModel)
            ''' <summary>
            ''' Keyed by GetExtractFileDictionaryKey; it keeps the instances that the handlers look
            ''' up and remove from WorkingItems.
            ''' </summary>
            Public Property ItemDictionary As Dictionary(Of String, ArchiveItemModel)
            ''' <summary>
            ''' Same key format; IsAllCompleted is True once every value is True.
            ''' </summary>
            Public Property CompletedItems As Dictionary(Of String, Boolean)
            Public Property ItemQueue As ConcurrentQueue(Of ArchiveItemModel)
            Public Property Processes As List(Of System.Diagnostics.Process)
            ''' <summary>
            ''' True from registration until ProcessEndOk arrives or the worker exits.
            ''' </summary>
            Public Property ProcessActive As Dictionary(Of Integer, Boolean)
            ''' <summary>
            ''' Set to True for every worker by OrderOk when no work is left.
            ''' </summary>
            Public Property ProcessFinished As Dictionary(Of Integer, Boolean)
            Public Property TaskRows As Dictionary(Of Guid, ArchiveInfoModel)
            Public Property Errors As List(Of NonFatalErrorException)
            Public Property Result As ExtractResultDictionary
            Public Property FatalError As FatalException
            Public Property IsStopped As Boolean
            ''' <summary>
            ''' Collects handler, log and acknowledgement tasks; this helper only ever adds to it.
            ''' </summary>
            Public Property Tasks As ConcurrentBag(Of Task)
            Public Property WorkingItems As List(Of ArchiveItemModel)
            Public CancelToken As CancellationToken
            Public Property ProcInfo As ProcessDelegate.SetProcessInfoDelegate
            ''' <summary>
            ''' Polled by Execute and by the Started branch; setting it also makes the exit handler
            ''' ignore later exits.
            ''' </summary>
            Public Property IsFinished As Boolean
            Public Property TemporaryArchives As ConcurrentBag(Of AbstractArchiveModel)
            ''' <summary>
            ''' Number of Ready messages that workers accepted.
            ''' </summary>
            Public Property ReadyCount As Integer
            Public Property CompletedProcessCount As Integer

            Public Sub New(ByVal archives As ICollection(Of AbstractArchiveModel), ByVal errors As List(Of NonFatalErrorException), ByVal result As ExtractResultDictionary)
                ProcessActive = New Dictionary(Of Integer, Boolean)
                ProcessFinished = New Dictionary(Of Integer, Boolean)
                IsStopped = False
                Me.Errors = errors
                Me.Result = result
                Tasks = New ConcurrentBag(Of Task)
                WorkingItems = New List(Of ArchiveItemModel)
            End Sub
        End Class

        ''' <summary>
        ''' Handles the two steps of each item: a load order (OrderType Load) and then an extract
        ''' order. PreProcess records which row each task has loaded, queues the entries of nested
        ''' temporary archives and updates progress. PostProcess acknowledges the step, marks
        ''' completion and sends the worker its next order.
        ''' </summary>
        Private NotInheritable Class OrderOk
            Inherits ResponseHandlerBase

            ''' <summary>
            ''' Shared, so the last reported percentage is common to all instances and carries over
            ''' between runs; progress is only reported when the percentage changes.
            ''' </summary>
            Private Shared _pointlyProgressWidth As Integer

            Public Sub New(ByVal sharedResource As ExtractHelperSharedResource, ByVal result As ExtractResultDictionary, ByVal items As ConcurrentDictionary(Of String, AbstractArchiveModel), ByVal workerProcess As System.Diagnostics.Process)
                MyBase.New(sharedResource, result, items, workerProcess)
            End Sub

            Protected Overrides Async Function PreProcess(ByVal item As ArchiveItemModel) As Task
                Await Task.Run(
                    Sub()
                        ' For order type zero, the task's loaded row is recorded in TaskRows:
                        ' replaced if the task ID is known, added if not. A known task also has
                        ' item.Row reset to the stored row.
                        If item.OrderType = 0 Then
                            If sharedResource.TaskRows.ContainsKey(item.TaskID) Then
                                item.Row = sharedResource.ItemDictionary(item.Parent & ":" & item.ExtractKey).Row
                                sharedResource.TaskRows(item.TaskID) = sharedResource.ItemDictionary(GetExtractFileDictionaryKey(item)).Row
                            Else
                                sharedResource.TaskRows.Add(item.TaskID, sharedResource.ItemDictionary(GetExtractFileDictionaryKey(item)).Row)
                            End If
                        End If
                        ' A finished extract step means the item is no longer in progress.
                        If item.OrderType = ArchiveItemModel.Mode.Extract Then
                            SyncLock sharedResource.WorkingItems
                                sharedResource.WorkingItems.Remove(sharedResource.ItemDictionary(GetExtractFileDictionaryKey(item)))
                            End SyncLock
                        End If
                        '一時ファイルがアーカイブであれば展開キューに追加
                        If item.TemporaryFilePath IsNot Nothing Then
                            ' The temporary output is opened through ExtractModelFactory. When it
                            ' is an archive, it is recorded for deletion at the end and added to
                            ' Items. Each of its entries is queued as a new item with the
                            ' temporary file as Parent, the outer ArchiveName, and a clone of the
                            ' originating item's row.
                            Dim tempDirectory = IO.Path.GetDirectoryName(item.TemporaryFilePath)
                            Using tempFile = ExtractModelFactory.Create(item.TemporaryFilePath, tempDirectory, Nothing, True, False)
                                If TypeOf tempFile Is AbstractArchiveModel Then
                                    Dim tempArchive = CType(tempFile, AbstractArchiveModel)
                                    sharedResource.TemporaryArchives.Add(tempArchive)
                                    sharedResource.Items.TryAdd(tempArchive.FilePath, tempArchive)
                                    For Each entry In tempArchive.GetEntries()
                                        Dim newItem As New ArchiveItemModel With {
                                            .ExtractKey = entry.FullPath,
                                            .ArchiveName = item.ArchiveName,
                                            .Parent = tempArchive.FilePath,
                                            .IsTemporary = False,
                                            .Row = sharedResource.ItemDictionary(GetExtractFileDictionaryKey(item)).Row.Clone()}
                                        sharedResource.ItemQueue.Enqueue(newItem)
                                        ' A duplicate key, for example the same temporary path
                                        ' seen twice, makes Add throw.
                                        sharedResource.ItemDictionary.Add(GetExtractFileDictionaryKey(newItem), newItem)
                                        sharedResource.CompletedItems.Add(newItem.Parent & ":" & newItem.ExtractKey, False)
                                    Next
                                End If
                            End Using
                        End If
                        ' Percentage = ceiling((known items - queued items) / known items * 100).
                        ' Example: 40 known items with 10 still queued gives 75. Queuing nested
                        ' entries raises the known count, so the value can go down.
                        If item.IsTemporary OrElse item.OrderType = ArchiveItemModel.Mode.Extract Then
                            Dim tempProgressWidth = CInt(Math.Ceiling((sharedResource.ItemDictionary.Count - sharedResource.ItemQueue.Count) / sharedResource.ItemDictionary.Count * 100))
                            If tempProgressWidth <> _pointlyProgressWidth Then
                                sharedResource.ProcInfo.Invoke(tempProgressWidth, Nothing, True)
                                _pointlyProgressWidth = tempProgressWidth
                            End If
                        End If
                    End Sub)
            End Function

            ''' <summary>
            ''' Waits 10 ms, then sends CompleteOk, but only while the item's worker is still
            ''' active.
            ''' </summary>
            Protected Overrides Async Function PostProcess(ByVal item As ArchiveItemModel) As Task
                Await Task.Delay(10)
                If sharedResource.ProcessActive(item.PID) Then
                    Await CopyDataStructUtil.ConnectProcess(workerProcess.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.CompleteOk)
                End If
                ' Only an extract step marks an entry complete; a load step leaves it False.
                If item.OrderType = ArchiveItemModel.Mode.Extract Then
                    SyncLock sharedResource.CompletedItems
                        sharedResource.CompletedItems(item.Parent & ":" & item.ExtractKey) = True
                    End SyncLock
                End If
                Dim nextItem As ArchiveItemModel = Nothing
                Dim isDequeued = True
                ' After the step with order type zero, the same item goes on to the extract step;
                ' after an extract step, a new item is dequeued.
                If item.OrderType = 0 Then
                    nextItem = item
                    nextItem.OrderType = ArchiveItemModel.Mode.Extract
                Else
                    isDequeued = sharedResource.ItemQueue.TryDequeue(nextItem)
                End If
                ' Keeps waiting while no item was taken or every recorded entry is complete. When
                ' the queue is empty it waits until no archive is NO_EXTRACT, sends ProcessEnd to
                ' this handler's worker once for each PID still active, and marks every PID
                ' finished. It then returns without a new order when the run is not yet finished
                ' and every PID is marked finished.
                While Not isDequeued OrElse IsAllCompleted()
                    If sharedResource.ItemQueue.Count = 0 Then
                        Dim isWaiting = True
                        While isWaiting
                            Await Task.Delay(10)
                            If Not sharedResource.Result.Values.Contains(ExtractResultDictionary.ExtractStatus.NO_EXTRACT) Then
                                isWaiting = False
                            End If
                        End While
                        For keyIndex = 0 To sharedResource.ProcessFinished.Keys.Count - 1
                            Dim pid = sharedResource.ProcessFinished.Keys.ElementAtOrDefault(keyIndex)
                            If sharedResource.ProcessActive(pid) Then
                                Await CopyDataStructUtil.ConnectProcess(workerProcess.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                            End If
                            sharedResource.ProcessFinished(pid) = True
                        Next
                        SyncLock sharedResource.ProcessFinished
                            Dim finishedCount = 0
                            If Not sharedResource.IsFinished Then
                                For Each isFinished In sharedResource.ProcessFinished.Values
                                    If isFinished Then
                                        finishedCount += 1
                                    End If
                                Next
                                If finishedCount = sharedResource.ProcessFinished.Count Then
                                    Return
                                End If
                            End If
                        End SyncLock
                    End If
                    ' Tries the queue again every 10 ms; a nested archive's entries may still be
                    ' added by another handler.
                    Await Task.Delay(10)
                    isDequeued = sharedResource.ItemQueue.TryDequeue(nextItem)
                End While
                ' The next order goes to the same worker task that sent this reply.
                nextItem.TaskID = item.TaskID
                nextItem.PID = item.PID
                ' If the task already has the next item's row loaded, the load step is skipped and
                ' an extract order is sent at once; otherwise a load order is sent. So consecutive
                ' entries that share a row are extracted without reloading.
                If sharedResource.TaskRows.ContainsKey(item.TaskID) AndAlso nextItem.Row.Equals(sharedResource.TaskRows(item.TaskID)) Then
                    ' No extract order is sent once the target worker is no longer active.
                    If nextItem Is Nothing OrElse Not sharedResource.ProcessActive(nextItem.PID) Then
                        Return
                    End If
                    sharedResource.WorkingItems.Add(nextItem)
                    nextItem.OrderType = ArchiveItemModel.Mode.Extract
                    Await CopyDataStructUtil.ConnectProcess(workerProcess.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ExecuteDecompressFileV2, CType(nextItem, CommunicationDataModel))
                Else
                    nextItem.OrderType = ArchiveItemModel.Mode.Load
                    Await CopyDataStructUtil.ConnectProcess(workerProcess.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.OrderDecompressLoadFileV2, CType(nextItem, CommunicationDataModel))
                End If
            End Function

            ''' <summary>
            ''' True only when every value in CompletedItems is True, and also when the map is
            ''' empty; it runs under the map's lock because handlers update it at the same time.
            ''' </summary>
            Public Function IsAllCompleted() As Boolean
                SyncLock sharedResource.CompletedItems
                    For Each isCompleted In sharedResource.CompletedItems.Values
                        If Not isCompleted Then
                            Return False
                        End If
                    Next
                    Return True
                End SyncLock
            End Function
        End Class

        ''' <summary>
        ''' Handles a worker's progress batch: it shows the file name of the first non-temporary
        ''' entry, then a tracked task writes every entry's logs and collects non-fatal exceptions.
        ''' The ProgressOk reply is sent from ExecuteWndProc, not here.
        ''' </summary>
        Private NotInheritable Class ProgressExtractFile
            Implements IProcessAsync

            Private sharedResource As ExtractHelperSharedResource

            Public Sub New(ByVal sharedResource As ExtractHelperSharedResource, ByVal items As ConcurrentDictionary(Of String, AbstractArchiveModel))
                Me.sharedResource = sharedResource
            End Sub

            Public Async Function Work(ByVal arg As Object, ByVal ct As CancellationToken, ByVal callback As ProcessCallback) As Task Implements IProcessAsync.Work
                ' An empty list shows no file name, but the log task below still runs.
                Dim progressList = CType(arg, CommunicationList(Of ExtractProgress))
                If progressList.Count > 0 Then
                    For Each progress In progressList
                        If Not progress.isTemporary Then
                            ' Passes only the file name; the loop stops at the first entry that is
                            ' not temporary.
                            sharedResource.ProcInfo.Invoke(Nothing, IO.Path.GetFileName(progress.ExtractFilePath), True)
                            Exit For
                        End If
                    Next
                End If
                Dim logTask = Task.Run(
                    Sub()
                        For Each progress In progressList
                            For Each logEntry In progress.Logs
                                LogUtil.AddLog(logEntry)
                            Next
                            ' Only NonFatalErrorException instances are collected; other
                            ' exceptions in a progress entry are not recorded here.
                            If progress.Exception IsNot Nothing AndAlso TypeOf progress.Exception Is NonFatalErrorException Then
                                sharedResource.Errors.Add(CType(progress.Exception, NonFatalErrorException))
                            End If
                        Next
                    End Sub)
                sharedResource.Tasks.Add(logTask)
                Await logTask
            End Function
        End Class

#End Region

    End Class
End Namespace
