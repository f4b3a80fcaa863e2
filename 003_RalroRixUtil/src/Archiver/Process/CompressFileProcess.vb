' Runs one archive job in the background and reports its outcome through callbacks. Work wraps the
' job in Task.Run and registers a progress entry. It builds a compressor through
' CompressFileModelFactory and Activator.CreateInstance, then awaits CompressFileAsync, whose task
' is also added to the caller's bag. CompressFileAsync creates the output folder, runs the
' compressor, and stores timing, size and efficiency on the FileInfoModel before returning one
' CompressProgress. Work maps that result, or any exception, onto a CompressFinish for the finish,
' cancel or error callback, while the nested ProgressCallback batches compressor log entries into
' progress notifications.
Imports RalroRixUtil.Archiver.Compress
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Compress
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Util


Namespace Archiver.Process
    Public Class CompressFileProcess
        Implements IProcessAsync
        ''' <summary>
        ''' Supplied by the caller, and every compression task is added to it before being awaited,
        ''' so the bag's owner holds a reference to each running compression.
        ''' </summary>
        Private tasks As Collections.Concurrent.ConcurrentBag(Of Task)
        ''' <summary>
        ''' Shared by all instances, so compressors that report IsSingleCompress run one at a time
        ''' across the whole process.
        ''' </summary>
        Private Shared lockObject As New Object
        Public Sub New(tasks As Collections.Concurrent.ConcurrentBag(Of Task))
            Me.tasks = tasks
        End Sub

        ''' <summary>
        ''' The returned task runs the whole job on the thread pool. arg must be a FileInfoModel; a
        ''' failed cast happens before the Try, so it faults the returned task without calling any
        ''' callback.
        ''' </summary>
        Public Function Work(arg As Object, ct As Threading.CancellationToken, cbs As ProcessCallback) As Task _
            Implements IProcessAsync.Work

            Return Task.Run(
                Async Function()
                    Dim callData = DirectCast(arg, FileInfoModel)
                    Dim taskModel = New TaskOneModel(callData.TaskID) With {
                        .WorkUnit = callData.ArchiveFileNameWithoutExtention,
                        .WorkDetail = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.CompressFileProcessInPreparation)
                    }
                    TaskControllModel.GetInstance().OutputTask(taskModel)
                    ' Starts as NO_COMPRESS and is overwritten on every path that reaches a
                    ' callback.
                    Dim finish As New CompressFinish With {.FileName = callData.ArchiveFileNameWithoutExtention,
                                         .TargetPath = callData.TargetPath,
                                         .Guid = callData.Guid,
                                         .Result = DefineDataSetCode.CompressStatus.NO_COMPRESS,
                                         .CompressInfo = callData}
                    Try
                        Dim hasError = False
                        Using itemModel As New CompressItemFileModel(callData, False)
                            ' The factory returns a list, and only its first entry is used.
                            Dim compressCallClass = CompressFileModelFactory.Create(itemModel,
                                                                                    New ProgressCallback(cbs.ProgressCB))(0)
                            ' CompressClass is instantiated with ClassConstractors as its
                            ' constructor arguments, so a constructor failure arrives wrapped in
                            ' TargetInvocationException and is unwrapped in the general catch
                            ' below.
                            Using compressor As AbstractCompressor = DirectCast(Activator.CreateInstance(compressCallClass.CompressClass, compressCallClass.ClassConstractors), AbstractCompressor)
                                ' False marks a non-temporary run, so the output folder is created
                                ' and the compression efficiency is logged.
                                Using compressTask = CompressFileAsync(compressor, callData, ct, cbs.ProgressCB, False)
                                    tasks.Add(compressTask)
                                    ' A list returned normally holds exactly one item, and only a
                                    ' NonFatalErrorException inside CompressFileAsync gives that
                                    ' item COMPRESS_ERROR.
                                    For Each item In Await compressTask
                                        If item.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR Then
                                            hasError = True
                                            Exit For
                                        End If
                                    Next
                                End Using
                            End Using
                        End Using

                        If hasError Then
                            finish.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR
                        Else
                            finish.Result = DefineDataSetCode.CompressStatus.COMPRESSED
                        End If
                        If cbs.FinishCB IsNot Nothing Then
                            cbs.FinishCB()(finish)
                        End If
                    Catch ex As OperationCanceledException
                        finish.Result = DefineDataSetCode.CompressStatus.COMPRESS_CANCEL
                        If cbs.CancelCB IsNot Nothing Then
                            cbs.CancelCB()(finish)
                        End If
                    Catch ex As Exception
                        ' Failures, including cancellation, can arrive wrapped in
                        ' AggregateException, and Activator.CreateInstance wraps
                        ' constructor failures in TargetInvocationException. Both are unwrapped so
                        ' the checks below see the real exception.
                        If TypeOf ex Is AggregateException Then
                            ex = ex.GetBaseException
                        End If
                        If TypeOf ex Is Reflection.TargetInvocationException Then
                            ex = ex.InnerException
                        End If
                        If TypeOf ex Is OperationCanceledException Then
                            finish.Result = DefineDataSetCode.CompressStatus.COMPRESS_CANCEL
                            If cbs.CancelCB IsNot Nothing Then
                                cbs.CancelCB()(finish)
                            End If
                            Return
                        End If

                        ' CanNotLockTargetException leaves finish.Exception unset but is still
                        ' logged and reported as an error. Non-fatal exceptions are kept as they
                        ' are; anything else is wrapped in FatalException.
                        If Not TypeOf ex Is CanNotLockTargetException Then
                            If TypeOf ex Is NonFatalErrorException Then
                                finish.Exception = ex
                            Else
                                finish.Exception = New FatalException(ex)
                            End If
                        End If
                        finish.Logs.Add(New LogEntryModel(10024S, {callData.TargetPath}, New String() {ex.ToString}, True))
                        finish.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR
                        If cbs.ErrCB IsNot Nothing Then
                            cbs.ErrCB()(finish)
                        End If
                    Finally
                        ' Runs on every path, including the early Return for cancellation, so the
                        ' entry added before the Try is always withdrawn.
                        TaskControllModel.GetInstance().RemoveOutputTask(taskModel)
                    End Try
                End Function)
        End Function

        Private Async Function CompressFileAsync(sourceCompressor As AbstractCompressor, fileInfo As FileInfoModel, token As Threading.CancellationToken, notify As ProcessCallback.NotificationCallback, isTemporary As Boolean) As Task(Of List(Of CompressProgress))
            Dim result As New List(Of CompressProgress)
            ' The outcome reaches notify through this batching list, whose callback wraps each
            ' batch in a CommunicationList.
            Using worker As New DelimitedList(Of CompressProgress)(50, Sub(data) notify(New CommunicationList(Of CompressProgress)(data)))

                Dim item As New CompressProgress
                item.Result = DefineDataSetCode.CompressStatus.NO_COMPRESS
                item.IsTemporary = isTemporary
                Try
                    ' Checks cancellation before any folder is created or work is done.
                    token.ThrowIfCancellationRequested()
                    If Not isTemporary AndAlso Not IO.Directory.Exists(fileInfo.CreateFolder) Then
                        Try
                            IO.Directory.CreateDirectory(fileInfo.CreateFolder)
                        Catch
                            ' A failure to create the folder is only logged, and compression still
                            ' goes ahead.
                            item.Logs.Add(New LogEntryModel(10023S, {fileInfo.CreateFolder}, True))
                        End Try
                    End If
                    Dim taskModel = New TaskOneModel(fileInfo.TaskID) With {
                            .WorkUnit = fileInfo.ArchiveFileNameWithoutExtention,
                            .WorkDetail = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.CompressFileProcessCompress, sourceCompressor.ArchivePath)
                        }
                    TaskControllModel.GetInstance().OutputTask(taskModel)
                    Dim archivePath As String = Nothing
                    Dim dtStart = Now
                    ' Ordinary compressors run concurrently on the thread pool. Single-compress
                    ' ones take lockObject and block on GetResult because Await is not allowed
                    ' inside SyncLock; GetResult rethrows the original exception rather than an
                    ' AggregateException.
                    If Not sourceCompressor.IsSingleCompress Then
                        Await Task.Run(Sub()
                                           ' Disposes the compressor as soon as Execute returns or
                                           ' throws.
                                           Using compressor = sourceCompressor
                                               archivePath = compressor.ArchivePath
                                               ' Source size is read before Execute runs, and the
                                               ' efficiency calculation below depends on it.
                                               fileInfo.SourceSize = compressor.GetTargetsSize
                                               compressor.Execute(token)
                                           End Using
                                       End Sub)
                    Else
                        SyncLock lockObject
                            Task.Run(Sub()
                                         Using compressor = sourceCompressor
                                             archivePath = compressor.ArchivePath
                                             fileInfo.SourceSize = compressor.GetTargetsSize
                                             compressor.Execute(token)
                                         End Using
                                     End Sub).GetAwaiter().GetResult()
                        End SyncLock
                    End If

                    ' dtStart is taken before the SyncLock, so for single-compress runs the time
                    ' also includes waiting for the lock.
                    fileInfo.RequiredTime = Now - dtStart
                    item.CompressFilePath = archivePath

                    If isTemporary Then
                        item.Logs.Add(New LogEntryModel(10000S, {fileInfo.TargetPath, archivePath}, False))
                    Else
                        Dim compressedSize As Long = 0
                        Dim strEfficiency As String = Nothing
                        ' Example: a 1000-byte source and a 250-byte archive give 100 - 25 = 75. A
                        ' 333-byte archive gives 66.7, which Ceiling turns into "67". When the
                        ' size is zero or less, CompressEfficiency is left as it was and
                        ' CompressSize is stored as 0.
                        If fileInfo.SourceSize > 0 Then
                            compressedSize = New IO.FileInfo(archivePath).Length
                            fileInfo.CompressEfficiency = 100 - CDbl(compressedSize) / fileInfo.SourceSize * 100
                            strEfficiency = Math.Ceiling(fileInfo.CompressEfficiency).ToString
                        Else
                            strEfficiency = XmlMessageUtil.GetMessageAsAid("UnableToCalculate")
                        End If
                        fileInfo.CompressSize = compressedSize
                        item.Logs.Add(New LogEntryModel(10003S, {archivePath, strEfficiency}, True))
                    End If
                Catch ex As NonFatalErrorException
                    item.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR
                    If TypeOf ex Is Archiver.ExceptionModel.CompressException Then
                        item.Logs.Add(New LogEntryModel(10022S, {fileInfo.TargetPath}, New String() {ex.ToString}, True))
                    Else
                        item.Logs.Add(New LogEntryModel(10024S, {fileInfo.TargetPath}, New String() {ex.ToString}, True))
                    End If
                    item.Exception = ex
                Catch ex As OperationCanceledException
                    item.Result = DefineDataSetCode.CompressStatus.COMPRESS_CANCEL
                    Throw
                Catch ex As Exception
                    item.Exception = ex
                    item.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR
                    Throw
                Finally
                    ' With no notify callback the item is not sent, but it is still added to the
                    ' returned list.
                    If notify IsNot Nothing Then
                        worker.Add(item)
                    End If
                    result.Add(item)
                End Try
            End Using

            Return result
        End Function

        ''' <summary>
        ''' Passed to the compressor as its ICompressorHelper. Log entries are buffered in groups of
        ''' 50, and each batch is delivered as one CompressProgress that carries only logs; a
        ''' Nothing callback makes delivery a no-op.
        ''' </summary>
        Private NotInheritable Class ProgressCallback
            Implements ICompressorHelper

            Private logs As DelimitedList(Of LogEntryModel)

            Public Sub New(callback As ProcessCallback.NotificationCallback)
                logs = New DelimitedList(Of LogEntryModel)(50,
                    Sub(entries)
                        Dim list As New CommunicationList(Of CompressProgress)
                        Dim progress As New CompressProgress
                        progress.Logs.AddRange(entries)
                        list.Add(progress)
                        If callback IsNot Nothing Then
                            callback(list)
                        End If
                    End Sub)
            End Sub

            Public Sub AddLog(entry As LogEntryModel) Implements ICompressorHelper.AddLog
                logs.Add(entry)
            End Sub

            ''' <summary>
            ''' Lets the compressor push buffered entries out before a batch fills.
            ''' </summary>
            Public Sub LogFlush() Implements ICompressorHelper.LogFlush
                logs.Flush()
            End Sub

            ''' <summary>
            ''' Blocks the calling thread for about 5 ms by waiting synchronously on Task.Delay.
            ''' </summary>
            Public Sub Sleep() Implements ICompressorHelper.Sleep
                Using delayTask = Task.Delay(5)
                    delayTask.Wait()
                End Using
            End Sub
        End Class

    End Class

End Namespace
