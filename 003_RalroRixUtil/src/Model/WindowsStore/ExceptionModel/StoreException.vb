' Wraps a message and inner exception as a serializable non-fatal error, adding nothing beyond the
' base class.
Namespace Model.WindowsStore.ExceptionModel
    ''' <summary>
    ''' Store异常
    ''' </summary>
    <Serializable> _
    Public Class StoreException : Inherits RalroRixUtil.Model.ExceptionModel.NonFatalErrorException
        Public Sub New(ByVal str As String, innerException As Exception)
            MyBase.New(str, innerException)
        End Sub
    End Class
End Namespace
