' Keeps one shared, bindable list of task models plus a set of task IDs already added, both
' guarded by one lock object. OutputTask either appends a new task or copies changed WorkUnit and
' WorkDetail onto the listed task with the same TaskId, and RemoveOutputTask drops the task from
' both.
Imports System.Windows.Data


Namespace Model
    Public Class TaskControllModel
        '终极想法-任务控制器！
        Private lockObj As New Object
        Private _outputTaskID As HashSet(Of String)
        Private ReadOnly _taskList As New ObjectModel.ObservableCollection(Of TaskOneModel)
        Private Sub New() '设计为单例模式
            '数据源加锁
            BindingOperations.EnableCollectionSynchronization(_taskList, lockObj)
            _outputTaskID = New HashSet(Of String)() '记录输出过的任务
        End Sub
        Public ReadOnly Property TaskList As ObjectModel.ObservableCollection(Of TaskOneModel)
            Get
                Return _taskList
            End Get
        End Property
        Private Shared _instance As TaskControllModel
        Public Shared Function GetInstance() As TaskControllModel
            If _instance Is Nothing Then _instance = New TaskControllModel()
            Return _instance
        End Function
        '输出任务（加入），只有任务内容改变的时候才通知
        Public Sub OutputTask(task As TaskOneModel)
            '如果是后台,则不输出
            If Setting.ExecuteFileConfig.GetInstance().IsWindowStatusMin = True Then Return
            SyncLock lockObj
                '判断是输出还是修改
                If _outputTaskID.Contains(task.TaskId.ToString()) Then
                    '则看是否需要修改
                    Dim tmp As TaskOneModel = Nothing '临时记录该任务的副本
                    ' Search the list by TaskId, since the ID set only shows the task was once
                    ' output.
                    For i As Integer = 0 To _taskList.Count - 1
                        If _taskList(i) IsNot Nothing Then
                            If task.TaskId.Equals(_taskList(i).TaskId) Then
                                tmp = _taskList(i)
                                Exit For
                            End If
                        End If
                    Next
                    '如果该任务已经不在list了，则不做修改了
                    If tmp IsNot Nothing Then
                        ' Assigning only on difference avoids raising PropertyChanged for
                        ' unchanged text; the incoming object itself is never stored.
                        If Not tmp.WorkUnit.Equals(task.WorkUnit) Then
                            tmp.WorkUnit = task.WorkUnit
                        End If
                        If Not tmp.WorkDetail.Equals(task.WorkDetail) Then
                            tmp.WorkDetail = task.WorkDetail
                        End If
                    End If
                Else
                    '否则为输出
                    _taskList.Add(task)
                    _outputTaskID.Add(task.TaskId.ToString()) '将该ID记录下来
                End If
            End SyncLock
        End Sub
        Public Sub RemoveOutputTask(task As TaskOneModel)
            SyncLock lockObj '移除
                If _outputTaskID.Contains(task.TaskId.ToString) Then
                    ' TaskOneModel does not override Equals, so only this exact instance leaves
                    ' the list, while its ID is dropped either way.
                    _taskList.Remove(task)
                    _outputTaskID.Remove(task.TaskId.ToString())
                End If
            End SyncLock
        End Sub
    End Class
End Namespace
