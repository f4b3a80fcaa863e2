' Compresses one input file into xz format with XZ.NET, feeding the encoder in fixed one-mebibyte
' chunks. The whole item runs under the shared compression lock, so compressions sharing
' _compressMtLock do not overlap. Both IsSingleCompress and IsSingleCompression report true.
' CreateInstance opens the destination, and DisposeManagedResouce closes it.
Imports System.IO
Imports System.Threading
Imports XZ.NET

Namespace Archiver.Compress

    Public Class XzCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Public Overrides ReadOnly Property IsSingleCompress As Boolean
            Get
                Return True
            End Get
        End Property

        Public Shared Property IsSingleCompression As Boolean = True

        Private _xzStream As Stream

        Protected Overrides Sub CreateInstance(archivePath As String)
            _xzStream = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.Write)
        End Sub

        Protected Overrides Sub AddArchiveItem(addFilePath As FileInfo, entryPath As String, ct As CancellationToken)
            SyncLock _compressMtLock
                ' A full collection runs before the input is opened, freeing memory before the
                ' encoder allocates its buffers.
                GC.Collect()
                Using fs As Stream = addFilePath.OpenRead()
                    Dim maxThreads As Integer = 0

                    ' With multithreading on, the encoder gets the logical core count capped at
                    ' XZ_MAX_COMPRESS_THREADS. For example, 8 cores give 4 threads and 2 cores
                    ' give 2. Otherwise it gets one thread.
                    If Model.Setting.ExecuteFileConfig.GetInstance.EnableMultithread Then
                        maxThreads = Math.Min(RalroRixUtil.Util.ThreadUtil.CountCpuLogicalCore(), DefinitionConstant.XZ_MAX_COMPRESS_THREADS)
                    Else
                        maxThreads = 1
                    End If

                    Using xzstream As XZOutputStream = New XZOutputStream(_xzStream, maxThreads)
                        Try
                            Dim block As Integer = 1024 * 1024
                            Dim length As Integer = 0
                            Dim offset As Long = 0

                            ' Each pass reads one block and then advances the offset by the full
                            ' block size. For a 2.5 MiB file, the loop reads 1, 1 and 0.5 MiB at
                            ' offsets 0, 1 and 2 MiB, then stops at 3 MiB. For a file of exactly 2
                            ' MiB, or for an empty file, the last pass has length zero and writes
                            ' an empty array.
                            While offset <= fs.Length
                                length = 0
                                If offset + block > fs.Length Then
                                    length = fs.Length - offset
                                Else
                                    length = block
                                End If

                                Dim bytes() As Byte
                                ReDim bytes(length - 1)

                                fs.Read(bytes, 0, length)
                                xzstream.Write(bytes, 0, bytes.Length)

                                offset += block
                            End While
                        Catch ex As Exception
                            Throw New ExceptionModel.CompressException(ArchivePath, ex)
                        End Try
                    End Using
                End Using
            End SyncLock
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _xzStream.Dispose()
        End Sub
    End Class

End Namespace
