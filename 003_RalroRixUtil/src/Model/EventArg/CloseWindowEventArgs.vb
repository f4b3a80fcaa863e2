Namespace Model.EventArg
''' <summary>
''' Event data carrying one Boolean, ReturnValue, which is False until set.
''' </summary>
Public Class CloseWindowEventArgs
    Inherits EventArgs
    Property ReturnValue As Boolean
End Class
End Namespace
