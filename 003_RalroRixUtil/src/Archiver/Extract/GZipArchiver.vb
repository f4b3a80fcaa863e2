' Treats a gzip or tgz file as an archive holding a single item. GetEntries exposes one
' GeneralEntry for the whole file, and GetStream decompresses the archiver's own stream into a
' stream supplied by the caller. IsArchive validates the file by trying to inflate its start.
' NeedDoubleExtract reports when the output is a tar to be opened again. Passwords do not apply.
Imports System.IO
Imports System.IO.Compression
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Util

Namespace Archiver.Extract
    Public Class GZipArchiver
        Inherits AbstractArchiveModel
        Implements ISingleFileExtract

        Public Shared ReadOnly SupportExtentions() As String = {GZIP_EXT, TGZ_EXT}

        Private _singleFileEntryList As List(Of AbstractEntry)

        Public Sub New(FilePath As String,
                       currentPath As String,
                       password As String,
                       dataRow As Model.Extract.ItemModel.ArchiveInfoModel,
                       execTest As Boolean,
                       Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
        End Sub

        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsEnabled As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property IsSupportArchiveViewer As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                ' A .tgz name counts even when HasTar does not report a tar.
                If HasTar() OrElse Path.GetExtension(FileName).ToLower.Equals(TGZ_EXT) Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        Public Overrides Sub SetPassword(password As String)
            'nop
        End Sub

        Protected Overrides Sub InstanceDispose()
            'nop
        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            ' Reading up to 81,920 bytes forces header parsing and some inflation; any error,
            ' including a bad header, becomes UnRecognizableFileException.
            Using fs = StreamUtil.FileReadStream(filePath, _useMemStm)
                Try
                    ' leaveOpen True leaves fs to be closed by its own Using block.
                    Using gzipStream = New GZipStream(fs, CompressionMode.Decompress, True)
                        Dim buffer(1024 * 80 - 1) As Byte
                        gzipStream.Read(buffer, 0, buffer.Length)
                    End Using
                Catch ex As Exception
                    Throw New ExceptionModel.UnRecognizableFileException(filePath)
                End Try
            End Using
        End Sub

        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

        Public Async Function GetStream(stream As Stream, ct As CancellationToken) As Task Implements ISingleFileExtract.GetStream
            ' Rewound so every call decompresses from the gzip header even if the stream was read
            ' before.
            Me.Stream.Position = 0
            ' leaveOpen True keeps the archiver's stream usable after this call; the copy uses 80
            ' KB buffers and honours the token.
            Using gz As New GZipStream(Me.Stream, CompressionMode.Decompress, True)
                Await gz.CopyToAsync(stream, 80 * 1024, ct)
                Await gz.FlushAsync(ct)
            End Using
        End Function

        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' The single entry is created once and reused; a null or emptied list is rebuilt, and
            ' the code page is ignored.
            If _singleFileEntryList Is Nothing OrElse _singleFileEntryList IsNot Nothing AndAlso _singleFileEntryList.Count = 0 Then
                _singleFileEntryList = New List(Of AbstractEntry)
                _singleFileEntryList.Add(New GeneralEntry(Me))
            End If
            Return _singleFileEntryList
        End Function

    End Class
End Namespace
