' Plain data for one log entry: its level, a numeric id, displayed and hidden parameter arrays,
' creation time and a code string.
Namespace Model.LogModel
    Public Class LogFileDataModel
        Public Property Level As LogConstant.LogLevel
        Public Property Id As Short
        Public Property Params As String()
        Public Property NonDisplayParams As String()
        Public Property CreateDate As Date
        Public Property SecurityCode As String
    End Class
End Namespace
