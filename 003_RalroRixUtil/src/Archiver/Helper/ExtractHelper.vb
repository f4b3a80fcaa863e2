Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

Namespace Archiver.Helper
    ''' <summary>
    ''' Extracts whole archives in worker processes (ExtractProcess on the worker side), one archive
    ''' per order, talking over WM_COPYDATA like CompressHelper. Archives whose row asks for it are
    ''' sent to the recycle bin after a run without error.
    ''' </summary>
    Public Class ExtractHelper
        Implements IArchiveHelper

        ''' <summary>
        ''' Lookups in the finish handlers use ExtractFinish.FullPath as the key, so an archive
        ''' stored under any other key is never matched.
        ''' </summary>
        Private _items As ConcurrentDictionary(Of String, AbstractArchiveModel)
        ''' <summary>
        ''' This is the most Ready handshakes sent to a single worker.
        ''' </summary>
        Private _maxThreads As Integer
        Private _config As ExecuteFileConfig
        Private _processInfo As ProcessInfo
        Private _disposedValue As Boolean

        ''' <summary>
        ''' wndProc is ByRef so that the caller receives WindowProc and can install it.
        ''' </summary>
        Public Sub New(items As ConcurrentDictionary(Of String, AbstractArchiveModel), errors As List(Of NonFatalErrorException), result As ExtractResultDictionary, ByRef wndProc As IArchiveHelper.WndProcDelegate, wHnd As IntPtr, config As ExecuteFileConfig)
            If config.EnableMultithread Then
                ' For example, 8 logical cores, MaximumThreadCount 4 and 3 items give Min(Min(8,
                ' 4), 3) = 3; with no items the result is 0.
                _maxThreads = Math.Min(Math.Min(ThreadUtil.CountCpuLogicalCore(), config.MaximumThreadCount), items.Count)
            Else
                _maxThreads = 1
            End If
            _config = config
            LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.ExtractMulti, {_maxThreads.ToString()}, True))
            _items = items
            _processInfo = New ProcessInfo(errors, result)
            ' WindowProc is reachable only through this delegate, so the caller must install it
            ' before Execute or no worker message is handled.
            wndProc = New IArchiveHelper.WndProcDelegate(AddressOf WindowProc)
        End Sub

        Public Async Function Execute(ct As CancellationToken, procInfo As ProcessDelegate.SetProcessInfoDelegate) As Task Implements IArchiveHelper.Execute
            ' Errors and Result are the caller's own objects from the constructor, so clearing
            ' them here also empties the caller's copies of the last run.
            _processInfo.Errors.Clear()
            _processInfo.Result.Clear()
            ' The queue is filled from _items at this moment; items added to _items later are not
            ' extracted.
            _processInfo.Queue = New ConcurrentQueue(Of AbstractArchiveModel)(_items.Values)
            _processInfo.TotalFileSize = 0
            _processInfo.ExtractedFileSize = 0
            ' Every archive starts as NO_EXTRACT; DecompressedAsync keeps workers alive until none
            ' is left in that state.
            For Each archive In _items.Values
                _processInfo.Result.TryAdd(archive, ExtractResultDictionary.ExtractStatus.NO_EXTRACT)
                ' The sizes are summed for the progress percentage; if every archive has size 0,
                ' DecompressedAsync reports no percentage.
                _processInfo.TotalFileSize += archive.FileSize
            Next
            ' The finish handlers report progress through this delegate, so it must be set before
            ' any worker is started.
            _processInfo.SetInfo = procInfo

            '外部プロセス群起動
            Dim processStartInfo = New ProcessStartInfo(Path.Combine(My.Application.Info.DirectoryPath, "EmbeddedVM.exe"), Diagnostics.Process.GetCurrentProcess().Id.ToString())
            Dim workerCount = 1
            If _config.IsHighPerformance Then
                ' For example, high performance with 6 physical cores and 5 items gives Min(Min(6,
                ' 4), Ceiling(2.5) = 3) = 3 workers; with 0 items, no worker starts.
                workerCount = Math.Min(Math.Min(ThreadUtil.CountCpuPhysicalCore(), 4), CInt(Math.Ceiling(_items.Count / 2)))
            End If
            For i = 1 To workerCount
                ' Each worker receives this process's id as its only argument.
                _processInfo.Processes.Add(Diagnostics.Process.Start(processStartInfo))
            Next

            ' This is awaited in full, so ProcessAlive, ProcessEndSent and the Exited handlers
            ' exist for each worker before the first handshake or order.
            Await Task.Run(AddressOf WatchProcessExit)

            ' While registered, cancelling ct runs CancellationEventProcess; the registration ends
            ' at End Using, after the run has finished.
            Using ctsRegistration = ct.Register(AddressOf CancellationEventProcess)
                Dim setting As New SettingMainExec With {
                    .EnableMultithread = _config.EnableMultithread,
                    .EnableLowCpuMode = _config.EnableLowCpuMode,
                    .Language = _config.Language,
                    .StoragePeriodOfTheLog = _config.StoragePeriodOfTheLog,
                    .TemporaryLanguage = "en-US",
                    .IsWindowStatusMin = _config.IsWindowStatusMin
                }
                ' Each worker gets at most _maxThreads Ready handshakes, taken from the archives still
                ' unassigned; each handshake is answered by one Started.
                Dim unassigned As Integer = _items.Count
                Dim handshakes As Integer = 0
                For Each worker In _processInfo.Processes
                    ' For example, with 2 workers, 5 archives and _maxThreads 3, the first worker
                    ' gets 3 handshakes and the second Min(2, 3) = 2, leaving unassigned at 0.
                    For i = 1 To Math.Min(unassigned, _maxThreads)
                        Dim returnCode = Await CopyDataStructUtil.ConnectProcess(worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Ready, setting)
                        ' RES_FALSE, not RES_TRUE, is the answer that is accepted here; any other
                        ' answer resends Ready after 10 ms.
                        While returnCode <> CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                            Await Task.Delay(10)
                            returnCode = Await CopyDataStructUtil.ConnectProcess(worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Ready, setting)
                        End While
                        unassigned -= 1
                        handshakes += 1
                    Next
                Next
                ' Without a handshake no worker reports ProcessEndOk, so the run ends here.
                If handshakes = 0 Then
                    _processInfo.IsFinished = True
                End If

                ' IsFinished is set by ProcessEndOk once no worker is alive, by WorkerExited when
                ' the last worker exits, or above when no handshake took place.
                While Not _processInfo.IsFinished
                    Await Task.Delay(10)
                End While

                ' A fatal worker error is thrown before the cancel check, so it wins over
                ' cancellation; in both cases ExecuteEnd does not run.
                If _processInfo.FatalException IsNot Nothing Then
                    Throw _processInfo.FatalException
                End If
                If ct.IsCancellationRequested Then
                    LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.CancelExtract, True))
                End If
                ct.ThrowIfCancellationRequested()
            End Using
            ' Recycling happens only after a run that had neither a fatal error nor a
            ' cancellation.
            Await ExecuteEnd(procInfo)
        End Function

        ''' <summary>
        ''' Sends the fully extracted archives whose row asks for it to the recycle bin and marks
        ''' them with IsSendRecycleBox.
        ''' </summary>
        Private Async Function ExecuteEnd(procInfo As ProcessDelegate.SetProcessInfoDelegate) As Task
            Dim recycleTargets As New List(Of AbstractArchiveModel)
            For Each archive In _items.Values
                ' Only EXTRACTED archives whose row sets IsRecycle qualify; archives in ERR or
                ' still NO_EXTRACT keep their files.
                If _processInfo.Result(archive) = ExtractResultDictionary.ExtractStatus.EXTRACTED AndAlso archive.DataRow.IsRecycle Then
                    recycleTargets.Add(archive)
                    ' The archive is disposed before its file is removed.
                    archive.Dispose()
                End If
            Next
            If recycleTargets.Count = 0 Then
                Return
            End If
            ' The progress bar is set to 100 with the recycle-bin message before any file is
            ' removed.
            procInfo.Invoke(100, XmlMessageUtil.GetMessageAsAid("SEND_RECYCLE_BIN"), False)
            Await Task.Run(
                Sub()
                    For Each archive In recycleTargets
                        Try
                            ' OnlyErrorDialogs can show a system dialog when deletion fails; the
                            ' Catch logs the failure and marks the archive as not sent.
                            My.Computer.FileSystem.DeleteFile(archive.FilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                            LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.FileDeletion, {archive.FilePath}, True))
                            archive.IsSendRecycleBox = True
                        Catch ex As Exception
                            LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.FileDeletionFailed, {archive.FilePath}, {ex.ToString}, True))
                            archive.IsSendRecycleBox = False
                        End Try
                    Next
                End Sub)
        End Function

        ''' <summary>
        ''' Waits until each worker with a window is input idle, then watches its exit. A worker
        ''' that exits before the run has finished marks the archives it was extracting as ERR.
        ''' </summary>
        Private Sub WatchProcessExit()
            Dim retry As Boolean
            Do
                retry = False
                For Each worker In _processInfo.Processes
                    worker.Refresh()
                    ' If a worker has a window that is not input idle within 10 ms, the whole pass
                    ' starts again after 10 ms; a worker with no window yet is registered without
                    ' waiting.
                    If Not IntPtr.Zero.Equals(worker.MainWindowHandle) AndAlso Not ProcessUtil.WaitForInputIdle(worker, 10UI) Then
                        Thread.Sleep(10)
                        retry = True
                        Exit For
                    End If
                    ' A worker already registered in an earlier pass is skipped, so it never gets
                    ' a second Exited handler.
                    If Not _processInfo.ProcessAlive.ContainsKey(worker.Id) Then
                        _processInfo.ProcessAlive.Add(worker.Id, True)
                        _processInfo.ProcessEndSent.Add(worker.Id, False)
                        ' Exited is raised only after EnableRaisingEvents is set.
                        worker.EnableRaisingEvents = True
                        AddHandler worker.Exited, AddressOf WorkerExited
                    End If
                Next
            Loop While retry
        End Sub

        Private Async Sub WorkerExited(sender As Object, e As EventArgs)
            ' Once the run is marked finished, a worker exit is expected and changes nothing.
            If _processInfo.IsFinished Then
                Return
            End If
            Dim errorAdded = False
            ' Extracting is shared by all workers, not kept per worker, so every archive in it is
            ' marked ERR, including those handled by other workers.
            For Each archive In _processInfo.Extracting.Values
                LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.AbnormalProcessFinish, {archive.FileName}, True))
                _processInfo.Result.ChallengingUpdate(archive, ExtractResultDictionary.ExtractStatus.ERR)
                ' One crash adds a single error, however many archives it interrupts.
                If Not errorAdded Then
                    _processInfo.Errors.Add(New GenericNonFatalException(XmlMessageUtil.GetMessageAsAid("ABNORMAL_PROCESS_FINISH")))
                    errorAdded = True
                End If
            Next
            Dim exitedProcess = DirectCast(sender, Diagnostics.Process)
            _processInfo.ProcessAlive(exitedProcess.Id) = False
            ' After removal, EndWorkers and CancellationEventProcess no longer reach this worker.
            _processInfo.Processes.Remove(exitedProcess)
            If _processInfo.Processes.Count > 0 Then
                ' The remaining workers are told to end; the run then finishes through their
                ' ProcessEndOk or their exits.
                Await _processInfo.EndWorkers()
            Else
                _processInfo.IsFinished = True
            End If
        End Sub

        Private Async Sub CancellationEventProcess()
            ' Async Sub: the cancel callback returns at the first await while Execute keeps
            ' polling IsFinished; running workers get Cancel from last to first.
            For i = _processInfo.Processes.Count - 1 To 0 Step -1
                Dim worker = _processInfo.Processes(i)
                If Not worker.HasExited Then
                    Await CopyDataStructUtil.ConnectProcess(worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Cancel)
                End If
            Next
        End Sub

        Private Function WindowProc(hwnd As IntPtr, msg As Integer, wp As IntPtr, lp As IntPtr, ByRef handled As Boolean) As IntPtr
            ' The answer is RES_TRUE unless the case below is Cancelled or an unknown kind, which
            ' answer RES_FALSE.
            Dim returnCode As CopyDataStructUtil.RESPONSE_CODE = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            If msg = CopyDataStructUtil.WM_COPYDATA Then
                ' The payload is valid only while this message is handled, so the header is read
                ' here; the handlers read the data before this returns.
                Dim received = CopyDataStructUtil.ReadObject(Of CommunicationDataModel)(lp, True)
                ' The sending worker is found from the PID in the payload; GetProcessById throws
                ' if that process has already gone.
                Dim sender = Diagnostics.Process.GetProcessById(received.Data.PID)
                Select Case received.WmAppMsg
                    ' The next order runs on a pool thread after 5 ms, so this message returns at
                    ' once; this task is not added to Tasks.
                    Case CopyDataStructUtil.DW_DATA_KIND.Started
                        Task.Run(Async Function()
                                     Await Task.Delay(5)
                                     Await _processInfo.OrderNext(sender)
                                 End Function)
                    ' OrderOk and OrderNg need no action and get the default RES_TRUE.
                    Case CopyDataStructUtil.DW_DATA_KIND.OrderOk, CopyDataStructUtil.DW_DATA_KIND.OrderNg
                    Case CopyDataStructUtil.DW_DATA_KIND.ProgressExtractFile
                        ' The progress data is decoded now, while lp is valid; the ProgressOk
                        ' answer goes out after 5 ms and is skipped if the worker has exited.
                        CopyDataStructUtil.CreateTaskAsync(received.WmAppMsg, lp, New ProgressExtractFileAsync(_processInfo))
                        _processInfo.Tasks.Add(Task.Run(Async Function()
                                                            Await Task.Delay(5)
                                                            If Not sender.HasExited Then
                                                                Await CopyDataStructUtil.ConnectProcess(sender.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProgressOk)
                                                            End If
                                                        End Function))
                    Case CopyDataStructUtil.DW_DATA_KIND.Decompressed
                        _processInfo.Tasks.Add(CopyDataStructUtil.CreateTaskAsync(received.WmAppMsg, lp, New DecompressedAsync(_processInfo, _items, sender)))
                    Case CopyDataStructUtil.DW_DATA_KIND.Cancelled
                        ' Unlike Decompressed and ExceptionOccurrence, the task for Cancelled is
                        ' not added to Tasks.
                        CopyDataStructUtil.CreateTaskAsync(received.WmAppMsg, lp, New CancelledAsync(_processInfo, _items, sender))
                        returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                    Case CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrence
                        _processInfo.Tasks.Add(CopyDataStructUtil.CreateTaskAsync(received.WmAppMsg, lp, New ExceptionOccurrenceAsync(_processInfo, _items, sender, received.Data)))
                    Case CopyDataStructUtil.DW_DATA_KIND.ProcessEndOk
                        ' Once no worker is alive, the run has finished.
                        Task.Run(Async Function()
                                     Await Task.Delay(5)
                                     _processInfo.ProcessAlive(received.Data.PID) = False
                                     ' Any worker still marked alive ends this check early, so
                                     ' only the last ProcessEndOk sets IsFinished.
                                     SyncLock _processInfo.ProcessAlive
                                         For Each alive In _processInfo.ProcessAlive.Values
                                             If alive Then
                                                 Return
                                             End If
                                         Next
                                     End SyncLock
                                     _processInfo.IsFinished = True
                                 End Function)
                    Case Else
                        returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                End Select
            End If
            Return CopyDataStructUtil.ConvertResponseCodeToIntPtr(returnCode)
        End Function

        ''' <summary>
        ''' Only the flag is set; nothing else is released here.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            _disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(disposing:=True)
        End Sub

        ''' <summary>
        ''' State shared by the window procedure, pool tasks, Exited handlers and the cancel
        ''' callback. Extracting holds the archives being extracted, keyed by their row's FullPath.
        ''' </summary>
        Private NotInheritable Class ProcessInfo
            ''' <summary>
            ''' The queue is shared by all workers, so each archive goes to whichever worker asks
            ''' for the next one first.
            ''' </summary>
            Public Property Queue As ConcurrentQueue(Of AbstractArchiveModel)
            Public Property Extracting As New ConcurrentDictionary(Of String, AbstractArchiveModel)
            Public Property Processes As New List(Of Diagnostics.Process)
            ''' <summary>
            ''' Keyed by process id and filled by WatchProcessExit; a value turns False after
            ''' ProcessEndOk or after the worker exits.
            ''' </summary>
            Public Property ProcessAlive As New Dictionary(Of Integer, Boolean)
            ''' <summary>
            ''' This makes sure OrderNext sends ProcessEnd to a worker only once.
            ''' </summary>
            Public Property ProcessEndSent As New Dictionary(Of Integer, Boolean)
            Public Property Errors As List(Of NonFatalErrorException)
            Public Property Result As ExtractResultDictionary
            Public Property FatalException As FatalException
            ''' <summary>
            ''' This collects the pool tasks started from messages and from the finish handlers.
            ''' </summary>
            Public Property Tasks As New ConcurrentBag(Of Task)
            Public Property TotalFileSize As Long
            Public Property ExtractedFileSize As Long
            ''' <summary>
            ''' Execute polls this flag every 10 ms.
            ''' </summary>
            Public Property IsFinished As Boolean
            Public Property SetInfo As ProcessDelegate.SetProcessInfoDelegate

            Public Sub New(errors As List(Of NonFatalErrorException), result As ExtractResultDictionary)
                Me.Errors = errors
                Me.Result = result
            End Sub

            ''' <summary>
            ''' Orders the next queued archive from the worker. With the queue empty, it waits until
            ''' no archive is NO_EXTRACT, then asks the worker, once, to end.
            ''' </summary>
            Public Async Function OrderNext(worker As Diagnostics.Process) As Task
                Dim archive As AbstractArchiveModel = Nothing
                ' An archive dequeued for a worker that is no longer alive is neither ordered nor
                ' put back, so it stays NO_EXTRACT.
                If Queue.TryDequeue(archive) Then
                    If ProcessAlive(worker.Id) Then
                        ' The archive is put in Extracting before the order is sent, so if the
                        ' worker exits meanwhile, WorkerExited still marks it ERR.
                        Extracting(archive.DataRow.FullPath) = archive
                        Await CopyDataStructUtil.ConnectProcess(worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.OrderDecommpress, archive.DataRow)
                    End If
                    Return
                End If
                ' This worker's end waits until every archive in the run, including those on other
                ' workers, has left NO_EXTRACT.
                While Result.Values.Contains(ExtractResultDictionary.ExtractStatus.NO_EXTRACT)
                    Await Task.Delay(5)
                End While
                ' The SyncLock makes the check and the set one step when OrderNext runs more than
                ' once for the same worker.
                SyncLock ProcessEndSent
                    If ProcessEndSent(worker.Id) Then
                        Return
                    End If
                    ProcessEndSent(worker.Id) = True
                End SyncLock
                Try
                    ' If the worker has exited, MainWindowHandle throws InvalidOperationException,
                    ' which is ignored here.
                    Await CopyDataStructUtil.ConnectProcess(worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                Catch ex As InvalidOperationException
                End Try
            End Function

            ''' <summary>
            ''' Asks every worker still running to end. MainWindowHandle throws once a worker has
            ''' exited, so a worker that ends meanwhile is skipped.
            ''' </summary>
            Public Async Function EndWorkers() As Task
                ' The loop runs from last to first and checks bounds, because WorkerExited can
                ' remove entries from Processes during the awaits.
                For i = Processes.Count - 1 To 0 Step -1
                    If i >= Processes.Count Then
                        Continue For
                    End If
                    Dim worker = Processes(i)
                    If Not worker.HasExited Then
                        Try
                            Await CopyDataStructUtil.ConnectProcess(worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                Next
            End Function
        End Class

        ''' <summary>
        ''' A fixed sequence for a finished archive: logs and the result update first, then
        ''' PostProcess, so the result is set before PostProcess looks at it.
        ''' </summary>
        Private MustInherit Class FinishProcessAsync
            Implements IProcessAsync

            Protected _processInfo As ProcessInfo
            Protected _items As ConcurrentDictionary(Of String, AbstractArchiveModel)
            Protected _worker As Diagnostics.Process

            Public Sub New(processInfo As ProcessInfo, items As ConcurrentDictionary(Of String, AbstractArchiveModel), worker As Diagnostics.Process)
                _processInfo = processInfo
                _items = items
                _worker = worker
            End Sub

            Protected MustOverride Function PostProcess(finish As ExtractFinish) As Task

            Public Async Function Work(data As Object, ct As CancellationToken, callback As ProcessCallback) As Task Implements IProcessAsync.Work
                Dim finish = DirectCast(data, ExtractFinish)
                ' The logs and the status update run on a pool thread and are awaited before
                ' Extracting is changed.
                Dim updateTask = Task.Run(Sub()
                                              For Each log In finish.Logs
                                                  LogUtil.AddLog(log)
                                              Next
                                              Dim archive As AbstractArchiveModel = Nothing
                                              ' An unknown FullPath skips the update without an
                                              ' error.
                                              If _items.TryGetValue(finish.FullPath, archive) Then
                                                  ' The worker's result is cast to ExtractStatus by
                                                  ' its number, so the worker and the host must number
                                                  ' the enum the same way.
                                                  _processInfo.Result.ChallengingUpdate(archive, CType(finish.Result, ExtractResultDictionary.ExtractStatus))
                                              End If
                                          End Sub)
                _processInfo.Tasks.Add(updateTask)
                Await updateTask
                Dim removed As AbstractArchiveModel = Nothing
                ' The archive is removed only after its status is stored; until then, a worker
                ' exit still reaches it through Extracting.
                _processInfo.Extracting.TryRemove(finish.FullPath, removed)
                Await PostProcess(finish)
            End Function
        End Class

        ''' <summary>
        ''' Reports progress by archive size, acknowledges the worker and orders its next archive.
        ''' For example, 100 bytes of 300 done gives 34.
        ''' </summary>
        Private NotInheritable Class DecompressedAsync
            Inherits FinishProcessAsync

            Public Sub New(processInfo As ProcessInfo, items As ConcurrentDictionary(Of String, AbstractArchiveModel), worker As Diagnostics.Process)
                MyBase.New(processInfo, items, worker)
            End Sub

            Protected Overrides Async Function PostProcess(finish As ExtractFinish) As Task
                Dim archive As AbstractArchiveModel = Nothing
                If _items.TryGetValue(finish.FullPath, archive) Then
                    ' Only archives found in _items add their size.
                    _processInfo.ExtractedFileSize += archive.FileSize
                End If
                If _processInfo.TotalFileSize > 0L Then
                    ' Ceiling makes any progress above zero show at least 1; for example, 1 byte
                    ' of 1000 gives 0.1, shown as 1.
                    _processInfo.SetInfo.Invoke(CInt(Math.Ceiling(_processInfo.ExtractedFileSize / _processInfo.TotalFileSize * 100)), Nothing, True)
                End If
                Await Task.Delay(5)
                ' CompleteOk is sent only while the worker is alive; the next order is tried
                ' either way, and OrderNext drops it if the worker is not alive.
                If _processInfo.ProcessAlive(finish.PID) Then
                    Await CopyDataStructUtil.ConnectProcess(_worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.CompleteOk)
                End If
                Await _processInfo.OrderNext(_worker)
            End Function
        End Class

        ''' <summary>
        ''' Once any worker reports Cancelled, every worker still running is asked to end.
        ''' </summary>
        Private NotInheritable Class CancelledAsync
            Inherits FinishProcessAsync

            Public Sub New(processInfo As ProcessInfo, items As ConcurrentDictionary(Of String, AbstractArchiveModel), worker As Diagnostics.Process)
                MyBase.New(processInfo, items, worker)
            End Sub

            Protected Overrides Function PostProcess(finish As ExtractFinish) As Task
                Return _processInfo.EndWorkers()
            End Function
        End Class

        ''' <summary>
        ''' A non-fatal error is recorded and acknowledged with the worker's own data. Any other
        ''' exception is kept as FatalException, every running worker is told to end, and Execute
        ''' then throws it.
        ''' </summary>
        Private NotInheritable Class ExceptionOccurrenceAsync
            Inherits FinishProcessAsync

            Private _data As CommunicationDataModel

            Public Sub New(processInfo As ProcessInfo, items As ConcurrentDictionary(Of String, AbstractArchiveModel), worker As Diagnostics.Process, data As CommunicationDataModel)
                MyBase.New(processInfo, items, worker)
                _data = data
            End Sub

            Protected Overrides Async Function PostProcess(finish As ExtractFinish) As Task
                Await Task.Delay(5)
                ' The exception type picks the path: a NonFatalErrorException lets the run go on,
                ' and anything else goes through DirectCast to FatalException, which must succeed.
                If TypeOf finish.Exception Is NonFatalErrorException Then
                    _processInfo.Errors.Add(DirectCast(finish.Exception, NonFatalErrorException))
                    ' The non-fatal answer sends back the worker's own CommunicationDataModel; the
                    ' fatal answer sends no data.
                    Await CopyDataStructUtil.ConnectProcess(_worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk, _data)
                Else
                    _processInfo.FatalException = DirectCast(finish.Exception, FatalException)
                    ' All workers are told to end before the failing worker gets its answer.
                    Await _processInfo.EndWorkers()
                    Await CopyDataStructUtil.ConnectProcess(_worker.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk)
                End If
            End Function
        End Class

        ''' <summary>
        ''' Shows the first non-temporary file name as the current file, then writes the logs and
        ''' non-fatal errors.
        ''' </summary>
        Private NotInheritable Class ProgressExtractFileAsync
            Implements IProcessAsync

            Private _processInfo As ProcessInfo

            Public Sub New(processInfo As ProcessInfo)
                _processInfo = processInfo
            End Sub

            Public Async Function Work(data As Object, ct As CancellationToken, callback As ProcessCallback) As Task Implements IProcessAsync.Work
                Dim progressList = DirectCast(data, CommunicationList(Of ExtractProgress))
                For Each progress In progressList
                    ' Only the first non-temporary entry of the batch is shown, with no
                    ' percentage; a batch of only temporary files leaves the display as it was.
                    If Not progress.isTemporary Then
                        _processInfo.SetInfo.Invoke(Nothing, Path.GetFileName(progress.ExtractFilePath), True)
                        Exit For
                    End If
                Next
                Dim logTask = Task.Run(Sub()
                                           For Each progress In progressList
                                               For Each log In progress.Logs
                                                   LogUtil.AddLog(log)
                                               Next
                                               ' Non-fatal errors from progress reports go into the
                                               ' same Errors list as the finish handlers use.
                                               If TypeOf progress.Exception Is NonFatalErrorException Then
                                                   _processInfo.Errors.Add(DirectCast(progress.Exception, NonFatalErrorException))
                                               End If
                                           Next
                                       End Sub)
                _processInfo.Tasks.Add(logTask)
                Await logTask
            End Function
        End Class
    End Class
End Namespace
