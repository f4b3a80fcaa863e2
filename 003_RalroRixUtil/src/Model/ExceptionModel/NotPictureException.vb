' Non-fatal error for a file that is not an image, worded under the key "NotPictureException".
Namespace Model.ExceptionModel
  ''' <summary>
  ''' 画像ファイルではなかった場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class NotPictureException : Inherits NonFatalErrorException
    ''' <summary>
    ''' The text is passed to the lookup unchanged, whatever it holds.
    ''' </summary>
    Public Sub New(ByVal str As String)
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("NotPictureException", str))
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)

    End Sub
  End Class
End Namespace
