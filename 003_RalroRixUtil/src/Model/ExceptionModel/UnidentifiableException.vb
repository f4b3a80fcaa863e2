' Non-fatal error for a file without an identifying header, worded under the key
' "UnidentifiableException" with the path.
Namespace Model.ExceptionModel
  ''' <summary>
  ''' 識別ヘッダーがない場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class UnidentifiableException
    Inherits NonFatalErrorException

    Public Sub New(ByVal filePath As String)
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("UnidentifiableException", filePath))
    End Sub

    ''' <summary>
    ''' Deserialization constructor for the Serializable exception.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class
End Namespace
