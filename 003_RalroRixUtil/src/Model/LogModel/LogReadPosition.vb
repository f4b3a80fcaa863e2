' Holds a position in a log as a Long, together with the level, id and a running counter for that
' position.
Namespace Model.LogModel
    Public Class LogReadPosition
        Public Property Postion As Long
        Public Property Level As LogConstant.LogLevel
        Public ReadOnly Property LevelShort As Short
            Get
                ' Returns the Level enum as its underlying number, so this value changes whenever
                ' Level is set.
                Return Me.Level
            End Get
        End Property
        Public Property Id As LogEntryModel.LogId
        Public Property Counter As Long
    End Class
End Namespace
