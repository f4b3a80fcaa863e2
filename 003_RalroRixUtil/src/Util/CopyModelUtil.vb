Imports System.Data
Imports RalroRixUtil.Model.Attributes
Imports System.Reflection
Imports System.Windows

Namespace Util
Public Class CopyModelUtil
    ''' <summary>
    ''' Creates T with its parameterless constructor, then reads each property tagged with
    ''' RelateDataColumnAttribute from the row property named by ColumnName. The row must expose
    ''' that column as a property. If it does not, GetProperty returns Nothing and the read throws.
    ''' </summary>
    Public Shared Function CreateModel(Of T)(fromRow As DataRow) As T
        Dim dest = Activator.CreateInstance(Of T)()

        For Each mi In dest.GetType.GetProperties
            Dim attribute = mi.GetCustomAttribute(Of RelateDataColumnAttribute)
            If attribute IsNot Nothing Then
                Dim value = fromRow.GetType.GetProperty(attribute.ColumnName).GetValue(fromRow)
                mi.SetValue(dest, value)
            End If
        Next
        Return dest
    End Function

    Public Shared Function UpdateModel(Of T)(fromRow As DataRow, dest As T) As T
        For Each mi In dest.GetType.GetProperties
            Dim attribute = mi.GetCustomAttribute(Of RelateDataColumnAttribute)
            If attribute IsNot Nothing Then
                Dim pi = fromRow.GetType.GetProperty(attribute.ColumnName)
                ' A getter that throws surfaces as TargetInvocationException and is swallowed.
                ' That property of dest keeps its old value, and the remaining properties are
                ' still copied.
                Try
                    Dim value = pi.GetValue(fromRow)
                    mi.SetValue(dest, value)
                Catch ex As TargetInvocationException
                End Try
            End If
        Next
        Return dest
    End Function

    ''' <summary>
    ''' This is the reverse of CreateModel: tagged properties of source are written into the row
    ''' properties named by ColumnName.
    ''' </summary>
    Public Shared Sub CopyModelToRow(source As Object, dest As DataRow)
        For Each mi In source.GetType.GetProperties
            Dim attribute = mi.GetCustomAttribute(Of RelateDataColumnAttribute)
            If attribute IsNot Nothing Then
                Dim pi = dest.GetType.GetProperty(attribute.ColumnName)
                Dim value = mi.GetValue(source)
                pi.SetValue(dest, value)
            End If
        Next
    End Sub
End Class
End Namespace
