Namespace Model.EventArg
''' <summary>
''' Event data that records at construction the object a command came from, exposing it read-only as
''' Parent.
''' </summary>
Public Class CommandEndedEventArgs
    Inherits EventArgs

    Private _parent As Object

    ''' <param name="parent">コマンドの発生源を指定します</param>
    Sub New(parent As Object)
        _parent = parent
    End Sub

    ReadOnly Property Parent As Object
        Get
            Return Me._parent
        End Get
    End Property

End Class
End Namespace
