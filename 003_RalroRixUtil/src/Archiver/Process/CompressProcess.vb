' Runs the compression of one folder job on a background task. Work casts its argument to the
' folder info, asks CompressModelFactory for a list of compressor descriptions, builds each
' compressor by reflection and passes it to RunCompress. RunCompress executes the compressor and
' returns a CompressProgress holding the result, logs and exception, also sending it through the
' notification callback. Work stops at the first entry marked as an error and reports the folder
' outcome through the finish, cancel or error callback. A task entry is shown through
' TaskControllModel while Work runs, and compressors flagged IsSingleCompress run one at a time
' across all instances.
Imports System.Threading
Imports RalroRixUtil.Archiver.Compress
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Compress
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Util

Namespace Archiver.Process
    ''' <summary>
    ''' Compressorの処理呼び出しをする
    ''' </summary>
    Public Class CompressProcess
        Implements IProcessAsync

        '処理結果を含まないので型パラメータは無し
        Private _tasks As Concurrent.ConcurrentBag(Of Task)
        ''' <summary>
        ''' Keeps the caller's bag. Each RunCompress task is added to it before being awaited, so
        ''' whoever owns the bag can see the compressions that are still running.
        ''' </summary>
        Public Sub New(tasks As Concurrent.ConcurrentBag(Of Task))
            Me._tasks = tasks
        End Sub

        ''' <summary>
        ''' Returns at once with the background task. arg must be a FolderInfoModel, or the cast
        ''' inside the task throws and the error path reports it through ErrCB.
        ''' </summary>
        Public Function Work(arg As Object, ct As CancellationToken, cbs As ProcessCallback) As Task Implements IProcessAsync.Work
            Return Task.Run(
                Async Function()
                    ' Set when any returned CompressProgress is COMPRESS_ERROR. The outer loop
                    ' checks it at the top of the next pass, so no further compressor is started
                    ' after a failure.
                    Dim isExceptionErrorBreak As Boolean = False
                    Dim compInfo = DirectCast(arg, Model.Compress.ItemModel.FolderInfoModel)

                    '作業概要を作成
                    Dim taskModel As New TaskOneModel(compInfo.TaskID) With {
                        .WorkUnit = compInfo.ArchiveFileNameWithoutExtention,
                        .WorkDetail = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.CompressProcessInPreparation)
                    }

                    ' The matching RemoveOutputTask is in the Finally, so the entry disappears
                    ' however the work ends.
                    TaskControllModel.GetInstance().OutputTask(taskModel)
                    ' Starts as NO_COMPRESS and is overwritten on every path before any callback
                    ' is invoked.
                    Dim cf As New CompressFinish With {
                                        .FileName = compInfo.ArchiveFileNameWithoutExtention,
                                        .TargetPath = compInfo.TargetFolder,
                                        .Guid = compInfo.Guid,
                                        .Result = DefineDataSetCode.CompressStatus.NO_COMPRESS,
                                        .CompressInfo = compInfo
                                    }
                    Try
                        '作業Model作成
                        Using cielm As New Model.Compress.ItemModel.CompressItemFolderModel(compInfo, False)
                            Dim cip = Archiver.Compress.CompressModelFactory.Create(cielm, New CompressorHelper(cbs.ProgressCB))
                            ' When the factory returns exactly two entries, the first entry is the
                            ' archive that bundles everything and is run as temporary. Any other
                            ' index or count is run as an individual archive.
                            For i As Integer = 0 To cip.Count - 1
                                If isExceptionErrorBreak Then
                                    Exit For
                                End If

                                Dim clm = cip(i)
                                'ファイルすべてを1つにまとめる設定で且つ先頭の場合
                                If cip.Count = 2 AndAlso i = 0 Then
                                    'すべてのファイルをOUTPUTファクトリ指定のアーカイブに登録
                                    Using outputCompressor = DirectCast(Activator.CreateInstance(clm.CompressClass, clm.ClassConstractors), AbstractCompressor)
                                        ' cic=True marks the result as temporary and skips
                                        ' creating the output folder and computing the ratio in
                                        ' RunCompress.
                                        Using comp = Me.RunCompress(outputCompressor, compInfo, ct, cbs.ProgressCB, True)
                                            Me._tasks.Add(comp)
                                            ' Awaiting surfaces cancellation and non-NonFatal
                                            ' errors that RunCompress rethrows. NonFatal errors
                                            ' come back as list entries instead.
                                            Dim compList = Await comp
                                            For Each hasex In compList
                                                If hasex.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR Then
                                                    isExceptionErrorBreak = True
                                                    ' Leaves only the inner For Each. The outer loop
                                                    ' stops on its next check of the flag.
                                                    Exit For
                                                End If
                                            Next
                                        End Using
                                    End Using

                                Else 'ファイル毎
                                    ' Same as the bundled branch except cic=False, so RunCompress
                                    ' creates the output folder if needed and logs the compression
                                    ' ratio.
                                    Using individualCompressor = DirectCast(Activator.CreateInstance(clm.CompressClass, clm.ClassConstractors), AbstractCompressor)
                                        Using comp = Me.RunCompress(individualCompressor, compInfo, ct, cbs.ProgressCB, False)
                                            Me._tasks.Add(comp)
                                            Dim compList = Await comp
                                            For Each hasex In compList
                                                If hasex.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR Then
                                                    isExceptionErrorBreak = True
                                                    Exit For
                                                End If
                                            Next
                                        End Using
                                    End Using
                                End If
                            Next
                        End Using

                        ' Reached only when no exception escaped. A NonFatal failure inside
                        ' RunCompress still ends here as COMPRESS_ERROR.
                        If isExceptionErrorBreak Then
                            cf.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR
                        Else
                            cf.Result = DefineDataSetCode.CompressStatus.COMPRESSED
                        End If

                        If cbs.FinishCB IsNot Nothing Then
                            cbs.FinishCB.Invoke(cf)
                        End If

                    Catch exop As OperationCanceledException
                        ' Cancellation that surfaces directly, for example from
                        ' ThrowIfCancellationRequested in RunCompress.
                        cf.Result = DefineDataSetCode.CompressStatus.COMPRESS_CANCEL
                        If cbs.CancelCB IsNot Nothing Then
                            cbs.CancelCB.Invoke(cf)
                        End If

                    Catch ex2 As Exception
                        ' Exceptions may arrive wrapped: AggregateException from task waits,
                        ' TargetInvocationException from Activator.CreateInstance constructors.
                        ' They are unwrapped so that cancellation and the NonFatal check see the
                        ' real type.
                        Dim ex As Exception = ex2
                        If TypeOf ex Is AggregateException Then
                            ex = ex.GetBaseException()
                        End If
                        If TypeOf ex Is System.Reflection.TargetInvocationException Then
                            ex = ex.InnerException
                        End If
                        If TypeOf ex Is OperationCanceledException Then
                            cf.Result = DefineDataSetCode.CompressStatus.COMPRESS_CANCEL
                            If cbs.CancelCB IsNot Nothing Then
                                cbs.CancelCB.Invoke(cf)
                            End If

                        Else
                            ' A lock failure is logged and reported as an error without attaching
                            ' an exception. Other non-NonFatal exceptions are wrapped in
                            ' FatalException.
                            If TypeOf ex IsNot CanNotLockTargetException Then
                                If TypeOf ex Is NonFatalErrorException Then
                                    cf.Exception = ex
                                Else
                                    cf.Exception = New FatalException(ex)
                                End If
                            End If
                            cf.Logs.Add(New LogModel.LogEntryModel(LogEntryModel.LogId.E_10024, {compInfo.TargetFolder}, {ex.ToString}, True))
                            cf.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR
                            If cbs.ErrCB IsNot Nothing Then
                                cbs.ErrCB.Invoke(cf)
                            End If
                        End If

                    Finally
                        ' Runs after the finish, cancel or error callback has returned.
                        TaskControllModel.GetInstance().RemoveOutputTask(taskModel)

                    End Try
                End Function)
        End Function


        ''' <summary>
        ''' Runs one compressor and returns a single-element list with its CompressProgress. cb
        ''' receives the same entry through a DelimitedList. NonFatal errors are returned in the
        ''' entry, while cancellation and other exceptions are rethrown after the entry is recorded.
        ''' </summary>
        Private Async Function RunCompress(comp As AbstractCompressor, info As Model.Compress.ItemModel.FolderInfoModel, ct As CancellationToken, cb As ProcessCallback.NotificationCallback, cic As Boolean) As Task(Of List(Of CompressProgress))
            Dim CompressFinishs As New List(Of CompressProgress)

            Dim cbFunc As DelimitedList(Of CompressProgress).Action =
                Sub(a As List(Of CompressProgress))
                    cb.Invoke(New Model.CommunicationList(Of CompressProgress)(a))
                End Sub

            ' The Using disposes the DelimitedList only after the Finally below has added the
            ' entry.
            Using dl As New DelimitedList(Of CompressProgress)(50, cbFunc)

                Dim cr As New CompressProgress With {
                                    .Result = DefineDataSetCode.CompressStatus.NO_COMPRESS,
                                    .IsTemporary = cic
                                    }
                Try
                    ' Stops before any folder is created or compressor is run if cancellation was
                    ' already requested.
                    ct.ThrowIfCancellationRequested()

                    ' Failure to create the folder is only logged as E_10023. Compression still
                    ' proceeds and fails later if the folder is really missing.
                    If Not cic AndAlso System.IO.Directory.Exists(info.CreateFolder) = False Then
                        Try
                            '圧縮ファイル格納ディレクトリを作成
                            System.IO.Directory.CreateDirectory(info.CreateFolder)
                        Catch
                            cr.Logs.Add(New LogEntryModel(LogModel.LogEntryModel.LogId.E_10023, {info.CreateFolder}, True))
                        End Try
                    End If

                    'ファイル作成とエラーダイアログ表示に時間を要し処理の待ち時間で別アクションに割り当てられるため
                    'スレッドの占有を避けてタスクで作成
                    Dim filepath As String = Nothing
                    ' filepath and totalsize are written inside the task closure and read only
                    ' after it has completed.
                    Dim totalsize As Long = 0
                    Dim t As New TaskOneModel(info.TaskID) With {.WorkUnit = info.ArchiveFileNameWithoutExtention,
                               .WorkDetail = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.CompressProcessCompress, comp.ArchivePath)}
                    TaskControllModel.GetInstance().OutputTask(t)
                    If comp.IsSingleCompress Then
                        ' Await is not allowed inside SyncLock in Visual Basic, so the task is
                        ' waited on synchronously. The shared lock makes single compressors run
                        ' one at a time across all CompressProcess instances.
                        SyncLock _asyncCritical1
                            Task.Run(
                                Sub()
                                    'シングルスレッド呼び出し
                                    Using c1 As AbstractCompressor = comp
                                        ' The compressor is disposed by this Using once Execute
                                        ' returns or throws.
                                        filepath = c1.ArchivePath
                                        totalsize = c1.GetTargetsSize
                                        c1.Execute(ct)
                                    End Using
                                End Sub).GetAwaiter().GetResult()
                        End SyncLock
                    Else
                        Await Task.Run(
                            Sub()
                                Using c1 As AbstractCompressor = comp
                                    filepath = c1.ArchivePath
                                    totalsize = c1.GetTargetsSize
                                    c1.Execute(ct)
                                End Using
                            End Sub)
                    End If

                    cr.CompressFilePath = filepath
                    If cic Then
                        cr.Logs.Add(New LogModel.LogEntryModel(LogModel.LogEntryModel.LogId.S_10000, {info.TargetFolder, filepath}, False))
                    Else
                        Dim ratio As String = Nothing
                        If totalsize > 0 Then
                            ' Percentage saved, rounded by Ceiling on the size ratio. For example,
                            ' 1000 source bytes and a 250-byte archive give 25, so the ratio is
                            ' "75". A 1200-byte archive gives 120, so the ratio is "-20".
                            ratio = (100 - CInt(Math.Ceiling(New IO.FileInfo(filepath).Length / totalsize * 100))).ToString
                        Else
                            ' With zero source size the ratio would divide by zero, so a message
                            ' text looked up with the non-size code is shown instead.
                            ratio = XmlMessageUtil.GetMessageAsAid($"SH_RATIO_VALUE_{DefineDataSetCode.COMPRESS_RATIO_NON_SIZE}")
                        End If
                        cr.Logs.Add(New LogModel.LogEntryModel(LogEntryModel.LogId.S_10003, {filepath, ratio}, True))
                    End If


                Catch anfee As NonFatalErrorException
                    ' Not rethrown. The entry is returned with COMPRESS_ERROR, which makes Work
                    ' stop its loop.
                    cr.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR

                    If TypeOf anfee Is Archiver.ExceptionModel.CompressException Then
                        cr.Logs.Add(New LogModel.LogEntryModel(LogEntryModel.LogId.E_10022, {info.TargetFolder}, {anfee.ToString}, True))
                    Else
                        cr.Logs.Add(New LogModel.LogEntryModel(LogEntryModel.LogId.E_10024, {info.TargetFolder}, {anfee.ToString}, True))
                    End If

                    '例外メッセージを含んで返す
                    cr.Exception = anfee

                Catch ex As OperationCanceledException
                    ' Result is set so the entry recorded in the Finally shows the cancel, then
                    ' rethrown for Work's cancel handling.
                    cr.Result = DefineDataSetCode.CompressStatus.COMPRESS_CANCEL
                    Throw
                Catch ex2 As Exception
                    Dim ex = ex2
                    '例外メッセージを含んで返す
                    cr.Exception = ex
                    cr.Result = DefineDataSetCode.CompressStatus.COMPRESS_ERROR
                    ' Rethrown so Work logs E_10024 and wraps the exception for ErrCB.
                    Throw

                Finally
                    ' Every outcome, including rethrown ones, is sent to the callback and added to
                    ' the list before leaving.
                    If cb IsNot Nothing Then
                        dl.Add(cr)
                    End If
                    CompressFinishs.Add(cr)
                End Try
            End Using
            Return CompressFinishs
        End Function

        ''' <summary>
        ''' Given to the compressor models built by the factory. It turns their log entries into
        ''' CompressProgress notifications on the same progress callback.
        ''' </summary>
        Private NotInheritable Class CompressorHelper
            Implements ICompressorHelper


            Private _dl As DelimitedList(Of LogEntryModel)

            Public Sub New(cb As ProcessCallback.NotificationCallback)
                ' Each batch of log entries is packed into one CompressProgress carrying only
                ' logs, with no result set.
                Dim cbFunc As DelimitedList(Of LogEntryModel).Action =
                    Sub(a As List(Of LogEntryModel))
                        Dim cl As New CommunicationList(Of CompressProgress)
                        Dim cp As New CompressProgress()
                        cp.Logs.AddRange(a)
                        cl.Add(cp)

                        cb.Invoke(cl)
                    End Sub

                _dl = New DelimitedList(Of LogEntryModel)(50, cbFunc)
            End Sub


            ''' <summary>
            ''' Queued in the DelimitedList; LogFlush pushes out whatever has not been delivered
            ''' yet.
            ''' </summary>
            Public Sub AddLog(log As LogEntryModel) Implements ICompressorHelper.AddLog
                _dl.Add(log)
            End Sub

            Public Sub LogFlush() Implements ICompressorHelper.LogFlush
                _dl.Flush()
            End Sub

            ''' <summary>
            ''' Blocks the calling thread for about 5 milliseconds.
            ''' </summary>
            Public Sub Sleep() Implements ICompressorHelper.Sleep
                Using t As Task = Task.Delay(5)
                    t.Wait()
                End Using
            End Sub
        End Class

        ''' <summary>
        ''' Shared, so the lock serializes single compressors across every instance in the process.
        ''' </summary>
        Private Shared _asyncCritical1 As New Object
    End Class
End Namespace
