' Compresses one input file with Zstandard at a level chosen from the model row when the
' compressor is built. The constructor resolves the level once. AddArchiveItem streams the file
' through CompressStream into the destination opened by CreateInstance, and DisposeManagedResouce
' closes that destination. Both IsSingleCompress and IsSingleCompression report true, and the
' final step does nothing.
Imports System.IO
Imports System.Threading

Imports ZstdNet

Namespace Archiver.Compress

    Partial Public Class ZstdCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)

            ' Codes 100 to 122 and 10100 to 10122 select levels 0 to 22 by subtracting 100 or
            ' 10100, so 10115 gives Level15. Any other code, including the zip codes 0 to 9, falls
            ' back to Level3. The row is read only here, so changing it later does not change the
            ' level.
            Select Case RalroRixUtil.Util.ReflectionUtil.GetProperty(Of Integer)(_model.Row, RES_COMPRESSION_LEVEL)
                Case 100, 10100
                    _level = ZstdLevel.Level0
                Case 101, 10101
                    _level = ZstdLevel.Level1
                Case 102, 10102
                    _level = ZstdLevel.Level2
                Case 103, 10103
                    _level = ZstdLevel.Level3
                Case 104, 10104
                    _level = ZstdLevel.Level4
                Case 105, 10105
                    _level = ZstdLevel.Level5
                Case 106, 10106
                    _level = ZstdLevel.Level6
                Case 107, 10107
                    _level = ZstdLevel.Level7
                Case 108, 10108
                    _level = ZstdLevel.Level8
                Case 109, 10109
                    _level = ZstdLevel.Level9
                Case 110, 10110
                    _level = ZstdLevel.Level10
                Case 111, 10111
                    _level = ZstdLevel.Level11
                Case 112, 10112
                    _level = ZstdLevel.Level12
                Case 113, 10113
                    _level = ZstdLevel.Level13
                Case 114, 10114
                    _level = ZstdLevel.Level14
                Case 115, 10115
                    _level = ZstdLevel.Level15
                Case 116, 10116
                    _level = ZstdLevel.Level16
                Case 117, 10117
                    _level = ZstdLevel.Level17
                Case 118, 10118
                    _level = ZstdLevel.Level18
                Case 119, 10119
                    _level = ZstdLevel.Level19
                Case 120, 10120
                    _level = ZstdLevel.Level20
                Case 121, 10121
                    _level = ZstdLevel.Level21
                Case 122, 10122
                    _level = ZstdLevel.Level22
                Case Else
                    _level = ZstdLevel.Level3
            End Select
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Public Shared Property IsSingleCompression As Boolean = True

        Public Overrides ReadOnly Property IsSingleCompress As Boolean
            Get
                Return True
            End Get
        End Property

        Private _zstdStream As Stream
        ''' <summary>
        ''' Set once by the constructor and read by AddArchiveItem for each item.
        ''' </summary>
        Private _level As ZstdLevel
        Protected Overrides Sub AddArchiveItem(addFilePath As FileInfo, entryPath As String, ct As CancellationToken)
            ' A full collection runs before levels 20 to 22, because these levels use the largest
            ' working memory.
            If _level >= ZstdLevel.Level20 Then
                GC.Collect()
            End If

            Using fs As Stream = addFilePath.OpenRead()
                Try
                    ' A new CompressStream is created for each item, and its output goes to the
                    ' shared destination stream.
                    Dim zstd As New CompressStream
                    zstd.Compress(fs, _zstdStream, _level)
                Catch ex As Exception
                    Throw New ExceptionModel.CompressException(ArchivePath, ex)
                End Try
            End Using
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)

        End Sub

        Protected Overrides Sub CreateInstance(archivePath As String)
            ' Write sharing lets other handles write to the same file while this stream has it
            ' open.
            _zstdStream = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write)
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _zstdStream.Dispose()
        End Sub
    End Class

End Namespace
