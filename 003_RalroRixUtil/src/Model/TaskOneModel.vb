' Holds one task's fixed identity and creation time plus two editable text fields. It raises
' PropertyChanged for WorkUnit and WorkDetail so that bound views refresh when new values are
' copied in.
Imports System.ComponentModel

Namespace Model
    Public Class TaskOneModel
        Implements INotifyPropertyChanged
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        'ReadOnly
        Private ReadOnly _taskID As Guid
        Private ReadOnly _time As Date
        'ReadWrite
        Private _workUnit As String
        Private _workDetail As String
        Sub New(taskID As Guid)
            _taskID = taskID
            ' Time comes from the local clock at construction, not when the task is first shown.
            _time = Date.Now
        End Sub
        Public ReadOnly Property TaskId As Guid
            Get
                Return _taskID
            End Get
        End Property
        Public ReadOnly Property Time As Date
            Get
                Return _time
            End Get
        End Property
        Public Property WorkUnit As String
            Get
                Return _workUnit
            End Get
            Set(value As String)
                _workUnit = value
                ' The event fires on every set, even for an unchanged value, and the name string
                ' must match the property for bindings to react.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("WorkUnit"))
            End Set
        End Property

        Public Property WorkDetail As String
            Get
                Return _workDetail
            End Get
            Set(value As String)
                _workDetail = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("WorkDetail"))
            End Set
        End Property
    End Class
End Namespace
