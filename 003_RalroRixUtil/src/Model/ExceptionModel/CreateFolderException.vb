' Non-fatal error for a folder that could not be created while one file was being processed; the
' message takes the full folder path and only that file's name.
Imports System.IO

Namespace Model.ExceptionModel
  ''' <summary>
  ''' フォルダを作成出来なかった場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class CreateFolderException : Inherits NonFatalErrorException
    Public Sub New(ByVal folderPath As String, ByVal processFilePath As String)
      ' Path.GetFileName shortens the second argument, so C:\in\a.zip becomes a.zip, while
      ' folderPath is passed unchanged.
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("CreateFolderException", folderPath, Path.GetFileName(processFilePath)))
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class
End Namespace
