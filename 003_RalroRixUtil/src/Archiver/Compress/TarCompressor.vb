' Builds an uncompressed tar archive with SharpCompress. Each file is added as an entry named by
' its entry path and stamped with its last write time. CreateInstance opens the file and wraps it
' in a TarWriter, and every AddArchiveItem call writes through that writer. AddArchiveLastProcess
' flushes the file, and DisposeManagedResouce disposes the writer before the file beneath it.
Imports System.IO
Imports System.Threading
Imports SharpCompress.Common
Imports SharpCompress.Writers.Tar

Namespace Archiver.Compress

    Public Class TarCompressor : Inherits AbstractCompressor
        Public Sub New(model As Model.Compress.ItemModel.AbstractCompressItemModel, archivePath As String, removeTempFilePath As String, helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        Public Shared Property IsSingleCompression As Boolean = False

        Private _tarWriter As TarWriter
        Private _fsWrite As FileStream

        Protected Overrides Sub CreateInstance(archivePath As String)
            _fsWrite = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)

            ' Entry names use the system default code page as both the default and the forced
            ' encoding. This matches the conversion applied to entryPath below.
            Dim twOptions As TarWriterOptions = New TarWriterOptions(CompressionType.None, True)
            twOptions.ArchiveEncoding.Default = System.Text.Encoding.Default
            twOptions.ArchiveEncoding.Forced = System.Text.Encoding.Default

            _tarWriter = New TarWriter(_fsWrite, twOptions)
        End Sub

        Protected Overrides Sub AddArchiveItem(addFilePath As System.IO.FileInfo, entryPath As String, ct As CancellationToken)
            Dim fs As Stream = Nothing

            ' A failure to open the input is reported as an access error, separate from the
            ' CompressException used for write failures. In that case the second Try is never
            ' reached.
            Try
                fs = addFilePath.OpenRead()
            Catch
                Throw New Model.ExceptionModel.CanNotAccessException(addFilePath.FullName)
            End Try

            Try
                _tarWriter.Write(RalroRixUtil.Util.MultiLanguageUtil.ConvertCharCode(entryPath, System.Text.Encoding.Default), fs, addFilePath.LastWriteTime)
            Catch ex As Exception
                Throw New ExceptionModel.CompressException(ArchivePath, ex)
            Finally
                fs.Dispose()
            End Try
        End Sub

        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
            _fsWrite.Flush()
        End Sub

        Protected Overrides Sub DisposeManagedResouce()
            _tarWriter.Dispose()
            _fsWrite.Dispose()
        End Sub
    End Class

End Namespace
