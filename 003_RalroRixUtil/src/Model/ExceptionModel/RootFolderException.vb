' Non-fatal error for a faulty root folder, worded under the key "RootFolderException" with the
' path as given.
Namespace Model.ExceptionModel
  ''' <summary>
  ''' ルートフォルダーがエラーがあった場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class RootFolderException : Inherits NonFatalErrorException

    Public Sub New(ByVal fileFolderPath As String)
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("RootFolderException", fileFolderPath))
    End Sub

    ''' <summary>
    ''' Rebuilds the exception from serialized data.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)

    End Sub

  End Class
End Namespace
