' Pairs a read value of any type with a DW_DATA_KIND code.
Imports RalroRixUtil.Util.CopyDataStructUtil

Namespace Model
    Public Class ReadObjectResult(Of T)
        Public Property Data As T
        Public Property WmAppMsg As DW_DATA_KIND
    End Class
End Namespace
