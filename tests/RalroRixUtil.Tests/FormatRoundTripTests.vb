Imports System.IO
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Extract

''' <summary>
''' A folder compressed to each format that runs here comes back with the same files. Brotli
''' (80-91) and cab (130-138) rest on Windows DLLs and are left out.
''' </summary>
Public Class FormatRoundTripTests
    Inherits FormatTestBase

    <Theory>
    <InlineData(0, ".zip")>
    <InlineData(9, ".zip")>
    <InlineData(11, ".zip")>
    <InlineData(30, ".tar")>
    <InlineData(40, ".tar.gz")>
    <InlineData(41, ".tar.lz4")>
    <InlineData(42, ".tar.snappy")>
    <InlineData(44, ".tar.xz")>
    <InlineData(46, ".tar.bz2")>
    <InlineData(103, ".tar.zstd")>
    Public Sub CompressedFolderExtractsToTheSameFiles(format As Integer, extension As String)
        Dim archivePath = Compress(format)
        Assert.Equal("src" & extension, Path.GetFileName(archivePath))

        Dim row = ArchiveRow(archivePath)
        Using archive = DirectCast(ExtractModelFactory.Create(archivePath, Work, Nothing, True, False), AbstractArchiveModel)
            Assert.False(archive.IsRequestPassword)
        End Using
        ExtractAll(row)

        AssertSameFiles(Source, row.ExtractFolder)
    End Sub

    ''' <summary>
    ''' Formats that no archiver reads back: the writer must only finish with a non-empty file.
    ''' </summary>
    <Theory>
    <InlineData(47, ".tar.lz")>
    Public Sub CompressedFolderWithoutReaderIsWritten(format As Integer, extension As String)
        Dim archivePath = Compress(format)

        Assert.Equal("src" & extension, Path.GetFileName(archivePath))
        Assert.True(New FileInfo(archivePath).Length > 0)
    End Sub

    ''' <summary>
    ''' A .lzma file: five property bytes, the uncompressed size as "unknown" (all bits set, the
    ''' stream ends with a marker), then the data, which decodes to the tar of the folder.
    ''' </summary>
    <Fact>
    Public Sub TarLzmaHasTheStandardHeaderAndHoldsTheTar()
        Dim bytes = File.ReadAllBytes(Compress(45))
        Assert.Equal(-1L, BitConverter.ToInt64(bytes, 5))

        Dim tarPath = Path.Combine(Work, "src.tar")
        Using input As New MemoryStream(bytes, 13, bytes.Length - 13),
              lzma As New SharpCompress.Compressors.LZMA.LzmaStream(bytes.Take(5).ToArray(), input, bytes.Length - 13, -1),
              output = File.Create(tarPath)
            lzma.CopyTo(output)
        End Using
        Dim row = ArchiveRow(tarPath)
        ExtractAll(row)
        AssertSameFiles(Source, row.ExtractFolder)
    End Sub

    <Fact>
    Public Sub ZipWithPasswordOpensOnlyWithThatPassword()
        Dim archivePath = Compress(9, "secret")

        Using archive = DirectCast(ExtractModelFactory.Create(archivePath, Work, Nothing, True, False), AbstractArchiveModel)
            Assert.True(archive.IsRequestPassword)
            Assert.False(archive.CheckPassword("wrong"))
            Assert.True(archive.CheckPassword("secret"))
        End Using

        Dim wrongRow = ArchiveRow(archivePath, "wrong")
        wrongRow.ExtractFolder = Path.Combine(Work, "wrong")
        Dim ex = Assert.Throws(Of AggregateException)(Sub() ExtractAll(wrongRow))
        Assert.IsType(Of ExtractException)(ex.InnerException)

        Dim row = ArchiveRow(archivePath, "secret")
        ExtractAll(row)
        AssertSameFiles(Source, row.ExtractFolder)
    End Sub
End Class
