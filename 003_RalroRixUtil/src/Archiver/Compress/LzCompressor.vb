' Compresses each added file in the lzip format using SharpCompress, appending to a single
' destination file. CreateInstance must run before AddArchiveItem because it opens the shared
' stream. DisposeManagedResouce closes that stream, and the final step does nothing.
Imports System.IO
Imports System.Threading
Imports SharpCompress.Compressors.LZMA

Namespace Archiver.Compress

    Public Class LzCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Public Shared Property IsSingleCompression As Boolean = False

        Private _lzipStream As Stream

        Protected Overrides Sub AddArchiveItem(addFilePath As IO.FileInfo, entryPath As String, ct As CancellationToken)
            Using fs As System.IO.Stream = addFilePath.OpenRead()
                ' Each item gets its own lzip layer over the shared stream, so several items
                ' produce consecutive lzip members.
                Using lzStream As LZipStream = New LZipStream(_lzipStream, SharpCompress.Compressors.CompressionMode.Compress)
                    Try
                        fs.CopyTo(lzStream, DefinitionConstant.COPYTOASYNC_BUFFER_SIZE)
                        ' Only the destination is flushed here. The lzip layer finishes its own
                        ' output when it is disposed at the end of the Using block.
                        _lzipStream.Flush()
                    Catch ex As Exception
                        Throw New ExceptionModel.CompressException(ArchivePath, ex)
                    End Try
                End Using
            End Using
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
        End Sub

        Protected Overrides Sub CreateInstance(archivePath As String)
            ' FileShare.Write lets other handles write to the same file while this stream holds
            ' it.
            _lzipStream = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write)
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _lzipStream.Dispose()
        End Sub
    End Class

End Namespace
