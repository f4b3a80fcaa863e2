' Fatal error that keeps the caller's text as its message, with no key lookup and no inner
' exception.
Namespace Model.ExceptionModel
  ''' <summary>
  ''' Genericな致命的エラー
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class GenericFatalException : Inherits FatalException
    ''' <summary>
    ''' メッセージのままに
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal msg As String)
      ' Reaches the protected FatalException constructor, which exists for this use.
      MyBase.New(msg)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)

    End Sub
  End Class
End Namespace
