' Runs a batch compression job by starting worker copies of EmbeddedVM.exe and talking to them
' through WM_COPYDATA messages. Execute builds the shared ProcessInfo state, starts the workers,
' hooks their exit events, sends each one a number of Ready handshakes, then waits until the
' _compressedAll flag turns True. WindowProc receives every worker message; it hands out queued
' items on Started and passes Compressed, Cancelled, ExceptionOccurrence and ProgressAddFiles
' payloads to the nested IProcessAsync handlers. Those handlers update results, logs and progress,
' then give the worker its next item or tell it to end. When the last worker reports ProcessEndOk
' or exits, the wait is released.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports RalroRixUtil.Archiver.Compress
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Compress
Imports RalroRixUtil.Util
Namespace Archiver.Helper
''' <summary>
''' Owns one compression run. Execute must run after the constructor, and WindowProc only receives
''' messages once the caller has hooked the returned delegate onto a window.
''' </summary>
Public Class CompressHelper
    Implements IArchiveHelper
    ''' <summary>
    ''' The items to compress, keyed by Guid; finish payloads look items up here by their Guid.
    ''' </summary>
    Private _items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel)
    ''' <summary>
    ''' Upper bound on Ready handshakes per worker, fixed in the constructor.
    ''' </summary>
    Private _maxThreads As Integer
    ''' <summary>
    ''' Written by the ProcessEndOk handler, the Exited handler and Execute, and polled by
    ''' WaitForCompressionFinished; once True, worker exits are no longer treated as errors.
    ''' </summary>
    Private _compressedAll As Boolean
    Private _notificationNotCompressedExist As Integer
    ''' <summary>
    ''' State shared by Execute, WindowProc, the Exited handlers and every finish handler.
    ''' </summary>
    Private _processInfo As ProcessInfo
    Private _config As Model.Setting.ExecuteFileConfig
    Private _disposedValue As Boolean
    ''' <summary>
    ''' The window procedure goes back through the ByRef wndProc parameter, so the caller can attach
    ''' it to its own message loop.
    ''' </summary>
    Public Sub New(items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel), errors As List(Of Model.ExceptionModel.NonFatalErrorException), result As CompressResultDictionary, ByRef wndProc As IArchiveHelper.WndProcDelegate, wHnd As IntPtr, config As Model.Setting.ExecuteFileConfig)
        If config.EnableMultithread Then
            ' Takes the smallest of the logical core count, the configured maximum and the item
            ' count. With 16 cores, a maximum of 4 and 3 items, the result is 3. With no items it
            ' is 0.
            _maxThreads = Math.Min(Math.Min(ThreadUtil.CountCpuLogicalCore(), config.MaximumThreadCount), items.Count)
        Else
            _maxThreads = 1
        End If
        _config = config
        ' Logs the thread count chosen above before any worker starts.
        LogUtil.AddLogSync(New Model.LogModel.LogEntryModel(Model.LogModel.LogEntryModel.LogId.I_LOG_MAX_THREADS_EXECUTE_20011, {_maxThreads.ToString()}, True))
        _items = items
        _compressedAll = False 'すべての圧縮が完了したらTrue
        _notificationNotCompressedExist = 0
        ' Builds the shared state and splits the items into the shared and exclusive queues.
        _processInfo = New ProcessInfo(items.Values, errors, result)
        _processInfo.Processes = New List(Of Diagnostics.Process)()
        _processInfo.PidList = New ConcurrentDictionary(Of Integer, Integer)

        ' WindowProc is an instance method, so the delegate stays tied to this helper's shared
        ' state.
        wndProc = New IArchiveHelper.WndProcDelegate(AddressOf WindowProc)
    End Sub

    ''' <summary>
    ''' 圧縮を実行します。
    ''' 
    ''' 【実行内容】
    ''' 1.外部プロセス群起動 ... 外部プロセスを起動し、終了を監視します。
    ''' 2.引数ct(CancellationToken)監視 ... キャンセル要求を外部プロセスへ通知します。
    ''' 3.プロセス終了の監視 ... 強制終了されたプロセスを検知すると、圧縮中の項目をエラーとします。
    ''' 4.ファイル圧縮待機 ... 外部プロセスへ準備を通知し、すべての圧縮が完了するまで待機します。
    ''' </summary>
    ''' <param name="ct">キャンセルトークン</param>
    ''' <param name="procInfo">圧縮の進捗状況を通知するデリゲート</param>
    Public Async Function Execute(ct As CancellationToken, procInfo As Model.ProcessDelegate.SetProcessInfoDelegate) As Task Implements IArchiveHelper.Execute
        ' Clears the caller's error list and result dictionary, so one helper can run Execute
        ' again without keeping old results.
        _processInfo.Errors.Clear()
        _processInfo.ResultDictionary.Clear()

        ' Seeds every item as NO_COMPRESS. CompressedAsync waits until no result has this status
        ' before ending a worker, so each item must appear here from the start.
        For Each item In _items.Values
            _processInfo.ResultDictionary.TryAdd(item, CompressResultDictionary.CompressStatus.NO_COMPRESS)
        Next
        ' The token and the progress callback go into the shared state, because the finish
        ' handlers call SetInfo from background tasks.
        _processInfo.CancellationToken = ct
        _processInfo.SetInfo = procInfo

        '外部プロセス群起動
        If _config.IsHighPerformance Then
            ' Starts as many workers as the smallest of the physical core count, 4 and half the
            ' items rounded up. With 8 cores and 5 items that is min(8, 4, 3) = 3 workers. With no
            ' items none are started.
            For i = 0 To Math.Min(Math.Min(ThreadUtil.CountCpuPhysicalCore(), 4), CInt(Math.Ceiling(_items.Count / 2))) - 1
                ' Each worker gets this host's process id as its only command-line argument.
                Dim processStartInfo = New ProcessStartInfo(Path.Combine(My.Application.Info.DirectoryPath, "EmbeddedVM.exe"), Diagnostics.Process.GetCurrentProcess().Id.ToString())

                _processInfo.Processes.Add(Diagnostics.Process.Start(processStartInfo))
            Next
        Else
            ' Outside high-performance mode there is one worker, or none when there are no items.
            Dim processStartInfo = New ProcessStartInfo(Path.Combine(My.Application.Info.DirectoryPath, "EmbeddedVM.exe"), Diagnostics.Process.GetCurrentProcess().Id.ToString())
            For i = 0 To Math.Min(_items.Count, 1) - 1
                _processInfo.Processes.Add(Diagnostics.Process.Start(processStartInfo))
            Next
        End If

        ' Waits until every worker's exit handler is hooked and its window is ready. Only then
        ' does any Ready handshake go out.
        Await Task.Run(AddressOf WatchProcessExit)

        'キャンセルトークンから通知される
        'IsCancellationRequestedがTrueの際に発火
        Dim ctsRegistration = ct.Register(AddressOf CancellationEventProcess)

        'ファイル圧縮要求待機＆完了監視条件
        Try
            ' Copies the user settings into the object sent with every Ready handshake. The
            ' temporary language is always en-US.
            Dim settingMainExecObject As New Model.Setting.SettingMainExec()
            settingMainExecObject.EnableMultithread = _config.EnableMultithread
            settingMainExecObject.EnableLowCpuMode = _config.EnableLowCpuMode
            settingMainExecObject.Language = _config.Language
            settingMainExecObject.StoragePeriodOfTheLog = _config.StoragePeriodOfTheLog
            settingMainExecObject.TemporaryLanguage = "en-US"
            settingMainExecObject.IsWindowStatusMin = _config.IsWindowStatusMin
            Dim settingMainExec = settingMainExecObject
            ' Counts down the items not yet given a handshake slot, so the slots across all
            ' workers add up to the item count.
            Dim totalCompressFileCount As Integer = _items.Count
            Dim processedFileCount As Integer = 0
            For Each process As Diagnostics.Process In _processInfo.Processes
                ' Each worker gets at most _maxThreads slots. With 5 items, _maxThreads 2 and 3
                ' workers, the slots are 2, 2 and 1.
                Dim execCount = Math.Min(totalCompressFileCount, _maxThreads)

                For wp = 1 To execCount
                    Dim returnCode = Await CopyDataStructUtil.ConnectProcess(process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Ready, settingMainExec)

                    ' Resends the Ready handshake every 10 ms until the worker replies RES_FALSE.
                    While returnCode <> CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
                        Await Task.Delay(10)

                        returnCode = Await CopyDataStructUtil.ConnectProcess(process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Ready, settingMainExec)
                    End While

                    ' PidList counts the handshake slots granted to each worker;
                    ' CompressedAsync.PostProcess reads and lowers this count later.
                    If Not _processInfo.PidList.ContainsKey(process.Id) Then
                        _processInfo.PidList.TryAdd(process.Id, 0)
                    End If
                    Dim pid_cnt As Integer

                    'While：インクリメントの競合
                    pid_cnt = _processInfo.PidList(process.Id)
                    ' Raises the slot count with a compare-and-swap loop, because other threads
                    ' also update PidList.
                    While Not _processInfo.PidList.TryUpdate(process.Id, pid_cnt + 1, pid_cnt)
                        pid_cnt += 1
                    End While

                    ' Once the remaining count reaches 0, later workers get no handshake at all.
                    totalCompressFileCount -= 1
                    processedFileCount += 1
                Next
            Next

            ' When no handshake was sent, no worker will ever report an end. The flag is set here
            ' so the wait below does not spin forever.
            If processedFileCount = 0 Then
                _compressedAll = True
            End If

            ' Polls on a pool thread until a ProcessEndOk, an exit handler or the zero-handshake
            ' case above sets the flag.
            Await Task.Run(AddressOf WaitForCompressionFinished)

            '例外スロー
            If _processInfo.FatalException IsNot Nothing Then
                ' A fatal error stored by ExceptionOccurrenceAsync takes priority over
                ' cancellation.
                Throw _processInfo.FatalException
            End If
            ' Logs the cancellation before the next line throws OperationCanceledException to the
            ' caller.
            If ct.IsCancellationRequested Then
                LogUtil.AddLogSync(New Model.LogModel.LogEntryModel(Model.LogModel.LogEntryModel.LogId.I_CANCEL_EXECUTION_00020, True))
            End If
            ct.ThrowIfCancellationRequested()
        Finally
            'CancellationTokenRegistrationはRegisterを呼んだ時点から有効となり、
            'Disposeすると即時に無効となる
            ctsRegistration.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Handles messages from the workers. Only WM_COPYDATA is processed, and any other message gets
    ''' RES_TRUE. The returned pointer becomes the sender's reply, so each branch chooses RES_TRUE
    ''' or RES_FALSE as the answer the worker reads.
    ''' </summary>
    Private Function WindowProc(hwnd As IntPtr, msg As Integer, wp As IntPtr, lp As IntPtr, ByRef handled As Boolean) As IntPtr
        Dim returnCode As CopyDataStructUtil.RESPONSE_CODE = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
        Dim progressInfo As ReadObjectResult(Of CommunicationDataModel)
        Dim process As Diagnostics.Process
        ' Reads the payload and finds the sending worker through the PID it carries.
        If msg = CopyDataStructUtil.WM_COPYDATA Then
            progressInfo = CopyDataStructUtil.ReadObject(Of CommunicationDataModel)(lp, True)
            process = Diagnostics.Process.GetProcessById(progressInfo.Data.PID)

            Dim e = progressInfo.WmAppMsg
            ' A worker echoing Ready gets RES_FALSE, the same code Execute waits for when it
            ' handshakes.
            If e = CopyDataStructUtil.DW_DATA_KIND.Ready Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.Started Then
                ' On Started, the next item is ordered on a pool thread, so WindowProc returns its
                ' reply without waiting. The shared queue is tried first, and the exclusive queue
                ' only when the shared one is empty.
                Task.Run(Async Function()
                             Await Task.Delay(5)
                             Dim item As ItemModel.AbstractCompressItemModel = Nothing
                             ' Each dequeue loop retries only while its queue still holds items.
                             ' When the queue is empty, item stays Nothing and nothing is ordered.
                             If _processInfo.CompressQueue.Count < 1 Then
                                 While Not _processInfo.ExclusiveQueue.TryDequeue(item)
                                     If _processInfo.ExclusiveQueue.Count = 0 Then
                                         Exit While
                                     End If
                                     Await Task.Delay(5)
                                 End While
                             Else
                                 While Not _processInfo.CompressQueue.TryDequeue(item)
                                     If _processInfo.CompressQueue.Count = 0 Then
                                         Exit While
                                     End If
                                     Await Task.Delay(5)
                                 End While
                             End If
                             ' The item is recorded as in flight before the order is sent, so an
                             ' exit of the worker during the order still marks it as an error.
                             If item IsNot Nothing Then
                                 _processInfo.Compressing.Add(item)
                                 Dim row As CommunicationDataModel = item.Row
                                 Dim kind = CopyDataStructUtil.DW_DATA_KIND.OrderCompress
                                 ' File items use OrderFileCompress and all others use
                                 ' OrderCompress; CompressedAsync makes the same choice.
                                 If TypeOf item Is ItemModel.CompressItemFileModel Then
                                     kind = CopyDataStructUtil.DW_DATA_KIND.OrderFileCompress
                                 End If
                                 Await CopyDataStructUtil.ConnectProcess(process.MainWindowHandle, kind, row)
                             End If
                         End Function)
                ' Started is answered with RES_TRUE at once; the order itself follows later from
                ' the task above.
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.OrderCompress Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.OrderDecommpress Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.OrderOk Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.OrderNg Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.ProgressAddFiles Then
                ' Passes the progress batch to ProgressAddFilesAsync, then acknowledges with
                ' ProgressOk unless the worker has exited by then.
                CopyDataStructUtil.CreateTaskAsync(progressInfo.WmAppMsg, lp, New ProgressAddFilesAsync(_processInfo, _items))
                Dim compressTask = Task.Run(Async Function()
                                                Await Task.Delay(5)
                                                If Not process.HasExited Then
                                                    Await CopyDataStructUtil.ConnectProcess(process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProgressOk)
                                                End If
                                            End Function)
                ' Tracks the acknowledgement task in CompressFinishing, the bag that
                ' CompressedAsync.PostProcess empties.
                _processInfo.CompressFinishing.Add(compressTask)
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.ProgressExtractFile Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.ProgressOk Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.Cancel Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.Cancelled Then
                ' Cancelled is finished by CancelledAsync, which removes the item from the
                ' in-flight set and tells every live worker to end.
                CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.Cancelled, lp, New CancelledAsync(_processInfo, _processInfo.ResultDictionary, _items, process))
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.Compressed Then
                ' Compressed is finished by CompressedAsync, which records the result and either
                ' gives this worker its next item or ends it.
                Dim compressTask = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.Compressed, lp, New CompressedAsync(_processInfo, _processInfo.ResultDictionary, _items, process))
                _processInfo.CompressFinishing.Add(compressTask)
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.Decompressed Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.CompleteOk Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.ProcessEnd Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.ProcessEndOk Then
                ' ProcessEndOk keeps the default RES_TRUE reply. The work runs on a pool thread
                ' after 5 ms, and only the report that leaves no live worker sets _compressedAll.
                Task.Run(Async Function()
                             Await Task.Delay(5)
                             ' This write happens outside the SyncLock that guards the scan below.
                             _processInfo.ProcessAlive(progressInfo.Data.PID) = False
                             SyncLock _processInfo.ProcessAlive
                                 For Each alive In _processInfo.ProcessAlive.Values
                                     If alive Then
                                         Return
                                     End If
                                 Next
                             End SyncLock
                             ' With 3 workers, only the third ProcessEndOk finds no True entry and
                             ' releases the wait in Execute.
                             _compressedAll = True
                         End Function)
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrence Then
                ' ExceptionOccurrence is finished by ExceptionOccurrenceAsync, which gets the raw
                ' message data so it can echo it back on non-fatal errors.
                Dim compressTask = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrence, lp, New ExceptionOccurrenceAsync(_processInfo, _processInfo.ResultDictionary, _items, process, progressInfo.Data))
                _processInfo.CompressFinishing.Add(compressTask)
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_TRUE
            ElseIf e = CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk Then
                returnCode = CopyDataStructUtil.RESPONSE_CODE.RES_FALSE
            End If
        End If
        ' Unlisted kinds, and ProcessEndOk, go back with the RES_TRUE set at the top.
        Return CopyDataStructUtil.ConvertResponseCodeToIntPtr(returnCode)
    End Function

    Private Function HasCompress(status As Integer) As Boolean
        Return status >= 100 AndAlso status <= 122
    End Function

    ''' <summary>
    ''' This releases the started process objects. The workers themselves are not ended here.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Disposing a second time does nothing; the Process objects are released only on the first
        ' explicit Dispose.
        If Not _disposedValue AndAlso disposing Then
            ' Iterates over a copy, because an Exited handler can remove workers from the list at
            ' the same time.
            For Each process As Diagnostics.Process In _processInfo.Processes.ToArray()
                process.Dispose()
            Next
        End If
        _disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(disposing:=True)
    End Sub

    ''' <summary>
    ''' Runs once per Execute, before any handshake. A worker gets its exit handler and its
    ''' ProcessAlive and ProcessEndSent entries the first time the scan passes it.
    ''' </summary>
    Private Sub WatchProcessExit()
        Dim retry As Boolean
        ' The whole scan restarts whenever a worker has a main window that is not yet input-idle,
        ' so workers earlier in the list are checked again on the next pass.
        Do
            retry = False
            For Each process As Diagnostics.Process In _processInfo.Processes
                process.Refresh()
                ' Refresh reloads MainWindowHandle. A worker whose handle is still zero is not
                ' waited for and gets its handler anyway.
                If Not IntPtr.Zero.Equals(process.MainWindowHandle) AndAlso Not ProcessUtil.WaitForInputIdle(process, 5UI) Then
                    Thread.Sleep(5)
                    retry = True
                    Exit For
                End If
                ' The ContainsKey guard means a repeated scan never adds a second handler or
                ' duplicate dictionary keys for the same worker.
                If Not _processInfo.ProcessAlive.ContainsKey(process.Id) Then
                    _processInfo.ProcessAlive.Add(process.Id, True)
                    _processInfo.ProcessEndSent.Add(process.Id, False)
                    ' Exited is raised only after EnableRaisingEvents is set to True.
                    process.EnableRaisingEvents = True
                    AddHandler process.Exited, Async Sub(sender As Object, e As EventArgs)
                                                   ' Exits after all work is done are normal shutdowns
                                                   ' and change nothing.
                                                   If _compressedAll Then
                                                       Return
                                                   End If
                                                   Dim errorAdded = False
                                                   ' Every item still in flight counts as forcibly
                                                   ' ended and is marked ERR, but only one generic
                                                   ' error is added per exited worker.
                                                   For Each item In _processInfo.Compressing
                                                       LogUtil.AddLog(New Model.LogModel.LogEntryModel(Model.LogModel.LogEntryModel.LogId.E_FORCED_TERMINATION_10025, {item.Row.TargetPath}, True))
                                                       _processInfo.ResultDictionary.ChallengingUpdate(item, CompressResultDictionary.CompressStatus.ERR)
                                                       If Not errorAdded Then
                                                           _processInfo.Errors.Add(New Model.ExceptionModel.GenericNonFatalException(XmlMessageUtil.GetMessageAsAid("ABNORMAL_PROCESS_FINISH")))
                                                           errorAdded = True
                                                       End If
                                                   Next
                                                   Dim exitedProcess = DirectCast(sender, Diagnostics.Process)
                                                   _processInfo.ProcessAlive(exitedProcess.Id) = False
                                                   ' The exited worker leaves the list. If others
                                                   ' remain, all of them are told to end, so one crash
                                                   ' stops the whole run.
                                                   _processInfo.Processes.Remove(exitedProcess)
                                                   If _processInfo.Processes.Count > 0 Then
                                                       ' Walks backwards with a bounds check, because other
                                                       ' handlers may shrink the list during each await.
                                                       For i = _processInfo.Processes.Count - 1 To 0 Step -1
                                                           If i >= _processInfo.Processes.Count Then
                                                               Continue For
                                                           End If
                                                           Dim remainProcess = _processInfo.Processes(i)
                                                           If Not remainProcess.HasExited Then
                                                               Try
                                                                   Await CopyDataStructUtil.ConnectProcess(remainProcess.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                                                               Catch ex As InvalidOperationException
                                                               End Try
                                                           End If
                                                       Next
                                                   Else
                                                       ' When the last worker is gone, the flag is set
                                                       ' here, since no ProcessEndOk will arrive to release
                                                       ' the wait.
                                                       _compressedAll = True
                                                   End If
                                               End Sub
                End If
            Next
        Loop While retry
    End Sub

    ''' <summary>
    ''' Called by the token registration when cancellation is requested. It sends Cancel to each
    ''' live worker; each worker later reports Cancelled, which is handled by CancelledAsync.
    ''' </summary>
    Private Async Sub CancellationEventProcess()
        For i = _processInfo.Processes.Count - 1 To 0 Step -1
            ' Skips indexes that no longer exist, because the list can shrink while a send is
            ' awaited.
            If i >= _processInfo.Processes.Count Then
                Continue For
            End If
            Dim process = _processInfo.Processes(i)
            If Not process.HasExited Then
                Try
                    Await CopyDataStructUtil.ConnectProcess(process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.Cancel)
                Catch ex As InvalidOperationException
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Polls every 5 ms, because the flag is set from several threads with no signal to wait on.
    ''' </summary>
    Private Async Function WaitForCompressionFinished() As Task
        While Not _compressedAll
            Await Task.Delay(5)
        End While
    End Function

    ''' <summary>
    ''' Finishes a Compressed message. It adds to the progress, sends CompleteOk, then gives the
    ''' worker its next item or ends it once no item is left.
    ''' </summary>
    Private NotInheritable Class CompressedAsync
        Inherits FinishProcessAsync

        Public Sub New(processInfo As ProcessInfo, result As CompressResultDictionary, items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel), process As Diagnostics.Process)
            MyBase.New(processInfo, result, items, process)
        End Sub

        ''' <summary>
        ''' Adds the finished item's size to the running total under a lock on the shared state,
        ''' then reports the percentage through SetInfo.
        ''' </summary>
        Protected Overrides Async Function PreProcess(finish As CompressFinish) As Task
            Await Task.Run(Sub()
                               SyncLock _processInfo
                                   If _items(finish.Guid) IsNot Nothing Then
                                       _processInfo.CompressedFileSize += _items(finish.Guid).GetFileSize()
                                   End If
                               End SyncLock
                               If _processInfo.CompressedFileSize > 0L Then
                                   ' The percentage is rounded up. With a total of 3 bytes and 1
                                   ' compressed, 33.3 becomes 34; with 500 of 2000, it is 25.
                                   Dim percent = CInt(Math.Ceiling(_processInfo.CompressedFileSize / _processInfo.TotalFileSize * 100))
                                   _processInfo.SetInfo.Invoke(percent, Nothing, True)
                               End If
                           End Sub)
        End Function

        Protected Overrides Async Function PostProcess(finish As CompressFinish) As Task
            Await Task.Delay(5)
            ' Removes the item from the in-flight set before anything else, so a later exit of
            ' this worker no longer marks it as an error.
            RemoveCompressing(_items(finish.Guid))
            ' CompleteOk goes only to a worker that is still marked alive.
            If _processInfo.ProcessAlive(finish.PID) Then
                Await CopyDataStructUtil.ConnectProcess(_process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.CompleteOk)
            End If

            Dim isExclusive = False
            Dim item As ItemModel.AbstractCompressItemModel = Nothing
            ' Tries the shared queue first. A failed dequeue on a queue that is not empty is
            ' retried at once.
            While Not isExclusive AndAlso Not _processInfo.CompressQueue.TryDequeue(item)
                If _processInfo.CompressQueue.Count <> 0 Then
                    Continue While
                End If
                ' With the shared queue empty, the worker's slot count is lowered by one on each
                ' pass until it reaches 2. With a count of 4, two passes take it to 3 and then 2,
                ' and the next pass uses the exclusive queue.
                If _processInfo.PidList(finish.PID) > 2 Then
                    Dim pidCount = _processInfo.PidList(finish.PID)
                    While Not _processInfo.PidList.TryUpdate(finish.PID, pidCount - 1, pidCount)
                        pidCount -= 1
                    End While
                Else
                    ' Once this is set, the outer loop ends after this branch, whether or not an
                    ' exclusive item was found.
                    isExclusive = True
                    While Not _processInfo.ExclusiveQueue.TryDequeue(item)
                        If _processInfo.ExclusiveQueue.Count = 0 Then
                            'すべての圧縮が完了するまで待機し、プロセスを終了する
                            Dim waiting = True
                            ' With both queues empty, waits until every item has left NO_COMPRESS,
                            ' so no worker ends while another item could still be waiting.
                            While waiting
                                Await Task.Delay(5)
                                If Not _processInfo.ResultDictionary.Values.Contains(CompressResultDictionary.CompressStatus.NO_COMPRESS) Then
                                    waiting = False
                                End If
                            End While
                            ' ProcessEndSent makes sure each worker gets ProcessEnd only once,
                            ' even when several of its slots get here. The worker answers with
                            ' ProcessEndOk.
                            If Not _processInfo.ProcessEndSent(finish.PID) Then
                                Try
                                    Await CopyDataStructUtil.ConnectProcess(_process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                                Catch ex As InvalidOperationException
                                End Try
                                _processInfo.ProcessEndSent(finish.PID) = True
                            End If
                            ' Gives up this slot and returns without ordering another item.
                            Dim endCount = _processInfo.PidList(finish.PID)
                            While Not _processInfo.PidList.TryUpdate(finish.PID, endCount - 1, endCount)
                                endCount -= 1
                            End While
                            Return
                        End If
                        Await Task.Delay(5)
                    End While
                End If
            End While

            ' A dequeued item goes to a worker only while it is still alive. Otherwise the item is
            ' not ordered.
            If item IsNot Nothing AndAlso _processInfo.ProcessAlive(finish.PID) Then
                _processInfo.Compressing.Add(item)
                Dim row As CommunicationDataModel = item.Row
                Dim kind = CopyDataStructUtil.DW_DATA_KIND.OrderCompress
                If TypeOf item Is ItemModel.CompressItemFileModel Then
                    kind = CopyDataStructUtil.DW_DATA_KIND.OrderFileCompress
                End If
                Await CopyDataStructUtil.ConnectProcess(_process.MainWindowHandle, kind, row)
            End If

            ' Empties the CompressFinishing bag by taking items out without awaiting them.
            While _processInfo.CompressFinishing.Count > 0
                Dim finishedTask = _processInfo.CompressFinishing.ElementAtOrDefault(0)
                _processInfo.CompressFinishing.TryTake(finishedTask)
            End While
        End Function
    End Class

    ''' <summary>
    ''' Finishes an ExceptionOccurrence message. A non-fatal error is recorded and the worker
    ''' carries on. Any other error ends the whole run.
    ''' </summary>
    Private NotInheritable Class ExceptionOccurrenceAsync
        Inherits FinishProcessAsync

        Private _data As CommunicationDataModel

        Public Sub New(processInfo As ProcessInfo, result As CompressResultDictionary, items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel), process As Diagnostics.Process, data As CommunicationDataModel)
            MyBase.New(processInfo, result, items, process)
            _data = data
        End Sub

        Protected Overrides Async Function PostProcess(finish As CompressFinish) As Task
            Await Task.Delay(5)
            RemoveCompressing(_items(finish.Guid))
            ' Non-fatal errors are added to the shared list, and the original message data is
            ' echoed back in the acknowledgement.
            If TypeOf finish.Exception Is Model.ExceptionModel.NonFatalErrorException Then
                _processInfo.Errors.Add(DirectCast(finish.Exception, Model.ExceptionModel.NonFatalErrorException))
                Await CopyDataStructUtil.ConnectProcess(_process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk, _data)
            Else
                ' Any other exception must be a FatalException or the cast throws. It is stored so
                ' Execute rethrows it after the wait ends.
                _processInfo.FatalException = DirectCast(finish.Exception, Model.ExceptionModel.FatalException)
                ' Tells every live worker to end. The ProcessEndOk replies then set
                ' _compressedAll, which releases the wait in Execute.
                For i = _processInfo.Processes.Count - 1 To 0 Step -1
                    Dim target = _processInfo.Processes(i)
                    If Not target.HasExited Then
                        Try
                            Await CopyDataStructUtil.ConnectProcess(target.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                Next
                ' The reporting worker is acknowledged last, with no data attached.
                Await CopyDataStructUtil.ConnectProcess(_process.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ExceptionOccurrenceOk)
            End If
        End Function
    End Class

    ''' <summary>
    ''' Holds the mutable state shared by the helper, the window procedure, the exit handlers and
    ''' the finish handlers, including the two work queues and the per-worker bookkeeping keyed by
    ''' process id.
    ''' </summary>
    Private NotInheritable Class ProcessInfo
        Public Property TotalFileSize As Long
        Public Property CompressedFileSize As Long
        Public Property CompressQueue As ConcurrentQueue(Of ItemModel.AbstractCompressItemModel)
        Public Property ExclusiveQueue As ConcurrentQueue(Of ItemModel.AbstractCompressItemModel)
        Public Property Processes As List(Of Diagnostics.Process)
        Public Property ProcessAlive As Dictionary(Of Integer, Boolean)
        Public Property ProcessEndSent As Dictionary(Of Integer, Boolean)
        Public Property Errors As List(Of Model.ExceptionModel.NonFatalErrorException)
        Public Property ResultDictionary As CompressResultDictionary
        Public Property PidList As ConcurrentDictionary(Of Integer, Integer)
        Public Property FatalException As Model.ExceptionModel.FatalException
        Public Property Cancelled As Boolean
        Public Property CompressFinishing As ConcurrentBag(Of Task)
        Public Property Compressing As ConcurrentBag(Of ItemModel.AbstractCompressItemModel)
        Public CancellationToken As CancellationToken
        Public Property SetInfo As Model.ProcessDelegate.SetProcessInfoDelegate

        ''' <summary>
        ''' Sums the size of every item and places each item in one of two queues. PidList,
        ''' Processes, CancellationToken and SetInfo are set by the helper, not here.
        ''' </summary>
        Public Sub New(items As ICollection(Of ItemModel.AbstractCompressItemModel), errorList As List(Of Model.ExceptionModel.NonFatalErrorException), result As CompressResultDictionary)
            CompressQueue = New ConcurrentQueue(Of ItemModel.AbstractCompressItemModel)()
            ExclusiveQueue = New ConcurrentQueue(Of ItemModel.AbstractCompressItemModel)()
            For Each item In items
                TotalFileSize += item.GetFileSize()
                ' Rows that are not FileInfoModel are cast to FolderInfoModel, so each row must be
                ' one of the two types.
                If TypeOf item.Row Is ItemModel.FileInfoModel Then
                    Dim fileInfo = DirectCast(item.Row, ItemModel.FileInfoModel)
                    Using fileModel = New ItemModel.CompressItemFileModel(fileInfo, False)
                        Dim callClasses As List(Of CompressCallClassModel) = CompressFileModelFactory.Create(fileModel, Nothing)
                        ' Builds a temporary model, asks the factory for its call classes and
                        ' reads the public static IsSingleCompression property of the last class.
                        ' True sends the item to ExclusiveQueue and False to CompressQueue.
                        If CBool(callClasses(callClasses.Count - 1).CompressClass.GetProperty("IsSingleCompression", BindingFlags.Static Or BindingFlags.Public).GetValue(Nothing)) Then
                            ExclusiveQueue.Enqueue(item)
                        Else
                            CompressQueue.Enqueue(item)
                        End If
                    End Using
                Else
                    Dim folderInfo = DirectCast(item.Row, ItemModel.FolderInfoModel)
                    Using folderModel = New ItemModel.CompressItemFolderModel(folderInfo, False)
                        Dim callClasses As List(Of CompressCallClassModel) = CompressModelFactory.Create(folderModel, Nothing)
                        If CBool(callClasses(callClasses.Count - 1).CompressClass.GetProperty("IsSingleCompression", BindingFlags.Static Or BindingFlags.Public).GetValue(Nothing)) Then
                            ExclusiveQueue.Enqueue(item)
                        Else
                            CompressQueue.Enqueue(item)
                        End If
                    End Using
                End If
            Next
            ' Filled per worker by WatchProcessExit.
            ProcessAlive = New Dictionary(Of Integer, Boolean)()
            ProcessEndSent = New Dictionary(Of Integer, Boolean)()
            Cancelled = False
            Errors = errorList
            ResultDictionary = result
            CompressFinishing = New ConcurrentBag(Of Task)()
            Compressing = New ConcurrentBag(Of ItemModel.AbstractCompressItemModel)()
            CompressedFileSize = 0L
        End Sub
    End Class

    ''' <summary>
    ''' Finishes a Cancelled message. It takes the item out of the in-flight set and tells every
    ''' live worker to end.
    ''' </summary>
    Private NotInheritable Class CancelledAsync
        Inherits FinishProcessAsync

        Public Sub New(processInfo As ProcessInfo, result As CompressResultDictionary, items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel), process As Diagnostics.Process)
            MyBase.New(processInfo, result, items, process)
        End Sub

        Protected Overrides Async Function PostProcess(finish As CompressFinish) As Task
            RemoveCompressing(_items(finish.Guid))
            ' Goes backwards through the list, and a worker that goes away during a send is
            ' skipped through the swallowed InvalidOperationException.
            For i = _processInfo.Processes.Count - 1 To 0 Step -1
                Dim target = _processInfo.Processes(i)
                If Not target.HasExited Then
                    Try
                        Await CopyDataStructUtil.ConnectProcess(target.MainWindowHandle, CopyDataStructUtil.DW_DATA_KIND.ProcessEnd)
                    Catch ex As InvalidOperationException
                    End Try
                End If
            Next
        End Function
    End Class

    ''' <summary>
    ''' Base for the finish handlers. Work runs PreProcess, a logging and result update task, and
    ''' then the subclass's PostProcess in that order.
    ''' </summary>
    Private MustInherit Class FinishProcessAsync
        Implements IProcessAsync

        Protected _processInfo As ProcessInfo
        Protected _items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel)
        Protected _process As Diagnostics.Process
        Protected _result As CompressResultDictionary

        ''' <summary>
        ''' Decides what each finish kind does after the result is recorded.
        ''' </summary>
        Protected MustOverride Function PostProcess(finish As CompressFinish) As Task

        ''' <summary>
        ''' Takes target out of Compressing and puts the other items back. TryTake alone takes any
        ''' item.
        ''' </summary>
        Protected Sub RemoveCompressing(target As ItemModel.AbstractCompressItemModel)
            ' ConcurrentBag has no way to remove a given item, so items are taken until the target
            ' comes out and the others are put back. If the target is absent, every item taken is
            ' restored.
            Dim compressing = _processInfo.Compressing
            SyncLock compressing
                Dim kept As New List(Of ItemModel.AbstractCompressItemModel)()
                Dim taken As ItemModel.AbstractCompressItemModel = Nothing
                While compressing.TryTake(taken)
                    If taken Is target Then
                        Exit While
                    End If
                    kept.Add(taken)
                End While
                For Each keptItem In kept
                    compressing.Add(keptItem)
                Next
            End SyncLock
        End Sub

        ''' <summary>
        ''' All handlers share the helper's ProcessInfo and item dictionary. The Process is the
        ''' worker that sent the message.
        ''' </summary>
        Public Sub New(processInfo As ProcessInfo, result As CompressResultDictionary, items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel), process As Diagnostics.Process)
            _processInfo = processInfo
            _result = result
            _items = items
            _process = process
        End Sub

        ''' <summary>
        ''' The default does nothing; only CompressedAsync overrides it to report progress.
        ''' </summary>
        Protected Overridable Function PreProcess(finish As CompressFinish) As Task
            Return Task.Run(Sub()
                            End Sub)
        End Function

        ''' <summary>
        ''' The data must be a CompressFinish, or the cast throws.
        ''' </summary>
        Public Async Function Work(data As Object, ct As CancellationToken, callback As ProcessCallback) As Task Implements IProcessAsync.Work
            Dim finish = DirectCast(data, CompressFinish)
            Await PreProcess(finish)
            ' Writes the worker's logs, copies sizes and efficiency for file rows, and stores the
            ' reported status. The status value is cast straight into CompressStatus.
            Dim updateTask = Task.Run(Sub()
                                          For Each log In finish.Logs
                                              LogUtil.AddLog(log)
                                          Next
                                          Dim item = _items(finish.Guid)
                                          If item IsNot Nothing Then
                                              ' Sizes are copied only when both the reported info
                                              ' and the item's row are FileInfoModel.
                                              If TypeOf finish.CompressInfo Is ItemModel.FileInfoModel Then
                                                  Dim compressInfo = DirectCast(finish.CompressInfo, ItemModel.FileInfoModel)
                                                  If TypeOf item.Row Is ItemModel.FileInfoModel Then
                                                      Dim row = DirectCast(item.Row, ItemModel.FileInfoModel)
                                                      row.SourceSize = compressInfo.SourceSize
                                                      row.CompressSize = compressInfo.CompressSize
                                                      row.CompressEfficiency = compressInfo.CompressEfficiency
                                                  End If
                                              End If
                                              _result.ChallengingUpdate(item, CType(finish.Result, CompressResultDictionary.CompressStatus))
                                          End If
                                      End Sub)
            ' Tracks the update in CompressFinishing and awaits it, so PostProcess always sees the
            ' new status.
            _processInfo.CompressFinishing.Add(updateTask)
            Await updateTask
            Await PostProcess(finish)
        End Function
    End Class

    ''' <summary>
    ''' Handles a ProgressAddFiles batch. It shows the first non-temporary file name through SetInfo
    ''' and records the logs and non-fatal errors in the batch.
    ''' </summary>
    Private NotInheritable Class ProgressAddFilesAsync
        Implements IProcessAsync

        Private _processInfo As ProcessInfo
        Private _queue As ConcurrentQueue(Of ItemModel.AbstractCompressItemModel)

        Public Sub New(processInfo As ProcessInfo, items As ConcurrentDictionary(Of Guid, ItemModel.AbstractCompressItemModel))
            _processInfo = processInfo
            _queue = New ConcurrentQueue(Of ItemModel.AbstractCompressItemModel)(items.Values)
        End Sub

        Public Async Function Work(data As Object, ct As CancellationToken, callback As ProcessCallback) As Task Implements IProcessAsync.Work
            Dim progressList = DirectCast(data, CommunicationList(Of CompressProgress))
            ' Only the first non-temporary entry is reported, so with entries A (temporary), B and
            ' C, only B's file name is shown.
            For Each progress In progressList
                If Not progress.IsTemporary Then
                    _processInfo.SetInfo.Invoke(Nothing, Path.GetFileName(progress.CompressFilePath), True)
                    Exit For
                End If
            Next
            ' Logs from every entry are written, and the logging task is tracked in
            ' CompressFinishing before it is awaited.
            Dim logTask = Task.Run(Sub()
                                       For Each progress In progressList
                                           For Each log In progress.Logs
                                               LogUtil.AddLog(log)
                                           Next
                                           ' Only NonFatalErrorException errors are collected;
                                           ' other exception types in the batch are not added to
                                           ' the error list.
                                           If progress.Exception IsNot Nothing AndAlso TypeOf progress.Exception Is Model.ExceptionModel.NonFatalErrorException Then
                                               _processInfo.Errors.Add(DirectCast(progress.Exception, Model.ExceptionModel.NonFatalErrorException))
                                           End If
                                       Next
                                   End Sub)
            _processInfo.CompressFinishing.Add(logTask)
            Await logTask
        End Function
    End Class
End Class
End Namespace
