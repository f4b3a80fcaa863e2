' An unrecognizable-file error whose localized message names only the file part of the path, while
' the full path goes to the base class.
Namespace Archiver.ExceptionModel

    <Serializable>
    Public Class ArchiveDataErrorException : Inherits UnRecognizableFileException
        Public Sub New(fullPath As String, ex As Exception)
            ' For "C:\data\x.7z", the message receives "x.7z".
            MyBase.New(fullPath, RalroRixUtil.Util.XmlMessageUtil.GetMessageAsAid(CSTR_MES_ARCHIVE_DATA_IS_ERROR, {IO.Path.GetFileName(fullPath)}))
        End Sub

        Public Sub New(fullPath As String)
            MyBase.New(fullPath, RalroRixUtil.Util.XmlMessageUtil.GetMessageAsAid(CSTR_MES_ARCHIVE_DATA_IS_ERROR, {IO.Path.GetFileName(fullPath)}))
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

End Namespace
