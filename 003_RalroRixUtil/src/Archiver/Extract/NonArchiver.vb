Imports RalroRixUtil.Model.Extract.ItemModel

Namespace Archiver.Extract
    ''' <summary>
    ''' A file whose extension no archive model supports. It is opened as a plain file and has no
    ''' entries.
    ''' </summary>
    Public Class NonArchiver
        Inherits AbstractFileModel

        Public Sub New(FilePath As String, currentPath As String, row As ArchiveInfoModel, execTest As Boolean, useMemStm As Boolean)
            MyBase.New(FilePath, currentPath, row, execTest, useMemStm)
        End Sub

        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return ARCHIVE_TYPE.OTHER
            End Get
        End Property

        Public Overrides ReadOnly Property IsSupportArchiveViewer As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub InstanceDispose()
        End Sub

        ''' <summary>
        ''' Any file is accepted; there is no format to test.
        ''' </summary>
        Protected Overrides Sub IsArchive(filePath As String)
        End Sub
    End Class
End Namespace
