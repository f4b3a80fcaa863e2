' Builds a zip archive with DotNetZip. CreateInstance creates the ZipFile and applies encryption
' and compression settings read from the model row. AddArchiveItem only registers files, and
' AddArchiveLastProcess writes everything in a single Save call. Because nothing reaches disk
' until Save, cancellation is checked through save progress events there rather than per item.
' Among these compressors, this is the one with IS_SUPPORT_PASSWORD true.
Imports RalroRixUtil.Util.ReflectionUtil

Imports System.IO
Imports System.Threading
Imports Ionic.Zip
Imports Ionic.Zlib

Namespace Archiver.Compress

    Public Class ZipCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = True

        Public Shared Property IsSingleCompression As Boolean = False

        Private _zipFile As ZipFile

        Protected Overrides Sub AddArchiveItem(addFilePath As FileInfo, entryPath As String, ct As CancellationToken)
            ' With no entry path, the single-argument overload chooses the folder inside the
            ' archive. Otherwise the file goes into the directory part of entryPath and keeps its
            ' own name on disk. For example, "docs\a.txt" places it under "docs".
            If String.IsNullOrEmpty(entryPath) Then
                _zipFile.AddFile(addFilePath.FullName)
            Else
                _zipFile.AddFile(addFilePath.FullName, Path.GetDirectoryName(entryPath))
            End If
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
            Try
                ' Once cancellation is requested, the handler throws on the next progress event,
                ' which aborts Save from inside the library.
                AddHandler _zipFile.SaveProgress, Sub(sender As Object, e As SaveProgressEventArgs)
                                                      ct.ThrowIfCancellationRequested()
                                                  End Sub

                _zipFile.Save()
            Catch ex As OperationCanceledException
                ' Cancellation is rethrown unwrapped, so callers can tell it apart from real
                ' failures, which are wrapped in CompressException.
                Throw ex
            Catch ex As Exception
                Throw New ExceptionModel.CompressException(archivePath, ex)
            End Try
        End Sub

        Protected Overrides Sub CreateInstance(archivePath As String)
            _zipFile = New ZipFile(archivePath, System.Text.Encoding.UTF8)
            ' Zip64 structures are added only when sizes or entry counts need them.
            _zipFile.UseZip64WhenSaving = Zip64Option.AsNecessary

            '加密
            Dim passwd As String = GetProperty(Of String)(_model.Row, RES_PASSWORD)
            If Not String.IsNullOrEmpty(passwd) Then
                ' A non-empty password turns on WinZip AES-256 encryption for the entries added
                ' afterwards.
                _zipFile.Encryption = EncryptionAlgorithm.WinZipAes256
                _zipFile.Password = passwd
            End If

            '压缩率选择
            Select Case GetProperty(Of Integer)(_model.Row, RES_COMPRESSION_LEVEL)
                ' Codes 0 to 9 and 10000 to 10009 both map to the matching Deflate level, where 0
                ' stores entries without compression. Any other code, such as 100, falls through
                ' to BZip2 at level 9.
                Case 0, 10000
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.None
                Case 1, 10001
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.BestSpeed
                Case 2, 10002
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level2
                Case 3, 10003
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level3
                Case 4, 10004
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level4
                Case 5, 10005
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level5
                Case 6, 10006
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level6
                Case 7, 10007
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level7
                Case 8, 10008
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level8
                Case 9, 10009
                    _zipFile.CompressionMethod = CompressionMethod.Deflate
                    _zipFile.CompressionLevel = CompressionLevel.Level9
                Case Else
                    _zipFile.CompressionMethod = CompressionMethod.BZip2
                    _zipFile.CompressionLevel = CompressionLevel.Level9
            End Select
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            Try
                ' Any exception raised while disposing the ZipFile is swallowed here.
                _zipFile.Dispose()
            Catch

            End Try
        End Sub
    End Class

End Namespace
