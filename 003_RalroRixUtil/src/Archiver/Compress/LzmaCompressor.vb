' Writes each added file as a classic lzma stream: a five-byte properties block, then an
' eight-byte size field, then LZMA data produced by SharpCompress. The header bytes go straight to
' the destination, and only the file data passes through the encoder layer. CreateInstance opens
' the destination before any item, and DisposeManagedResouce closes it.
Imports System.Threading
Imports SharpCompress.Compressors.LZMA

Namespace Archiver.Compress
    Public Class LzmaCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Public Shared Property IsSingleCompression As Boolean = False

        Private _lzmaStream As System.IO.Stream

        Protected Overrides Sub CreateInstance(archivePath As String)
            _lzmaStream = New System.IO.FileStream(archivePath, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write, System.IO.FileShare.Write)
        End Sub

        Protected Overrides Sub AddArchiveItem(addFilePath As System.IO.FileInfo, entryPath As String, ct As CancellationToken)
            Using fs As System.IO.Stream = addFilePath.OpenRead()
                ' The encoder properties are: end-marker flag true, an 8388608-byte (8 MiB)
                ' dictionary, and 128 fast bytes. The false argument selects plain LZMA rather
                ' than LZMA2.
                Using lzStream As LzmaStream = New LzmaStream(New LzmaEncoderProperties(True, 8388608, 128), False, _lzmaStream)
                    Try
                        ' The first five bytes of the encoder properties form the header. Writing
                        ' them before any data keeps them at the very start of the output.
                        _lzmaStream.Write(lzStream.Properties, 0, 5)

                        Dim lzma2Val As Byte = Convert.ToByte("11111111", 2)
                        ' Exactly eight bytes follow the properties, so compressed data starts at
                        ' byte 13 (5 + 8). They hold the uncompressed size: all bits set says
                        ' "unknown", as the stream ends with an end marker.
                        For i As Integer = 0 To 7
                            _lzmaStream.WriteByte(lzma2Val)
                        Next

                        fs.CopyTo(lzStream, DefinitionConstant.COPYTOASYNC_BUFFER_SIZE)
                        _lzmaStream.Flush()
                    Catch ex As Exception
                        Throw New ExceptionModel.CompressException(ArchivePath, ex)
                    End Try
                End Using
            End Using
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _lzmaStream.Dispose()
        End Sub
    End Class

End Namespace
