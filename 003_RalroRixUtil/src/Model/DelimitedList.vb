' Buffers items and hands them to a callback in batches. Add appends an item, and once the buffer
' reaches the threshold it passes a copy to the callback and clears. Flush passes whatever
' remains. Dispose flushes pending items, then drops the buffer. Insert and the indexer setter
' change the buffer without triggering the callback.
Namespace Model
''' <summary>
''' 何らかの処理を実行させたい場合によく使うモデル。
''' インスタンスに格納したデータがCountの数に達したらActionに登録している処理を実行する。
''' </summary>
''' <typeparam name="T"></typeparam>
''' <remarks></remarks>
Public Class DelimitedList(Of T)
    Implements IDisposable
    Implements IList(Of T)

    Private _act As Action
    ''' <summary>
    ''' データをいくつまで貯めたら実行するか
    ''' </summary>
    ''' <remarks></remarks>
    Private _count As Integer
    Private _list As List(Of T)
    Private disposed As Boolean

    ''' <summary>
    ''' With a count of 1 or less, every Add fires the callback immediately.
    ''' </summary>
    Sub New(count As Integer, func As Action)
        Me._act = func
        Me._count = count
        Me._list = New List(Of T)
    End Sub

    Public Property Item(index As Integer) As T Implements IList(Of T).Item
        Get
            Return DirectCast(Me._list(index), T)
        End Get
        Set(value As T)
            Me._list(index) = value
        End Set
    End Property

    Public ReadOnly Property Count As Integer Implements ICollection(Of T).Count
        Get
            Return Me._list.Count
        End Get
    End Property

    Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of T).IsReadOnly
        Get
            Return False
        End Get
    End Property

    Public Function IndexOf(item As T) As Integer Implements IList(Of T).IndexOf
        Return Me._list.IndexOf(item)
    End Function

    Public Sub Insert(index As Integer, item As T) Implements IList(Of T).Insert
        Me._list.Insert(index, item)
    End Sub

    Public Sub RemoveAt(index As Integer) Implements IList(Of T).RemoveAt
        Me._list.RemoveAt(index)
    End Sub

    ''' <summary>
    ''' データを追加します。
    ''' 保持しているCount件数以降追加処理を行おうとしたときは保持したデータをデリゲート/ActionのsubAction(処理)に渡します</summary>
    Public Sub Add(item As T) Implements ICollection(Of T).Add
        Me._list.Add(item)
        ' Example: count 3, adding a and b keeps them; adding c calls back with [a, b, c] and
        ' empties the buffer.
        If Me.Count >= Me._count Then
            'キャッシュに積まれたデータをコールバックメソッドへ渡し、キャッシュをクリア
            Me._act(New List(Of T)(Me._list))
            Me.Clear()
        End If
    End Sub

    ''' <summary>
    ''' キャッシュにデータがある場合、すべてアクション実行します
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Flush()
        ' Runs even on an empty buffer, calling back with an empty list; Dispose avoids this by
        ' checking Count first.
        Me._act(New List(Of T)(Me._list))
        Me.Clear()
    End Sub

    Public Delegate Sub Action(args As List(Of T))

    Public Sub Clear() Implements ICollection(Of T).Clear
        Me._list.Clear()
    End Sub

    Public Function Contains(item As T) As Boolean Implements ICollection(Of T).Contains
        Return Me._list.Contains(item)
    End Function

    Public Sub CopyTo(array() As T, arrayIndex As Integer) Implements ICollection(Of T).CopyTo
        Me._list.CopyTo(array, arrayIndex)
    End Sub

    Public Function Remove(item As T) As Boolean Implements ICollection(Of T).Remove
        Return Me._list.Remove(item)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
        Return Me._list.GetEnumerator()
    End Function

    Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.GetEnumerator()
    End Function

    Protected Overridable Sub Dispose(disposing As Boolean)

        If Not Me.disposed Then
            If disposing Then
                If Me.Count > 0 Then
                    Me.Flush()
                End If
            End If

            ' After this, any member that touches the buffer throws NullReferenceException.
            Me._list = Nothing
        End If

        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップコードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
End Namespace
