' Non-fatal error for a file or folder that failed to load; its message uses the key
' "EntryErrorException" with the whole path.
Namespace Model.ExceptionModel
  ''' <summary>
  ''' 内容であるファイルやフォルダーを読み込みエラーがあった場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class EntryErrorException
    Inherits NonFatalErrorException

    Public Sub New(ByVal fileFolderPath As String)
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("EntryErrorException", fileFolderPath))
    End Sub

    ''' <summary>
    ''' Deserialization constructor for the Serializable exception.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class
End Namespace
