Namespace Model
    ''' <summary>
    ''' プロセス間でやり取りするデータの基底
    ''' </summary>
    <Serializable>
    Public Class CommunicationDataModel
        ''' <summary>送信元プロセスのID</summary>
        Public Property PID As Integer = System.Diagnostics.Process.GetCurrentProcess().Id
        ''' <summary>処理単位の識別子</summary>
        Public Property TaskID As Guid = Guid.NewGuid()
    End Class

    ''' <summary>
    ''' プロセス間でまとめて送るデータの一覧
    ''' </summary>
    <Serializable>
    Public Class CommunicationList(Of T)
        Inherits CommunicationDataModel
        Implements IEnumerable(Of T)

        ''' <summary>
        ''' The list this object owns; being private, it is reached only through Add, Count and
        ''' enumeration, and it is serialized along with the object.
        ''' </summary>
        Private ReadOnly _items As List(Of T)

        Public Sub New()
            _items = New List(Of T)
        End Sub

        Public Sub New(items As List(Of T))
            ' Copies the given list, so later changes to the caller's list do not reach this
            ' object; a Nothing argument makes the List constructor throw ArgumentNullException.
            _items = New List(Of T)(items)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Sub Add(item As T)
            _items.Add(item)
        End Sub

        ''' <summary>
        ''' Enumerates in the order of Add; calling Add during a For Each makes the List enumerator
        ''' throw InvalidOperationException.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        ''' <summary>
        ''' The non-generic interface gets the same enumerator, so untyped callers see the same
        ''' items.
        ''' </summary>
        Private Function GetEnumeratorObject() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class
End Namespace
