Namespace Model.Attributes
    ''' <summary>
    ''' モデルのプロパティと対応する DataRow の列プロパティ名 (CopyModelUtil が使用)
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property)>
    Public Class RelateDataColumnAttribute
        Inherits Attribute

        ''' <summary>
        ''' The name is kept exactly as passed; nothing checks here that a DataRow has such a
        ''' column.
        ''' </summary>
        Public Sub New(columnName As String)
            Me.ColumnName = columnName
        End Sub

        ''' <summary>
        ''' Read-only and set only by the constructor, so the mapping cannot change after the
        ''' attribute is applied.
        ''' </summary>
        Public ReadOnly Property ColumnName As String
    End Class
End Namespace
