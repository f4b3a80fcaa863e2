' Non-fatal error raised when extraction fails, worded under the key
' "ExtractProcessingFailException" with the archive's file name.
Imports System.IO

Namespace Model.ExceptionModel
  ''' <summary>
  ''' 解凍処理中にエラーがあった場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class ExtractProcessingFailException : Inherits NonFatalErrorException
    Public Sub New(ByVal filePath As String)
      ' Only the name is passed, so D:\x\b.rar is reported as b.rar.
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("ExtractProcessingFailException", Path.GetFileName(filePath)))
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)

    End Sub

  End Class
End Namespace
