Imports System.Runtime.ExceptionServices
Imports RalroRixUtil.Model.ExceptionModel

Namespace Util
    Public Class ExceptionUtil
        ''' <summary>
        ''' Throws an error that a worker or dialog kept: Nothing throws nothing, a cancellation is
        ''' thrown as it is (callers catch OperationCanceledException), anything else wrapped in
        ''' FatalException.
        ''' </summary>
        Public Shared Sub ThrowException(ex As Exception)
            If ex Is Nothing Then
                Return
            End If
            If TypeOf ex Is OperationCanceledException Then
                ExceptionDispatchInfo.Capture(ex).Throw()
            End If
            Throw New FatalException(ex)
        End Sub
    End Class
End Namespace
