' Non-fatal error for an entry that is already registered; only the file name, not its folder,
' goes into the message under the key "DuplicationEntryException".
Imports System.IO

Namespace Model.ExceptionModel
  ''' <summary>
  ''' 内容であるファイルがもう登録されている場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class DuplicationEntryException : Inherits NonFatalErrorException
    Public Sub New(ByVal filePath As String)
      ' C:\work\a.zip is reported as a.zip; a path ending in a separator gives an empty name.
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("DuplicationEntryException", Path.GetFileName(filePath)))
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class
End Namespace
