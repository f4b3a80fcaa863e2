' Compresses each added file as a gzip stream written onto one destination file. The base class
' drives the order of calls: CreateInstance opens the destination, AddArchiveItem runs once per
' file, AddArchiveLastProcess has nothing to finish, and DisposeManagedResouce closes the
' destination.
Imports System.IO.Compression
Imports System.IO
Imports System.Threading

Namespace Archiver.Compress

    Public Class GzipCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Public Shared Property IsSingleCompression As Boolean = False

        Private _gzipDest As Stream

        Protected Overrides Sub CreateInstance(archivePath As String)
            _gzipDest = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.Write)
        End Sub

        Protected Overrides Sub AddArchiveItem(addFilePath As FileInfo, entryPath As String, ct As CancellationToken)
            Using fs As Stream = addFilePath.OpenRead()
                ' The gzip layer is created for each item over the shared destination at Optimal
                ' level. Its output, including the gzip trailer, is complete only once this layer
                ' is disposed at the end of the block.
                Using gzStream As GZipStream = New GZipStream(_gzipDest, CompressionLevel.Optimal, False)
                    Try
                        fs.CopyTo(gzStream, DefinitionConstant.COPYTOASYNC_BUFFER_SIZE)
                        fs.Flush()
                    Catch ex As Exception
                        ' Any copy error is rewrapped with the archive path, so callers receive a
                        ' single exception type.
                        Throw New ExceptionModel.CompressException(ArchivePath, ex)
                    End Try
                End Using
            End Using
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _gzipDest.Dispose()
        End Sub
    End Class

End Namespace
