' Non-fatal error for a file in an unsupported format, worded under the key "NotArchiverException"
' with the file name only.
Imports System.IO

Namespace Model.ExceptionModel
  ''' <summary>
  ''' 対応形式ではない
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class NotArchiverException
    Inherits NonFatalErrorException
    Public Sub New(ByVal filePath As String)
      ' C:\in\doc.txt is reported as doc.txt.
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("NotArchiverException", System.IO.Path.GetFileName(filePath)))
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)

    End Sub
  End Class
End Namespace
