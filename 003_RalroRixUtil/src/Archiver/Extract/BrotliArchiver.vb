' Handles a single Brotli-compressed file through BrotliCompression. It shows up as one
' GeneralEntry, takes no password, and is decompressed to a caller's stream. If requested,
' construction first decodes the whole file in IsArchive as a validity check. GetStream later
' decodes again from the stream the base class opened. Only a ".tar" part in the name makes
' NeedDoubleExtract true.
Imports System.IO
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Archiver.Util
Imports RalroRixUtil.Model
Imports RalroRixUtil.Util

Namespace Archiver.Extract
    Public Class BrotliArchiver
        Inherits AbstractArchiveModel
        Implements ISingleFileExtract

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

        Public Shared ReadOnly SupportExtentions As String() = {".br"}

        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                ' Relies only on HasTar. For example, "site.tar.br" gives True and "site.br" gives
                ' False.
                If HasTar() Then
                    Return True
                End If
                Return False
            End Get
        End Property

        Public Overrides Sub SetPassword(password As String)

        End Sub

        Protected Overrides Sub InstanceDispose()

        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            Try
                ' The check decodes the entire file into memory and throws the result away. Memory
                ' use grows with the decompressed size, and a large valid file is fully decoded
                ' twice: once here and once in GetStream.
                Using outStm As New MemoryStream()
                    ' Opens its own stream, because this runs from the base constructor before the
                    ' model's stream exists.
                    Using inStm = StreamUtil.FileReadStream(filePath, _useMemStm)
                        BrotliCompression.Decompress(inStm, outStm, True)
                    End Using
                End Using
            Catch ex As Exception
                ' Any decode or I/O failure is reported as UnRecognizableFileException, and the
                ' original exception is dropped.
                Throw New Archiver.ExceptionModel.UnRecognizableFileException(filePath)
            End Try
        End Sub

        Public Async Function GetStream(stream As System.IO.Stream, ct As Threading.CancellationToken) As Task Implements ISingleFileExtract.GetStream
            ' Rewinding lets repeated calls decode from the start of the file.
            Me.Stream.Position = 0
            ' BrotliCompression.Decompress runs synchronously, so it is pushed to the thread pool
            ' to keep the awaiting caller from blocking.
            Await Task.Run(
                Sub()
                    BrotliCompression.Decompress(Me.Stream, stream, False)
                End Sub)
        End Function

        Public Overrides Function Clone() As Object
            ' Passing execTest False skips the full trial decode. The clone opens its own stream,
            ' keeps ArchiverParent, and rebuilds its entry list on demand.
            Return New BrotliArchiver(_fileFullPath, _currentPath, Nothing, _dataRow, False) With {.ArchiverParent = ArchiverParent}
        End Function

        Private _entries As List(Of AbstractEntry)
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' codePage is ignored. One GeneralEntry is created on first use and cached, and it is
            ' created again only if the returned list was emptied.
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                _entries.Add(New GeneralEntry(Me))
            End If
            Return _entries
        End Function

    End Class
End Namespace
