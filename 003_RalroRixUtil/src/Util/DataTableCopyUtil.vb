' Empties a target DataTable, then refills it with new rows whose values are copied by column name
' from a source table.
Namespace Util
Public Class DataTableCopyUtil

    ''' <summary>
    ''' AからBにコピー
    ''' </summary>
    ''' <param name="copyFrom">コピー元テーブルA</param>
    ''' <param name="copyTo">コピー先テーブルB</param>
    Public Shared Sub CopyTable(ByVal copyFrom As DataTable, ByVal copyTo As DataTable)
        copyTo.Clear()

        For Each r As DataRow In copyFrom.Rows
            Dim row As DataRow = copyTo.NewRow
            For Each c As DataColumn In copyFrom.Columns
                ' copyTo must have a column for each source column name or this indexer throws;
                ' copyTo columns not in copyFrom keep the defaults NewRow gave them.
                row(c.ColumnName) = r(c.ColumnName)
            Next
            copyTo.Rows.Add(row)
        Next
    End Sub


End Class
End Namespace
