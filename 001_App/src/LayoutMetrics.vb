' Mutable holder for a row count, a column count and a size, each read and written through a
' get/set method pair. Values are stored as given without checks and stay zero until set.
Imports System.Windows

Public NotInheritable Class LayoutMetrics

    Private mRowCount As Integer

    Private mColumnCount As Integer

    Private mSize As Size

    Public Function GetRowCount() As Integer
        Return mRowCount
    End Function

    Public Sub SetRowCount(value As Integer)
        mRowCount = value
    End Sub

    Public Function GetColumnCount() As Integer
        Return mColumnCount
    End Function

    Public Sub SetColumnCount(value As Integer)
        mColumnCount = value
    End Sub

    Public Function GetSize() As Size
        Return mSize
    End Function

    Public Sub SetSize(value As Size)
        mSize = value
    End Sub

End Class
