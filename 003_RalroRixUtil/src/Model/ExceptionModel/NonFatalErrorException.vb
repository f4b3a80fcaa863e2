' MustInherit base for user-facing errors. Every non-fatal exception class in this namespace
' derives from it, so a single catch handles them all, while FatalException lies on a separate
' branch.
Namespace Model.ExceptionModel
  ''' <summary>
  ''' ユーザー的エラー
  ''' 
  ''' この例外を安受け入れ場所では処理するべき!
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public MustInherit Class NonFatalErrorException : Inherits ApplicationException
    Public Sub New(ByVal str As String)
      MyBase.New(str)
    End Sub
    ''' <summary>
    ''' Keeps the underlying cause as InnerException next to the message.
    ''' </summary>
    Public Sub New(ByVal str As String, ByVal innerException As Exception)
      MyBase.New(str, innerException)
    End Sub
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)

    End Sub
  End Class
End Namespace
