Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util
Imports SharpCompress.Common
Imports SharpCompress.Writers.Tar

''' <summary>
''' Archives the library only reads (7z, iso, vhd holding FAT; rar too, but no tool here writes one), files the
''' factory cannot open as archives, and an entry that climbs out of the extract folder.
''' </summary>
Public Class FormatArchiveTests
    Inherits FormatTestBase

    <Theory>
    <InlineData("sample.7z")>
    <InlineData("sample.iso")>
    <InlineData("sample.vhd")>
    Public Sub SampleArchiveExtractsToTheFilesItWasMadeFrom(fileName As String)
        Dim row = ArchiveRow(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", fileName))

        ExtractAll(row)

        AssertSameFiles(Source, row.ExtractFolder)
    End Sub

    <Fact>
    Public Sub FileThatIsNoArchiveIsNotOpenedAsOne()
        Dim unknown = Path.Combine(Work, "notes.abc")
        File.WriteAllText(unknown, "plain text")
        Using model = ExtractModelFactory.Create(unknown, Work, Nothing, True, False)
            Assert.IsType(Of NonArchiver)(model)
        End Using

        Dim fakeZip = Path.Combine(Work, "notes.zip")
        File.WriteAllText(fakeZip, "plain text")
        Assert.Throws(Of UnRecognizableFileException)(Function() ExtractModelFactory.Create(fakeZip, Work, Nothing, True, False))
    End Sub

    ''' <summary>
    ''' The entry guard (AncestorPathCheckUtil) compares against hidden resource texts, so the
    ''' check that keeps "../evil.txt" inside the target is ExtractProcess's folder test, run here
    ''' through its entry loop (Work itself needs WPF).
    ''' </summary>
    <Fact>
    Public Sub EntryClimbingOutOfTheExtractFolderIsRefused()
        Dim tarPath = Path.Combine(Work, "evil.tar")
        Using fs = File.Create(tarPath), writer As New TarWriter(fs, New TarWriterOptions(CompressionType.None, True))
            writer.Write("../evil.txt", New MemoryStream(New Byte() {1, 2, 3}), Date.Now)
        End Using
        Dim row = ArchiveRow(tarPath)
        Directory.CreateDirectory(row.ExtractFolder)

        Dim results As List(Of ExtractProgress)
        Using archive = DirectCast(ExtractModelFactory.Create(row, True, True), AbstractArchiveModel)
            Dim extractEntries = GetType(ExtractProcess).GetMethod("ExtractEntriesAsync", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim callback As ProcessCallback.NotificationCallback = Sub(x)
                                                                   End Sub
            results = DirectCast(extractEntries.Invoke(New ExtractProcess(New ConcurrentBag(Of Task)),
                                                       {archive, row, CancellationToken.None, callback, False}), Task(Of List(Of ExtractProgress))).Result
        End Using

        Assert.Equal(DefineDataSetCode.ExtractStatus.ERR, results.Single().Result)
        Assert.IsType(Of Model.ExceptionModel.ExtractProcessingFailException)(results.Single().Exception)
        Assert.Equal(New String() {tarPath}, Directory.GetFiles(Work))
        Assert.Empty(Directory.GetFileSystemEntries(row.ExtractFolder))
    End Sub
End Class
