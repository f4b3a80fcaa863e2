' Handles a single bzip2-compressed file through SharpCompress's BZip2Stream. The file shows up as
' one GeneralEntry, takes no password, and its content is decompressed to a caller's stream. When
' requested, a trial decode in IsArchive rejects non-bzip2 input during construction. GetStream
' later decodes from the stream the base class opened. NeedDoubleExtract tells callers that the
' decompressed output is itself to be extracted again.
Imports System.IO
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model
Imports RalroRixUtil.Util
Imports SharpCompress

Namespace Archiver.Extract
    Public Class BZip2Archiver
        Inherits AbstractArchiveModel
        Implements ISingleFileExtract

        ''' <summary>
        ''' The password argument is not used, and Clone passes Nothing for it.
        ''' </summary>
        Sub New(FilePath As String, currentPath As String, password As String,
                dataRow As Model.Extract.ItemModel.ArchiveInfoModel, execTest As Boolean, Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
        End Sub

        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return ARCHIVE_TYPE.OTHER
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

        Public Shared ReadOnly SupportExtentions As String() = {".bz", ".bz2", ".tbz", ".tbz2"}

        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                ' The extension is lowercased before the lookup. For example, "backup.tar.bz2"
                ' passes HasTar, "notes.bz2" and "x.TBZ" match the list, and "notes.bz" gives
                ' False.
                If HasTar() OrElse _specificCommpressdExnt.Contains(System.IO.Path.GetExtension(FileName).ToLower) Then
                    Return True
                End If
                Return False
            End Get
        End Property

        Private ReadOnly _specificCommpressdExnt As String() = {".bz2", ".tbz", ".tbz2"}

        Public Overrides Sub SetPassword(password As String)

        End Sub

        Protected Overrides Sub InstanceDispose()

        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            Try
                ' Opens its own stream, because this runs from the base constructor before the
                ' model's stream exists.
                Using instm = StreamUtil.FileReadStream(filePath, _useMemStm)
                    ' 圧縮ストリームでラップする 
                    Using stm As New Compressors.BZip2.BZip2Stream(instm, Compressors.CompressionMode.Decompress, True)
                        ' A VB array declared r(1024) holds 1025 bytes. One read is enough for the
                        ' decoder to parse the bzip2 header and fail on foreign data. The byte
                        ' count returned by Read is not checked.
                        Dim r(1024) As Byte
                        stm.Read(r, 0, r.Length)
                    End Using
                End Using
            Catch
                ' Any failure during open or decode becomes UnRecognizableFileException, and the
                ' original exception is not attached.
                Throw New Archiver.ExceptionModel.UnRecognizableFileException(filePath)
            End Try
        End Sub

        Public Overrides Function Clone() As Object
            ' Passing execTest False skips the trial decode. The clone opens a fresh stream, keeps
            ' ArchiverParent, and starts with no cached entries.
            Return New BZip2Archiver(_fileFullPath, _currentPath, Nothing, _dataRow, False) With {.ArchiverParent = ArchiverParent}
        End Function

        Public Async Function GetStream(stream As System.IO.Stream, ct As Threading.CancellationToken) As Task Implements ISingleFileExtract.GetStream

            ' Rewinding lets GetStream be called more than once and always decode from the first
            ' byte.
            Me.Stream.Position = 0
            ' 圧縮ストリームでラップする 
            Using stm As New Compressors.BZip2.BZip2Stream(Me.Stream, Compressors.CompressionMode.Decompress, True)
                ' Copies with an 81920-byte buffer and passes the cancellation token to the copy.
                Await stm.CopyToAsync(stream, 81920, ct)
            End Using

        End Function

        Private _entries As List(Of AbstractEntry)
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' codePage is ignored. The single entry is built on first call and the same list is
            ' returned afterwards; it is built again if a caller has emptied that list.
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                _entries.Add(New GeneralEntry(Me))
            End If
            Return _entries
        End Function

    End Class
End Namespace
