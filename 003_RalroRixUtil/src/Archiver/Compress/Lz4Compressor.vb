' Writes each added file as an LZ4-compressed stream onto one destination file. CreateInstance
' opens the destination, AddArchiveItem compresses each file through a fresh compressor layer, and
' DisposeManagedResouce closes the destination. The final step does nothing.
Imports System.Threading

Namespace Archiver.Compress

    Public Class Lz4Compressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Public Shared Property IsSingleCompression As Boolean = False

        Private _lz4Dest As System.IO.Stream

        Protected Overrides Sub CreateInstance(archivePath As String)
            _lz4Dest = New System.IO.FileStream(archivePath, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
        End Sub

        Protected Overrides Sub AddArchiveItem(addFilePath As System.IO.FileInfo, entryPath As String, ct As CancellationToken)
            Using fs As System.IO.Stream = addFilePath.OpenRead()
                ' A new compressor wraps the shared destination for each item, so every file
                ' becomes its own LZ4 stream, placed back to back.
                Using lz4Steram As lz4.LZ4Stream = lz4.LZ4Stream.CreateCompressor(_lz4Dest, lz4.LZ4StreamMode.Write)
                    Try
                        fs.CopyTo(lz4Steram, DefinitionConstant.COPYTOASYNC_BUFFER_SIZE)
                        ' The compressor is flushed first and the destination second, so buffered
                        ' output reaches the file before the layer is disposed.
                        lz4Steram.Flush()
                        _lz4Dest.Flush()
                    Catch ex As Exception
                        Throw New ExceptionModel.CompressException(ArchivePath, ex)
                    End Try
                End Using
            End Using
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _lz4Dest.Dispose()
        End Sub
    End Class

End Namespace
