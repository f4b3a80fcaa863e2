' Non-fatal error that takes its message text straight from the caller instead of looking it up by
' key, yet is still caught wherever NonFatalErrorException is handled.
Namespace Model.ExceptionModel
  ''' <summary>
  ''' non-Fatal汎用例外
  ''' 
  ''' この例外を利用するなら、定義ファイルにできるだけしておくこと!
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class GenericNonFatalException : Inherits NonFatalErrorException

    ''' <summary>
    ''' メッセージのままに
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal msg As String)
      MyBase.New(msg)
    End Sub

    ''' <summary>
    ''' Deserialization constructor for the Serializable exception.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class
End Namespace
