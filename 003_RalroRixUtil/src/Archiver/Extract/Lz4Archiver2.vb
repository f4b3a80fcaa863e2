' Treats an .lz4 file as an archive holding a single item. GetEntries exposes one GeneralEntry for
' the whole file, and GetStream streams the decompressed bytes of the archiver's own stream into a
' stream supplied by the caller. NeedDoubleExtract asks for a second pass when HasTar finds a tar
' inside. IsArchive accepts a file only if a decompressor can read its first byte.
Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Util
Imports lz4

Namespace Archiver.Extract
    Public Class Lz4Archiver2
        Inherits AbstractArchiveModel
        Implements ISingleFileExtract

        Public Shared ReadOnly SupportExtentions() As String = {LZ4_EXT}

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
                ' Unlike GZipArchiver, no extension check applies here; only HasTar decides.
                If HasTar() Then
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
            Try
                Using fs = StreamUtil.FileReadStream(filePath, _useMemStm)
                    Using lzhamStream = LZ4Stream.CreateDecompressor(fs, LZ4StreamMode.Read, False)
                        ' Decoding a single byte is enough to make a non-LZ4 header throw, and the
                        ' Catch below turns that into UnRecognizableFileException.
                        Dim b As Byte = CByte(lzhamStream.ReadByte())
                    End Using
                End Using
            Catch ex As Exception
                Throw New UnRecognizableFileException(filePath)
            End Try
        End Sub

        Public Overrides Function Clone() As Object
            ' The copy reuses the path, current path, data row and parent, but gets no password
            ' and has execTest and useMemStm set to False.
            Return New Lz4Archiver2(_fileFullPath, _currentPath, Nothing, _dataRow, False, False) With {.ArchiverParent = ArchiverParent}
        End Function

        Public Async Function GetStream(stream As Stream, ct As CancellationToken) As Task Implements ISingleFileExtract.GetStream
            ' Rewound so each call decompresses from the start of the LZ4 stream.
            Me.Stream.Position = 0
            ' leaveOpen True keeps the archiver's stream open after the decompressor is disposed;
            ' bytes are copied in 10,000-byte blocks, and the token can cancel between them.
            Using decompressor = LZ4Stream.CreateDecompressor(Me.Stream, LZ4StreamMode.Read, True)
                Await decompressor.CopyToAsync(stream, 10000, ct)
            End Using
        End Function

        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' Built once with a single GeneralEntry; a null or empty list is rebuilt, and the code
            ' page is unused.
            If _singleFileEntryList Is Nothing OrElse
                (_singleFileEntryList IsNot Nothing AndAlso _singleFileEntryList.Count = 0) Then
                _singleFileEntryList = New List(Of AbstractEntry)
                _singleFileEntryList.Add(New GeneralEntry(Me))
            End If
            Return _singleFileEntryList
        End Function

    End Class
End Namespace
