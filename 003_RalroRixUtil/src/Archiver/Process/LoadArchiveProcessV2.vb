' Loads an archive on a thread-pool task. It casts the argument to an ArchiveItemModel, stamps it
' with the current process id and a new log list, and posts a preparation entry to the task
' controller. It then builds a model from the item's Parent path and stores it in the shared
' dictionary under TaskID, disposing any earlier entry. FinishCB receives the item only if every
' step succeeds; exceptions end the returned task.
Imports System.Collections.Concurrent
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.My.Resources
Imports RalroRixUtil.Util

Namespace Archiver.Process
''' <summary>
''' 用来【初始化】一个压缩包实例，因为API.ArchivedFileList和API.ArchiveDirectoryStructure是重量级的属性，会抽取压缩包的大部分索引信息，创建实例后，这两个值将会被缓存
''' </summary>
''' <remarks>带编码信息的版本</remarks>
Public Class LoadArchiveProcessV2 : Implements IProcessAsync
    Private _tasks As ConcurrentBag(Of Task)
    Private _loadedArchives As ConcurrentDictionary(Of Guid, AbstractArchiveModel)

    Public Sub New(load As ConcurrentDictionary(Of Guid, AbstractArchiveModel), tasks As ConcurrentBag(Of Task))
        _loadedArchives = load
        _tasks = tasks
    End Sub

    Public Function Work(arg As Object, ct As CancellationToken, cbs As ProcessCallback) As Task Implements IProcessAsync.Work
        ' 初始化压缩包的实例
        Return Task.Run(
            Async Function()
                ' arg must hold an ArchiveItemModel, or this conversion fails before any work
                ' starts.
                Dim fmx As ArchiveItemModel = arg
                Dim item As AbstractFileModel
                fmx.PID = System.Diagnostics.Process.GetCurrentProcess().Id
                fmx.Logs = New List(Of LogModel.LogEntryModel)
                Dim n As New TaskOneModel(fmx.TaskID) With {
                    .WorkUnit = fmx.TaskID.ToString,
                    .WorkDetail = XmlMessageUtil.GetMessageAsAid(ApplicationResource.ExtractProcessInPreparation)
                }
                TaskControllModel.GetInstance.OutputTask(n)
                ' 绕开一些缓存
                If _loadedArchives.ContainsKey(fmx.TaskID) Then _loadedArchives(fmx.TaskID).Dispose()
                item = ExtractModelFactory.Create(fmx.Parent, IO.Path.GetDirectoryName(fmx.Parent), fmx.Row, True, True)
                ' A non-archive file ends the task with NotArchiverException, and FinishCB is not
                ' called.
                If Not TypeOf item Is AbstractArchiveModel Then
                    Throw New Model.ExceptionModel.NotArchiverException(item.FilePath)
                End If
                If _loadedArchives.ContainsKey(fmx.TaskID) Then
                    _loadedArchives(fmx.TaskID) = CType(item, AbstractArchiveModel)
                Else
                    ' TryAdd fails if another task added the same key after the check above. In
                    ' that case the entry is overwritten. Otherwise the add is retried every 5 ms.
                    While Not _loadedArchives.TryAdd(fmx.TaskID, CType(item, AbstractArchiveModel))
                        If _loadedArchives.ContainsKey(fmx.TaskID) Then
                            _loadedArchives(fmx.TaskID) = CType(item, AbstractArchiveModel)
                            Exit While
                        End If
                        Await Task.Delay(5)
                    End While
                End If
                If cbs.FinishCB IsNot Nothing Then cbs.FinishCB.Invoke(fmx)
            End Function)
    End Function
End Class

End Namespace
