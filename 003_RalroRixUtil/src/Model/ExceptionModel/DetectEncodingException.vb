' Non-fatal error with a fixed message, looked up under the key "DetectEncodingException" with no
' arguments.
Namespace Model.ExceptionModel
  ''' <summary>
  '''  文字列エンコード自動判別出来なかった場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class DetectEncodingException : Inherits NonFatalErrorException
    Sub New()
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("DetectEncodingException"))
    End Sub
    ''' <summary>
    ''' Deserialization constructor for the Serializable exception.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)

    End Sub

  End Class
End Namespace
