' Runs as a worker window that a main process starts with its own process ID on the command line,
' and carries out compress and extract jobs that the main process requests over WM_COPYDATA. On
' initialization the window finds the main process's window handle and sets up a shared
' cancellation source and a bag of tasks. On load it hooks its own window procedure. DaemonWndProc
' decodes each message kind and starts the matching Archiver process object with a callback whose
' handlers send cancel, error, finish and progress notices back to that handle. Each started task
' is added to allTasks, which CheckTask polls so an exit request waits for all work before the
' exit notice is sent and the window closes.
Imports System.Collections.Concurrent
Imports System.Windows
Imports System.Windows.Interop
Imports RalroRixUtil
Imports RalroRixUtil.Util
Imports Microsoft.WindowsAPICodePack.Taskbar

Namespace App.Launcher
    ''' <summary>
    ''' The window's native handle is what receives the main process's WM_COPYDATA requests, and the
    ''' hook is attached only in Window_Loaded, so requests sent before the window has loaded are
    ''' not seen by DaemonWndProc.
    ''' </summary>
    Public NotInheritable Class ArchiveHostWindow
        Inherits Window

        ''' <summary>
        ''' Main window handle of the launching process, read once at initialization. Every start,
        ''' change, progress, finish, error, cancel and exit notice is sent to this handle, and a
        ''' zero value makes Window_Loaded throw.
        ''' </summary>
        Private compressProcessHwnd As IntPtr
        ''' <summary>
        ''' Process found from the PID in the first command-line argument; this class only reads its
        ''' window handle.
        ''' </summary>
        Private mainProcess As Process
        ''' <summary>
        ''' Token from cancelTokenSource, passed to every job started by CreateTaskAsync, so one
        ''' cancel request reaches all running jobs at once.
        ''' </summary>
        Private cancelToken As System.Threading.CancellationToken
        ''' <summary>
        ''' Created once in Window_Initialized and not replaced anywhere in this class, so after
        ''' DW_EXTRACT_CANCEL_REQUEST cancels it, any job started later receives a token that is
        ''' already canceled.
        ''' </summary>
        Private cancelTokenSource As System.Threading.CancellationTokenSource
        ''' <summary>
        ''' Collects job tasks, start-notice tasks and every notice sent from a callback. It is also
        ''' handed to each process object and to MainBusinessLogic.CheckAllTaskStatus. CheckTask
        ''' polls it until it is empty, so a task that is never added is not waited for on exit.
        ''' </summary>
        Private allTasks As ConcurrentBag(Of Task)

        Public Sub New()

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。

        End Sub

        ''' <summary>
        ''' Runs before Loaded. With a PID argument it prepares all the state the message hook
        ''' relies on, then sets up settings and language resources. Without the argument the
        ''' process ends immediately.
        ''' </summary>
        Private Sub Window_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized

            ' GetCommandLineArgs puts the executable path at index 0, so the PID is at index 1. A
            ' non-numeric value makes CInt throw, and an unknown PID makes GetProcessById throw.
            If Environment.GetCommandLineArgs.Length > 1 Then

                Me.mainProcess = Process.GetProcessById(CInt(Environment.GetCommandLineArgs()(1)))
                ' MainWindowHandle is IntPtr.Zero when the main process has no main window at this
                ' moment; Window_Loaded rejects that value.
                Me.compressProcessHwnd = mainProcess.MainWindowHandle
                Me.cancelTokenSource = New System.Threading.CancellationTokenSource()
                Me.cancelToken = cancelTokenSource.Token
                Me.allTasks = New ConcurrentBag(Of Task)

                'ログは出さない、さらに初期化するよりここまで通信する必要がある
                Util.SettingUtil.Initialize(SettingsAccessor.Settings)

                Util.MultiLanguageUtil.Initialize()
            Else

                ' Exit code -1 marks a start without the PID argument.
                Environment.Exit(-1)
            End If

        End Sub

        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

            ' With no target handle no notice could ever be sent back, so loading stops with an
            ' exception.
            If Me.compressProcessHwnd.Equals(IntPtr.Zero) Then
                Throw New Exception()
            End If

            Dim hsrc As HwndSource
            ' The native handle exists by the time Loaded fires, which is why the hook is attached
            ' here and not in the constructor.
            hsrc = HwndSource.FromHwnd((New WindowInteropHelper(Me)).Handle)
            hsrc.AddHook(AddressOf Me.DaemonWndProc)

            ' Gives this window the taskbar application ID from AppId.GetAppId(), so the taskbar
            ' groups it under that ID.
            TaskbarManager.Instance.SetApplicationIdForSpecificWindow(Me, AppId.GetAppId())

        End Sub

        ''' <summary>
        ''' For any other message it returns IntPtr.Zero and leaves handled False, so WPF processes
        ''' the message as usual. For WM_COPYDATA, long work is started as tasks and the reply code
        ''' is set before they finish, so the sender is not blocked for the length of a job.
        ''' </summary>
        Private Function DaemonWndProc(hwnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr, ByRef handled As Boolean) As IntPtr

            ' Every request from the main process arrives as WM_COPYDATA, and the response code
            ' returned below becomes that SendMessage call's result.
            If msg = Util.CopyDataStructUtil.WM_COPYDATA Then
                ' Marks the message as consumed so WPF does not process it as well.
                handled = True

                ' The data behind a WM_COPYDATA lParam is valid only while the message is being
                ' handled, which is why the interception task below uses the decoded rwParam.Data
                ' and not lParam.
                Dim rwParam As Model.ReadObjectResult(Of Object) = Util.CopyDataStructUtil.ReadObject(Of Object)(lParam, True)
                ' Default reply. Most cases overwrite it, and a kind missing from the Select keeps
                ' ACCEPTABLE.
                Dim responseCode As Util.CopyDataStructUtil.RESPONSE_CODE = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE

                ' The three *_CALLBACK_NOTICE kinds start jobs. Kinds this window itself sends,
                ' such as the progress, finish, cancel, error, start and exit notices, do nothing
                ' when received and answer NOT_ACCEPTABLE.
                Select Case rwParam.WmAppMsg
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS

                        ' Hands the payload at lParam to a SettingsProcess, whose Work copies the
                        ' settings into ExecuteFileConfig only the first time it runs in this
                        ' process.
                        Util.CopyDataStructUtil.CreateTask(Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS, lParam, New SettingsProcess())

                        ' プロセスを起動する
                        Dim processTask As Task = Task.Run(
                            Async Function()
                                ' Reads the low CPU flag that SettingsProcess.Work copies into
                                ' ExecuteFileConfig. The priority applies to the whole worker
                                ' process, including jobs started later, and nothing in this class
                                ' raises it again.
                                If Model.Setting.ExecuteFileConfig.GetInstance().EnableLowCpuMode Then
                                    Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.BelowNormal
                                End If
                                ' Gives this handler time to return its reply before the change
                                ' notice goes back to the main process.
                                Await Task.Delay(5)
                                Await Util.CopyDataStructUtil.ConnectProcess(compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_CHANGE_NOTICE)
                            End Function
                        )

                        allTasks.Add(processTask)

                        ' This kind replies NOT_ACCEPTABLE. The main process is told about the
                        ' settings separately, through the change notice sent from the task above.
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_CHANGE_NOTICE

                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_CALLBACK_NOTICE

                        ' プロセスのコールバックを設定
                        Dim processCallback As Archiver.Process.ProcessCallback = New Archiver.Process.ProcessCallback()

                        'キャンセル処理が通ったら通知する
                        processCallback.CancelCB = Async Sub(newState As Model.CommunicationDataModel)
                                                       ' Each handler follows the same steps. It sends its
                                                       ' notice kind with the state object to the main
                                                       ' process, adds the send to allTasks so an exit
                                                       ' request waits for it, awaits the send, and then
                                                       ' lets CheckAllTaskStatus inspect the bag. The
                                                       ' handlers are Async Sub, so an exception from the
                                                       ' send cannot be observed by the code that invoked
                                                       ' the callback.
                                                       Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_CANCEL_NOTICE, newState)
                                                       allTasks.Add(compressTask)
                                                       Await compressTask
                                                       MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                   End Sub

                        'エラーが起きたときは通知する
                        processCallback.ErrCB = Async Sub(errState As Model.CommunicationDataModel)
                                                    ' Error notices use DW_DATA_PROCESS_ERR_NOTICE, the
                                                    ' same kind for compress and extract jobs.
                                                    Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_ERR_NOTICE, errState)
                                                    allTasks.Add(compressTask)
                                                    Await compressTask
                                                    MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                End Sub

                        '終わったときに通知する
                        processCallback.FinishCB = Async Sub(finState As Model.CommunicationDataModel)
                                                       ' Compress jobs report completion with
                                                       ' DW_DATA_COMPRESS_PROCESS_FINISH_NOTICE.
                                                       Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_FINISH_NOTICE, finState)
                                                       allTasks.Add(compressTask)
                                                       Await compressTask
                                                       MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                   End Sub

                        ' 進捗率が変わったときに通知する
                        processCallback.ProgressCB = Async Sub(prgState As Model.CommunicationDataModel)
                                                         ' Each progress change causes a separate send, and
                                                         ' each send is added to allTasks.
                                                         Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_PROGRESS_NOTICE, prgState)
                                                         allTasks.Add(compressTask)
                                                         Await compressTask
                                                         MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                     End Sub

                        '非同期で圧縮コマンド
                        Dim processTask As Task = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_CALLBACK_NOTICE, lParam, New Archiver.Process.CompressProcess(allTasks), cancelToken, processCallback)
                        ' The job gets the same cancelToken as every other job, the callback built
                        ' above, and a CompressProcess that also holds allTasks.
                        allTasks.Add(processTask)

                        '待機用Task
                        Dim waitTask As Task = Task.Run(
                            Async Function()
                                Await Task.Delay(5)
                                ' The start notice is sent on its own task after a 5 ms delay.
                                ' Nothing orders it against the job's own callback notices.
                                Await Util.CopyDataStructUtil.ConnectProcess(compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_START_NOTICE)
                            End Function
                        )

                        allTasks.Add(waitTask)

                        ' ACCEPTABLE only tells the sender the job was started. Its outcome
                        ' arrives later as a finish, error or cancel notice.
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE
                    ' Same setup as the case above, with CompressFileProcess as the job object; it
                    ' sends the same notice kinds as the compress case.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESSFILE_PROCESS_CALLBACK_NOTICE

                        ' プロセスのコールバックを設定
                        Dim processCallback As Archiver.Process.ProcessCallback = New Archiver.Process.ProcessCallback()

                        'キャンセル処理が通ったら通知する
                        processCallback.CancelCB = Async Sub(newState As Model.CommunicationDataModel)
                                                       Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_CANCEL_NOTICE, newState)
                                                       allTasks.Add(compressTask)
                                                       Await compressTask
                                                       MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                   End Sub

                        'エラーが起きたときは通知する
                        processCallback.ErrCB = Async Sub(errState As Model.CommunicationDataModel)
                                                    Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_ERR_NOTICE, errState)
                                                    allTasks.Add(compressTask)
                                                    Await compressTask
                                                    MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                End Sub

                        '終わったときに通知する
                        processCallback.FinishCB = Async Sub(finState As Model.CommunicationDataModel)
                                                       Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_FINISH_NOTICE, finState)
                                                       allTasks.Add(compressTask)
                                                       Await compressTask
                                                       MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                   End Sub

                        ' 進捗率が変わったときに通知する
                        processCallback.ProgressCB = Async Sub(prgState As Model.CommunicationDataModel)
                                                         Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_PROGRESS_NOTICE, prgState)
                                                         allTasks.Add(compressTask)
                                                         Await compressTask
                                                         MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                     End Sub

                        '非同期で圧縮コマンド
                        Dim processTask As Task = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESSFILE_PROCESS_CALLBACK_NOTICE, lParam, New Archiver.Process.CompressFileProcess(allTasks), cancelToken, processCallback)
                        ' As above, the job task is added so a worker exit request waits for it.
                        allTasks.Add(processTask)

                        '待機用Task
                        Dim waitTask As Task = Task.Run(
                            Async Function()
                                Await Task.Delay(5)
                                Await Util.CopyDataStructUtil.ConnectProcess(compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_START_NOTICE)
                            End Function
                        )

                        allTasks.Add(waitTask)

                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE
                    ' Extract jobs reuse the cancel and error notice kinds but send the EXTRACT
                    ' kinds for finish and progress.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_PROCESS_CALLBACK_NOTICE

                        ' プロセスのコールバックを設定
                        Dim processCallback As Archiver.Process.ProcessCallback = New Archiver.Process.ProcessCallback()

                        'キャンセル処理が通ったら通知する
                        processCallback.CancelCB = Async Sub(newState As Model.CommunicationDataModel)
                                                       Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_CANCEL_NOTICE, newState)
                                                       allTasks.Add(compressTask)
                                                       Await compressTask
                                                       MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                   End Sub

                        'エラーが起きたときは通知する
                        processCallback.ErrCB = Async Sub(errState As Model.CommunicationDataModel)
                                                    Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_ERR_NOTICE, errState)
                                                    allTasks.Add(compressTask)
                                                    Await compressTask
                                                    MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                End Sub

                        '終わったときに通知する
                        processCallback.FinishCB = Async Sub(finState As Model.CommunicationDataModel)
                                                       ' Completion here is
                                                       ' DW_DATA_EXTRACT_PROCESS_FINISH_NOTICE, unlike the
                                                       ' two compress cases.
                                                       Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_PROCESS_FINISH_NOTICE, finState)
                                                       allTasks.Add(compressTask)
                                                       Await compressTask
                                                       MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                   End Sub

                        ' 進捗率が変わったときに通知する
                        processCallback.ProgressCB = Async Sub(prgState As Model.CommunicationDataModel)
                                                         ' Progress here is
                                                         ' DW_DATA_EXTRACT_PROCESS_PROGRESS_NOTICE.
                                                         Dim compressTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_PROCESS_PROGRESS_NOTICE, prgState)
                                                         allTasks.Add(compressTask)
                                                         Await compressTask
                                                         MainBusinessLogic.CheckAllTaskStatus(allTasks)
                                                     End Sub

                        '非同期で解凍コマンド
                        Dim processTask As Task = CopyDataStructUtil.CreateTaskAsync(CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_PROCESS_CALLBACK_NOTICE, lParam, New Archiver.Process.ExtractProcess(allTasks), cancelToken, processCallback)
                        ' The job uses an ExtractProcess, which also receives allTasks.
                        allTasks.Add(processTask)

                        '待機用Task
                        Dim waitTask As Task = Task.Run(
                            Async Function()
                                Await Task.Delay(5)
                                ' Extract jobs also announce their start with
                                ' DW_DATA_COMPRESS_START_NOTICE; this Select has no separate
                                ' extract start kind.
                                Await Util.CopyDataStructUtil.ConnectProcess(compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_START_NOTICE)
                            End Function
                        )

                        allTasks.Add(waitTask)

                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE
                    ' This and the following notice kinds are only answered; no state changes.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_START_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_COMPLETED_NOTIFICATION
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_PROGRESS_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_PROCESS_PROGRESS_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    ' Accepted with no action taken in this window.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_EXTRACT_REQUEST
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE
                    ' Cancels the shared token, which every job started through CreateTaskAsync
                    ' holds. The reply is sent right away; the jobs report the result through
                    ' their CancelCB notices.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_EXTRACT_CANCEL_REQUEST

                        'キャンセルの内容を送る
                        cancelTokenSource.Cancel()

                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_CANCEL_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_FINISH_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_PROCESS_FINISH_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    ' Accepted with no action taken in this window.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_CHANGE_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE
                    ' The reply is sent at once, and shutdown continues in the background once all
                    ' work has finished.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_WORKER_EXIT_REQUEST

                        '全てのTaskが終わったら自身を終了する
                        Task.Run(
                            Async Function()
                                ' CheckTask runs on the thread pool and returns only once allTasks
                                ' is empty. Tasks added while it waits, such as late callback
                                ' notices, are waited for as well.
                                Await Task.Run(AddressOf CheckTask)
                                ' Sent only after CheckTask returns, so the exit notice follows
                                ' every job and notice recorded in allTasks.
                                Await Util.CopyDataStructUtil.ConnectProcess(compressProcessHwnd, CopyDataStructUtil.DW_DATA_KIND.DW_DATA_WORKER_EXIT_NOTICE)
                                ' Close has to run on the window's UI thread, so it is posted
                                ' through the Dispatcher from this pool thread.
                                Dispatcher.BeginInvoke(Sub()
                                                           Me.Close()
                                                       End Sub)
                            End Function
                        )

                        ' The outer shutdown task is not stored in allTasks, so CheckTask does not
                        ' end up waiting on itself.
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_WORKER_EXIT_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_PROCESS_ERR_NOTICE
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.NOT_ACCEPTABLE
                    ' The reply is set first; the captured payload is forwarded to the main
                    ' process in the background as a finish notice.
                    Case Util.CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_GUI_INTERCEPTION
                        responseCode = Util.CopyDataStructUtil.RESPONSE_CODE.ACCEPTABLE

                        '非同期関数の戻り値を待たない
                        Dim interceptTask As Task = Task.Run(
                            Async Function()
                                Await Task.Delay(5)
                                ' Example: an ExtractFinish payload is forwarded as
                                ' DW_DATA_EXTRACT_PROCESS_FINISH_NOTICE, and any other payload as
                                ' DW_DATA_COMPRESS_PROCESS_FINISH_NOTICE.
                                Dim dataKind As CopyDataStructUtil.DW_DATA_KIND = CopyDataStructUtil.DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_FINISH_NOTICE
                                If TypeOf rwParam.Data Is Model.Extract.ExtractFinish Then
                                    dataKind = CopyDataStructUtil.DW_DATA_KIND.DW_DATA_EXTRACT_PROCESS_FINISH_NOTICE
                                End If
                                ' DirectCast throws if the payload is not a
                                ' CommunicationDataModel. That exception faults interceptTask and
                                ' does not reach the window procedure.
                                Dim notifyTask As Task = CopyDataStructUtil.ConnectProcess(Me.compressProcessHwnd, dataKind, DirectCast(rwParam.Data, Model.CommunicationDataModel))
                                allTasks.Add(notifyTask)
                                Await notifyTask
                                MainBusinessLogic.CheckAllTaskStatus(allTasks)
                            End Function
                        )

                        ' Added so an exit request also waits for the forwarded notice.
                        allTasks.Add(interceptTask)
                End Select

                ' Turns the response code into the value that the main process's SendMessage call
                ' returns.
                Return Util.CopyDataStructUtil.ConvertResponseCodeToIntPtr(responseCode)

            Else
                Return IntPtr.Zero
            End If

        End Function

        ''' <summary>
        ''' 全てのTaskが終わるまで待機する
        ''' </summary>
        Private Async Function CheckTask() As Task

            ' Nothing in this class removes tasks from allTasks, so the loop ends only once
            ' CheckAllTaskStatus or a process object holding the bag empties it. Until then it
            ' polls every 5 ms.
            Do While allTasks.Count > 0
                ' Walks the indexes from the end. ConcurrentBag has no stable order, and
                ' ElementAtOrDefault enumerates a fresh snapshot each time, so if the bag shrank
                ' in the meantime an index past the end yields Nothing.
                For i As Integer = (allTasks.Count - 1) To 0 Step -1

                    Dim target As Task = allTasks.ElementAtOrDefault(i)

                    '要素が取り出せたものから削除する
                    If target Is Nothing Then
                        MainBusinessLogic.CheckAllTaskStatus(allTasks)
                    Else
                        ' IsCompleted is already True for canceled and faulted tasks, so this
                        ' matches any finished task. Tasks still running are left for a later
                        ' pass.
                        If target.IsCanceled OrElse target.IsCompleted OrElse target.IsFaulted Then
                            MainBusinessLogic.CheckAllTaskStatus(allTasks)
                        End If

                    End If

                Next
                ' The short delay keeps the polling loop from spinning.
                Await Task.Delay(5)
            Loop

        End Function

        ''' <summary>
        ''' IProcess job that applies the main process's settings to ExecuteFileConfig once per
        ''' worker process.
        ''' </summary>
        Private NotInheritable Class SettingsProcess
            Implements Archiver.Process.IProcess

            ''' <summary>
            ''' Shared, so the first settings received stay in effect for the life of the process,
            ''' and later DW_DATA_COMPRESS_PROCESS messages change nothing.
            ''' </summary>
            Private Shared currentSetting As Model.Setting.SettingMainExec = Nothing

            Public Sub New()
            End Sub

            ''' <summary>
            ''' param must be a SettingMainExec, or DirectCast throws InvalidCastException.
            ''' </summary>
            Public Sub Work(param As Object, token As System.Threading.CancellationToken, callback As Archiver.Process.ProcessCallback) Implements Archiver.Process.IProcess.Work
                Dim setting As Model.Setting.SettingMainExec = DirectCast(param, Model.Setting.SettingMainExec)
                If currentSetting Is Nothing Then
                    currentSetting = setting
                    Dim config As Model.Setting.ExecuteFileConfig = Model.Setting.ExecuteFileConfig.GetInstance()
                    config.EnableMultithread = setting.EnableMultithread
                    config.EnableLowCpuMode = setting.EnableLowCpuMode
                    config.Language = setting.Language
                    config.StoragePeriodOfTheLog = setting.StoragePeriodOfTheLog
                    config.TemporaryLanguage = setting.TemporaryLanguage
                    ' Logging is set up only after the log storage period and language have been
                    ' copied into the configuration.
                    Util.LogUtil.Initialize(Nothing, Nothing)
                End If
            End Sub
        End Class
    End Class
End Namespace
