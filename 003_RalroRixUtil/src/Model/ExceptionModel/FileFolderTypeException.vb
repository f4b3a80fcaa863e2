' Non-fatal error for an item of the wrong kind, with one constructor per kind. A FileInfo is
' reported by its bare Name under the key "FileFolderTypeException", and a DirectoryInfo by its
' FullName under the key "FolderTypeException".
Imports System.IO
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.ExceptionModel.FileFolderTypeException
Imports RalroRixUtil.Util

Namespace Model.ExceptionModel
  ''' <summary>
  ''' フォルダかファイルじゃない 
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class FileFolderTypeException : Inherits NonFatalErrorException

    Public Sub New(ByVal fileInstance As FileInfo)
      ' The argument is read before the base constructor runs, so passing Nothing raises
      ' NullReferenceException instead of this exception.
      MyBase.New(XmlMessageUtil.GetMessageAsAid("FileFolderTypeException", fileInstance.Name))
    End Sub

    Public Sub New(ByVal folderInstance As DirectoryInfo)
      MyBase.New(XmlMessageUtil.GetMessageAsAid("FolderTypeException", folderInstance.FullName))
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Nested two-member enumeration naming the File and Folder cases.
    ''' </summary>
    Enum ErrorType
      File
      Folder
    End Enum
  End Class
End Namespace
