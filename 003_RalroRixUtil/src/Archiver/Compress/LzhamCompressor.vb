' Compresses one input file with LZHAM and prefixes the compressed data with a header that records
' a magic GUID and the dictionary size chosen for that input. AddArchiveItem builds the
' parameters, writes the header through SetLzhamHead, then streams the file through the LZHAM
' encoder while holding the shared compression lock. Both IsSingleCompress and IsSingleCompression
' report true. CreateInstance opens the destination first, and DisposeManagedResouce closes it.
Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.Util

Namespace Archiver.Compress

    Public Class LzhamCompressor : Inherits AbstractCompressor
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

        Private _lzhamStream As Stream

        Protected Overrides Sub CreateInstance(archivePath As String)
            _lzhamStream = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write)
        End Sub

        Protected Overrides Sub AddArchiveItem(addFilePath As FileInfo, entryPath As String, ct As CancellationToken)
            Using fs As Stream = addFilePath.OpenRead()
                Try
                    Dim params As LzhamWrapper.CompressionParameters = New LzhamWrapper.CompressionParameters
                    With params
                        ' With multithreading enabled, the helper thread count is the logical core
                        ' count capped at LZHAM_MAX_COMPRESS_THREADS. For example, 16 cores give
                        ' 16 threads and 96 cores give 64. Otherwise one helper thread is used.
                        If Model.Setting.ExecuteFileConfig.GetInstance.EnableMultithread Then
                            .HelperThreads = Math.Min(RalroRixUtil.Util.ThreadUtil.CountCpuLogicalCore(), DefinitionConstant.LZHAM_MAX_COMPRESS_THREADS)
                        Else
                            .HelperThreads = 1
                        End If

                        ' The dictionary size is derived from the input length, and SetLzhamHead
                        ' copies the same value into the header, so the header matches the stream.
                        .DictionarySize = LzhamUtil.GetDictLength(fs.Length)

                        .Level = LzhamWrapper.Enums.CompressionLevel.Uber
                        .UpdateRate = LzhamWrapper.Enums.TableUpdateRate.Normal

                    End With

                    ' The header is written and flushed directly to the destination before the
                    ' encoder exists, so it precedes the compressed bytes.
                    Dim bytes() As Byte = SetLzhamHead(params)
                    _lzhamStream.Write(bytes, 0, bytes.Length)
                    _lzhamStream.Flush()

                    ' The lock is held only around the encoding itself, so compressions that share
                    ' _compressMtLock run one at a time.
                    SyncLock _compressMtLock
                        Using lzhStream As LzhamWrapper.LzhamStream = New LzhamWrapper.LzhamStream(_lzhamStream, params, True)
                            fs.CopyTo(lzhStream, DefinitionConstant.COPYTOASYNC_BUFFER_SIZE)
                        End Using
                    End SyncLock

                Catch ex As Exception
                    Throw New ExceptionModel.CompressException(ArchivePath, ex)
                End Try
            End Using
        End Sub

        ''' <summary>
        ''' Bytes follow the LzhamJalvaZaHead fields, MagicNumber then DictionarySize. Changing
        ''' that structure changes the layout readers expect.
        ''' </summary>
        Private Shared Function SetLzhamHead(params As LzhamWrapper.CompressionParameters) As Byte()
            Dim head As New DefinitionConstant.LzhamJalvaZaHead
            head.MagicNumber = DefinitionConstant.LZHAM_ES_MAGIC
            head.DictionarySize = params.DictionarySize

            Return StructConvertUtil.ConvertStructurToBytes(Of DefinitionConstant.LzhamJalvaZaHead)(head)
        End Function

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _lzhamStream.Dispose()
        End Sub
    End Class

End Namespace
