' Runs the worker side of a two-process pair. InitializeCommand finds a peer window from the
' process id given on the command line, and LoadedCommand hooks this window so that WM_COPYDATA
' messages reach MyWndProc. Each message kind either starts settings, compression, archive-load or
' extraction work on the thread pool, or is only acknowledged. ProcessCallback delegates report
' cancel, error, finish and progress back to the peer through ConnectProcess. Every work and send
' task goes into one shared bag, which CheckAllTaskStatus prunes and the cancel-all path waits to
' empty before closing. InitializeCommand must run before LoadedCommand, which needs the peer
' handle it sets.
Imports System.Threading
Imports System.Windows.Interop
Imports RalroRix.ViewModel
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util
Imports RalroRixUtil.Util.CopyDataStructUtil
Imports RalroRixUtil.ViewModel
Imports Microsoft.WindowsAPICodePack.Taskbar

Public NotInheritable Class MainBusinessLogic
    Inherits AbstractBusinessLogic

    ''' <summary>
    ''' Main window of the process whose id is the first command-line argument; every ConnectProcess
    ''' reply goes there, not to this window. It is IntPtr.Zero if that process has no main window,
    ''' which LoadedCommand rejects.
    ''' </summary>
    Private handle As IntPtr
    Private wndProcess As Process
    Private token As CancellationToken
    ''' <summary>
    ''' Created once, in InitializeCommand; its token is passed to every work task, so one Cancel
    ''' reaches all of them.
    ''' </summary>
    Private cancelToken As CancellationTokenSource
    ''' <summary>
    ''' Holds each work and send task still in flight, so that the cancel-all path can wait for all
    ''' of them before the window closes.
    ''' </summary>
    Private taskBag As Concurrent.ConcurrentBag(Of Task)
    ''' <summary>
    ''' UI context captured in LoadedCommand; the settings follow-up task uses it to change the
    ''' window state from a pool thread.
    ''' </summary>
    Private syncContext As SynchronizationContext
    Private _viewModel As MainWindowViewModel

    ''' <summary>
    ''' Shared by all instances and by the Shared CheckAllTaskStatus, so only one pruning pass runs
    ''' at a time over any bag.
    ''' </summary>
    Private Shared singletonLockObject As Object = New Object()

    Public Sub New(viewModel As MainWindowViewModel)
        _viewModel = viewModel
    End Sub

    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return _viewModel
        End Get
    End Property

    Private Sub CheckAllTaskStatus()
        CheckAllTaskStatus(taskBag)
    End Sub

    ''' <summary>
    ''' The same pass over any bag of tasks; the launcher window prunes its own bag with it.
    ''' </summary>
    Friend Shared Sub CheckAllTaskStatus(bag As Concurrent.ConcurrentBag(Of Task))
        ' A VB For reads its upper bound once, so the pass takes as many items as the bag held on
        ' entry. Example: three tasks, two completed and one running, gives three takes, one kept
        ' and re-added, and a final count of one.
        SyncLock singletonLockObject
            Dim delTask As Task
            Dim keepTasks As New List(Of Task)
            For i = 0 To bag.Count - 1
                delTask = Nothing
                ' TryTake fails if other takers have emptied the bag since the count was read;
                ' that iteration then does nothing.
                If bag.TryTake(delTask) Then
                    ' Only tasks still running survive; completed, cancelled and faulted ones
                    ' leave the bag for good.
                    If Not delTask.IsCanceled AndAlso Not delTask.IsCompleted AndAlso Not delTask.IsFaulted Then
                        keepTasks.Add(delTask)
                    End If
                End If
            Next
            For Each keepTask In keepTasks
                bag.Add(keepTask)
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for every message to this window. Only WM_COPYDATA is handled; any
    ''' other message returns zero with handled left False, so WPF processes it as usual. For
    ''' WM_COPYDATA the converted response code becomes the sender's SendMessage result.
    ''' </summary>
    Private Function MyWndProc(ByVal hwnd As IntPtr, ByVal message As Integer,
                               ByVal wideParameter As IntPtr, ByVal longParameter As IntPtr,
                               ByRef handled As Boolean) As IntPtr
        ' Standard Win32 value of WM_COPYDATA.
        Const WM_COPYDATA As Integer = &H4A
        Dim responseResult As RESPONSE_CODE

        If message = WM_COPYDATA Then
            handled = True
            ' longParameter points at the sender's COPYDATASTRUCT; WmAppMsg of the result selects
            ' the case, and the same pointer is passed on to each work task.
            Dim result = ReadObject(Of Object)(longParameter, True)

            ' Default reply; a kind matching no case below returns this.
            responseResult = RESPONSE_CODE.OKAY
            Select Case result.WmAppMsg

                Case DW_DATA_KIND.CS_SETTING
                    CreateTask(DW_DATA_KIND.CS_SETTING, longParameter, New ProcessSettingsWorker())

                    ' Runs after the settings worker has been handed the payload. Send blocks this
                    ' pool thread until the UI context has applied the window state; the peer then
                    ' gets CS_SETTING_COMPLETED about 5 ms later.
                    Dim lowPriorityTask = Task.Run(
                        Async Function()
                            syncContext.Send(
                                Sub()
                                    If ExecuteFileConfig.GetInstance().IsWindowStatusMin Then
                                        _viewModel.WindowState = System.Windows.WindowState.Minimized
                                    Else
                                        _viewModel.WindowState = System.Windows.WindowState.Normal
                                    End If
                                End Sub, Nothing)
                            If ExecuteFileConfig.GetInstance().EnableLowCpuMode Then
                                ' The priority class applies to the whole process, not only this
                                ' task, and nothing here raises it again.
                                Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.BelowNormal
                            End If
                            Await Task.Delay(5)
                            Await ConnectProcess(handle, DW_DATA_KIND.CS_SETTING_COMPLETED)
                        End Function)
                    taskBag.Add(lowPriorityTask)

                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.CS_SETTING_COMPLETED
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_COMPRESS
                    ' Maps worker events to peer messages: cancel to GUI_TASK_CANCELED, error to
                    ' GUI_TASK_ERROR, finish to GUI_COMPRESS_FINISH, progress to
                    ' GUI_COMPRESS_PROGRESS. Each send is added to the bag before it is awaited,
                    ' so cancel-all also waits for replies still in flight; only finish prunes the
                    ' bag.
                    Dim pProcess = New ProcessCallback With {
                                    .CancelCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_CANCELED, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                End Sub,
                                    .ErrCB = Async Sub(data As CommunicationDataModel)
                                                 Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_ERROR, data)
                                                 taskBag.Add(sendTask)
                                                 Await sendTask
                                             End Sub,
                                    .FinishCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_COMPRESS_FINISH, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                    CheckAllTaskStatus()
                                                End Sub,
                                    .ProgressCB = Async Sub(data As CommunicationDataModel)
                                                      Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_COMPRESS_PROGRESS, data)
                                                      taskBag.Add(sendTask)
                                                      Await sendTask
                                                  End Sub
                                }
                    ' CompressProcess shares the same bag as this logic; the returned work task is
                    ' tracked like the sends.
                    Dim folderTask = CreateTaskAsync(DW_DATA_KIND.GUI_COMPRESS, longParameter, New CompressProcess(taskBag), token, pProcess)
                    taskBag.Add(folderTask)
                    ' This GUI_EXTRACT_ARCHIVE_LOADED ping does not wait on folderTask: it goes
                    ' out about 5 ms later, whatever state the compression is in.
                    taskBag.Add(
                        Task.Run(
                            Async Function()
                                Await Task.Delay(5)
                                Await ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_LOADED)
                            End Function))

                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_COMPRESS_FILE
                    ' Same mapping as the folder case; a finished file compression is also
                    ' reported as GUI_COMPRESS_FINISH.
                    Dim pProcess = New ProcessCallback With {
                                    .CancelCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_CANCELED, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                End Sub,
                                    .ErrCB = Async Sub(data As CommunicationDataModel)
                                                 Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_ERROR, data)
                                                 taskBag.Add(sendTask)
                                                 Await sendTask
                                             End Sub,
                                    .FinishCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_COMPRESS_FINISH, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                    CheckAllTaskStatus()
                                                End Sub,
                                    .ProgressCB = Async Sub(data As CommunicationDataModel)
                                                      Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_COMPRESS_PROGRESS, data)
                                                      taskBag.Add(sendTask)
                                                      Await sendTask
                                                  End Sub
                                }
                    Dim fileTask = CreateTaskAsync(DW_DATA_KIND.GUI_COMPRESS, longParameter, New CompressFileProcess(taskBag), token, pProcess)
                    taskBag.Add(fileTask)
                    taskBag.Add(
                        Task.Run(
                            Async Function()
                                Await Task.Delay(5)
                                Await ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_LOADED)
                            End Function))

                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_EXTRACT_ARCHIVE
                    ' Finish is reported as GUI_EXTRACT_FINISH and progress as
                    ' GUI_EXTRACT_PROGRESS.
                    Dim pProcess = New ProcessCallback With {
                                    .CancelCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_CANCELED, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                End Sub,
                                    .ErrCB = Async Sub(data As CommunicationDataModel)
                                                 Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_ERROR, data)
                                                 taskBag.Add(sendTask)
                                                 Await sendTask
                                             End Sub,
                                    .FinishCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_FINISH, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                    CheckAllTaskStatus()
                                                End Sub,
                                    .ProgressCB = Async Sub(data As CommunicationDataModel)
                                                      Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_PROGRESS, data)
                                                      taskBag.Add(sendTask)
                                                      Await sendTask
                                                  End Sub
                                }

                    ' Unlike the V2 path below, ExtractProcess is not given the shared archive
                    ' dictionary.
                    Dim priW = CreateTaskAsync(DW_DATA_KIND.GUI_EXTRACT_ARCHIVE, longParameter, New ExtractProcess(taskBag), token, pProcess)

                    taskBag.Add(priW)

                    taskBag.Add(
                        Task.Run(
                            Async Function()
                                Await Task.Delay(5)
                                Await ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_LOADED)
                            End Function))

                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_LOAD
                    ' A finished load is reported as GUI_EXTRACT_ARCHIVE_LOADED rather than a
                    ' finish kind, so this case needs no separate delayed ping.
                    Dim pProcess = New ProcessCallback With {
                                    .CancelCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_CANCELED, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                End Sub,
                                    .ErrCB = Async Sub(data As CommunicationDataModel)
                                                 Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_ERROR, data)
                                                 taskBag.Add(sendTask)
                                                 Await sendTask
                                             End Sub,
                                    .FinishCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_LOADED, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                    CheckAllTaskStatus()
                                                End Sub,
                                    .ProgressCB = Async Sub(data As CommunicationDataModel)
                                                      Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_PROGRESS, data)
                                                      taskBag.Add(sendTask)
                                                      Await sendTask
                                                  End Sub
                                }
                    ' Created on the first load request only, then kept on the view model. Later
                    ' loads and GUI_EXTRACTING_ARCHIVE share it, and cancel-all disposes its
                    ' values.
                    If _viewModel.DescompressArchive Is Nothing Then _viewModel.DescompressArchive = New Concurrent.ConcurrentDictionary(Of Guid, AbstractArchiveModel)

                    Dim priW = CreateTaskAsync(DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_LOAD, longParameter, New LoadArchiveProcessV2(_viewModel.DescompressArchive, taskBag), token, pProcess)

                    taskBag.Add(priW)

                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_LOADED
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_EXTRACT_ARCHIVE_UNLOAD
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_EXTRACTING_ARCHIVE
                    ' A finished extraction is reported as GUI_EXTRACTING_ARCHIVE_FINISH; progress
                    ' uses GUI_EXTRACT_PROGRESS.
                    Dim pProcess = New ProcessCallback With {
                                    .CancelCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_CANCELED, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                End Sub,
                                    .ErrCB = Async Sub(data As CommunicationDataModel)
                                                 Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_TASK_ERROR, data)
                                                 taskBag.Add(sendTask)
                                                 Await sendTask
                                             End Sub,
                                    .FinishCB = Async Sub(data As CommunicationDataModel)
                                                    Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACTING_ARCHIVE_FINISH, data)
                                                    taskBag.Add(sendTask)
                                                    Await sendTask
                                                    CheckAllTaskStatus()
                                                End Sub,
                                    .ProgressCB = Async Sub(data As CommunicationDataModel)
                                                      Dim sendTask = ConnectProcess(handle, DW_DATA_KIND.GUI_EXTRACT_PROGRESS, data)
                                                      taskBag.Add(sendTask)
                                                      Await sendTask
                                                  End Sub
                                }
                    ' The dictionary is passed as it stands; if no GUI_EXTRACT_ARCHIVE_LOAD
                    ' request has come first, it is Nothing.
                    Dim priW = CreateTaskAsync(DW_DATA_KIND.GUI_EXTRACTING_ARCHIVE, longParameter, New ExtractProcessV2(_viewModel.DescompressArchive, taskBag), token, pProcess)

                    taskBag.Add(priW)

                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_EXTRACTING_ARCHIVE_FINISH
                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_PASSWORD_VERIFY_REQUEST
                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_COMPRESS_PROGRESS
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_EXTRACT_PROGRESS
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.CR_ERROR_IMAGE_TYPE_TASK_CONFIG
                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_STOP_CURRENT_TASK
                    ' Every task above got this one token, so all of them see the cancel. Because
                    ' the source is never recreated, any task started afterwards receives a token
                    ' that is already cancelled.
                    cancelToken.Cancel()
                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_TASK_CANCELED
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_COMPRESS_FINISH
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_EXTRACT_FINISH
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.CR_UNLOAD_CACHE_FILE_COMPLETED
                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_CANCEL_ALL_MISSION
                    ' WndProc runs on the UI thread, so this handler does not wait here. The close
                    ' follows once every tracked task has left the bag and the archives are
                    ' disposed.
                    Task.Run(
                        Async Function()
                            ' The outer task is never added to the bag, so this wait cannot end up
                            ' waiting on itself. Nothing here cancels the token, so work ends on
                            ' its own or after an earlier GUI_STOP_CURRENT_TASK. Sends added by
                            ' callbacks during the wait prolong it.
                            Await Task.Run(
                                Async Function()
                                    Do While taskBag.Count > 0
                                        Dim pendingTask As Task = Nothing
                                        ' Example: one running and one finished task give a take
                                        ' that drops the finished one, and a take that re-adds the
                                        ' running one, repeated every 5 ms until the bag is empty.
                                        If taskBag.TryTake(pendingTask) AndAlso Not pendingTask.IsCanceled AndAlso Not pendingTask.IsCompleted AndAlso Not pendingTask.IsFaulted Then
                                            taskBag.Add(pendingTask)
                                        End If
                                        Await Task.Delay(5)
                                    Loop

                                    If _viewModel.DescompressArchive IsNot Nothing Then
                                        ' Disposal happens only after the bag is empty, so no
                                        ' tracked task still reads the archives; values are typed
                                        ' AbstractArchiveModel and iterated as AbstractFileModel.
                                        For Each aR As AbstractFileModel In _viewModel.DescompressArchive.Values
                                            aR.Dispose()
                                        Next
                                    End If
                                End Function)
                            ' The peer hears GUI_CLOSE_WINDOW before the close is queued on this
                            ' side.
                            Await ConnectProcess(handle, DW_DATA_KIND.GUI_CLOSE_WINDOW)
                            ' BeginInvoke queues the close instead of waiting for it. The close
                            ' event runs on the UI thread after this handler has returned.
                            _viewModel.WindowInstance.Dispatcher.BeginInvoke(New ActionCallback(Sub() RaiseCloseWindowEvent()))
                        End Function
                   )

                    responseResult = RESPONSE_CODE.OKAY

                Case DW_DATA_KIND.GUI_CLOSE_WINDOW
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_TASK_ERROR
                    responseResult = RESPONSE_CODE.KEEP

                Case DW_DATA_KIND.GUI_EXTRACT_RESULT
                    responseResult = RESPONSE_CODE.OKAY

                    ' Forwards the result to the peer as GUI_EXTRACT_FINISH when Data is an
                    ' ExtractFinish, and as GUI_COMPRESS_FINISH otherwise. If Data is not a
                    ' CommunicationDataModel, DirectCast throws inside the task and faults it.
                    Dim resultTask = Task.Run(
                        Async Function()
                            Dim kind As DW_DATA_KIND
                            Dim sendTask As Task
                            Await Task.Delay(5)
                            kind = DW_DATA_KIND.GUI_COMPRESS_FINISH
                            If TypeOf result.Data Is ExtractFinish Then
                                kind = DW_DATA_KIND.GUI_EXTRACT_FINISH
                            End If
                            sendTask = ConnectProcess(handle, kind, DirectCast(result.Data, CommunicationDataModel))
                            taskBag.Add(sendTask)
                            Await sendTask
                            CheckAllTaskStatus()
                        End Function)
                    taskBag.Add(resultTask)

            End Select
            ' Both OKAY and KEEP go back to the sender as the message result.
            Return ConvertResponseCodeToIntPtr(responseResult)
        End If

        Return IntPtr.Zero
    End Function

    ''' <summary>
    ''' Sets the peer handle, the token and the bag, all of which LoadedCommand and MyWndProc use;
    ''' it must run first.
    ''' </summary>
    Public Sub InitializeCommand(param As Object)
        Dim WorkerThreadsM As Integer
        Dim CompletionPortThreads As Integer
        'tweake thread count
        ThreadPool.GetMinThreads(WorkerThreadsM, CompletionPortThreads)
        ' Example: 8 logical cores gives a minimum of 16 worker threads, so bursts of work tasks
        ' start without waiting for the pool to grow. The completion-port minimum keeps the value
        ' just read.
        ThreadPool.SetMinThreads(ThreadUtil.CountCpuLogicalCore() * 2, CompletionPortThreads)
        ' Argument zero is the program path, so a length above one means the peer's process id was
        ' given.
        If Environment.GetCommandLineArgs.Length > 1 Then

            ' CInt throws on a non-numeric argument, and GetProcessById throws when no process has
            ' that id.
            wndProcess = Process.GetProcessById(CInt(Environment.GetCommandLineArgs(1)))
            handle = wndProcess.MainWindowHandle

            cancelToken = New CancellationTokenSource
            token = cancelToken.Token

            taskBag = New Concurrent.ConcurrentBag(Of Task)

            'Initialize Setting
            SettingUtil.Initialize(SettingsAccessor.Settings)

            'Initialize Shared Resource action
            RalroRixUtil.Util.MultiLanguageUtil.Initialize()

            CommonDatas.Util.MultiLanguageUtil.Initialize()

        Else
            ' Without a peer id the process exits at once with code -1, before anything else is
            ' set up.
            Environment.Exit(-1)
        End If
    End Sub

    Public Sub LoadedCommand(param As Object)
        Dim nullHandle As IntPtr = IntPtr.Zero

        ' A zero handle means InitializeCommand did not set it, or the peer had no main window, so
        ' replies would have no target.
        If nullHandle.Equals(handle) Then
            Throw New Exception
        End If

        ' Captured on the UI thread before the hook is added, so no message can reach MyWndProc
        ' while syncContext is still Nothing.
        syncContext = SynchronizationContext.Current
        HwndSource.FromHwnd(New WindowInteropHelper(_viewModel.WindowInstance).Handle).AddHook(AddressOf MyWndProc)
        ' Groups this window on the taskbar under the application id read from the resources.
        TaskbarManager.Instance.SetApplicationIdForSpecificWindow(_viewModel.WindowInstance, AppResources.GetResourceText())
    End Sub

    ''' <summary>
    ''' Copies the first settings payload into the process-wide ExecuteFileConfig and starts
    ''' logging.
    ''' </summary>
    Private NotInheritable Class ProcessSettingsWorker
        Implements IProcess

        ''' <summary>
        ''' Shared across instances, and each CS_SETTING makes a new worker, so only the first
        ''' payload is applied; later ones are ignored.
        ''' </summary>
        Private Shared _globalConfig As SettingMainExec = Nothing

        Public Sub Work(preae As Object, cancellationToken As CancellationToken, returnFunction As ProcessCallback) Implements IProcess.Work
            ' DirectCast throws if the payload is not a SettingMainExec.
            Dim result = DirectCast(preae, SettingMainExec)
            If _globalConfig Is Nothing Then
                _globalConfig = result
                Dim tmp = ExecuteFileConfig.GetInstance()
                With tmp
                    .EnableMultithread = result.EnableMultithread
                    .EnableLowCpuMode = result.EnableLowCpuMode
                    .Language = result.Language
                    .StoragePeriodOfTheLog = result.StoragePeriodOfTheLog
                    .TemporaryLanguage = result.TemporaryLanguage
                    .IsWindowStatusMin = result.IsWindowStatusMin
                End With
                ' Runs once, after the config fields are copied, with both arguments Nothing.
                LogUtil.Initialize(Nothing, Nothing)
            End If
        End Sub

    End Class

End Class
