' A non-fatal error whose localized message is built from the archive name and the full path. The
' second constructor restores the exception during deserialization.
Namespace Archiver.ExceptionModel

    <Serializable>
    Public Class AncestorDirectoryException : Inherits Model.ExceptionModel.NonFatalErrorException
        Public Sub New(archiveName As String, fullPath As String)
            MyBase.New(RalroRixUtil.Util.XmlMessageUtil.GetMessageAsAid(CSTR_MES_ANCESTOR_DIRECTORY, {archiveName, fullPath}))
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

End Namespace
