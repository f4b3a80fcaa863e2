' Compresses each added file with Snappy onto one destination file that stays open across items.
' CreateInstance opens the file, AddArchiveItem wraps it for each item, AddArchiveLastProcess
' flushes it, and DisposeManagedResouce closes it.
Imports System.IO
Imports System.IO.Compression
Imports System.Threading
Imports Snappy

Namespace Archiver.Compress

    Public Class SnappyCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Private _snappyStream As Stream

        Public Shared Property IsSingleCompression As Boolean = False

        Protected Overrides Sub CreateInstance(archivePath As String)
            _snappyStream = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.Write)
        End Sub

        Protected Overrides Sub AddArchiveItem(addFilePath As FileInfo, entryPath As String, ct As CancellationToken)
            Using fs As Stream = addFilePath.OpenRead()
                ' The true argument keeps the destination open when this per-item layer is
                ' disposed. Later items and the final flush therefore still have a usable stream.
                Using snapStream As SnappyStream = New SnappyStream(_snappyStream, CompressionMode.Compress, True)
                    Try
                        fs.CopyTo(snapStream, DefinitionConstant.COPYTOASYNC_BUFFER_SIZE)
                    Catch ex As Exception
                        Throw New ExceptionModel.CompressException(ArchivePath, ex)
                    End Try
                End Using
            End Using
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
            ' The flush happens once, after all items, and pushes any buffered destination bytes
            ' to disk before disposal.
            _snappyStream.Flush()
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _snappyStream.Dispose()
        End Sub
    End Class

End Namespace
