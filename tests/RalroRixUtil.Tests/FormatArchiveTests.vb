Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.Setting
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

    ''' <summary>
    ''' Names as ArchiveEntryHeper lists them, code page automatic: a Shift_JIS name without the
    ''' UTF-8 flag, an ASCII name and a UTF-8-flagged name in one zip.
    ''' </summary>
    <Fact>
    Public Sub ZipEntryNamesInTheirOwnEncodingsAreDetected()
        Dim names = {"日本語.txt", "a.txt", "café.txt"}
        Dim encodings = {Text.Encoding.GetEncoding(932), Text.Encoding.ASCII, Text.Encoding.UTF8}
        Dim zipPath = Path.Combine(Work, "names.zip")
        Using zip As New Ionic.Zip.ZipFile()
            For i = 0 To names.Length - 1
                Dim entry = zip.AddEntry(names(i), New Byte() {1})
                entry.AlternateEncoding = encodings(i)
                entry.AlternateEncodingUsage = Ionic.Zip.ZipOption.Always
            Next
            zip.Save(zipPath)
        End Using

        Using archive = DirectCast(ExtractModelFactory.Create(zipPath, Work, Nothing, True, False), AbstractArchiveModel)
            Assert.Equal(names.OrderBy(Function(n) n), archive.GetEntries().Select(Function(e) e.FullPath).OrderBy(Function(n) n))
        End Using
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
        Dim tarPath = WriteOneEntryTar("evil.tar", "../evil.txt")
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

    ''' <summary>
    ''' A size rule of 4096 MB lies past the Integer range in bytes; a small entry still passes it.
    ''' The rule test runs alone: writing the entry reports to the WPF task list.
    ''' </summary>
    <Fact>
    Public Sub EntryUnderALargeMegabyteRuleIsNotExcluded()
        Dim tarPath = WriteOneEntryTar("small.tar", "small.txt")
        Dim row = ArchiveRow(tarPath)
        row.ExcludeFiles.Add(New SettingExtractExcludeFileModel With {
            .TargetType = SettingExtractExcludeFileModel.TargetKind.FILE_SIZE_MB_LARGER, .Keyword = "4096"})

        Using archive = DirectCast(ExtractModelFactory.Create(row, True, True), AbstractArchiveModel)
            Dim isExtractTarget = GetType(ExtractProcess).GetMethod("IsExtractTarget", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim arguments = New Object() {archive.GetEntries(row.CodePage).Single(), Nothing}
            Assert.True(CBool(isExtractTarget.Invoke(New ExtractProcess(New ConcurrentBag(Of Task)), arguments)))
            Assert.Null(arguments(1))
        End Using
    End Sub

    ''' <summary>
    ''' The worker's extract step (ExtractProcessV2, as MainBusinessLogic starts it) finishes an
    ''' entry that a rule leaves out instead of failing it.
    ''' </summary>
    <Fact>
    Public Sub EntryLeftOutByARuleFinishesTheWorkersExtract()
        Dim tarPath = WriteOneEntryTar("skip.tar", "skip.txt")
        Dim row = ArchiveRow(tarPath)
        row.ExcludeFiles.Add(New SettingExtractExcludeFileModel With {
            .TargetType = SettingExtractExcludeFileModel.TargetKind.FILE_NAME_HEAD, .Keyword = "skip"})
        Dim item As New ArchiveItemModel With {.TaskID = Guid.NewGuid(), .Row = row, .ExtractKey = "skip.txt"}

        Dim finished As Model.CommunicationDataModel = Nothing
        Using archive = DirectCast(ExtractModelFactory.Create(row, True, True), AbstractArchiveModel)
            Dim table As New ConcurrentDictionary(Of Guid, AbstractArchiveModel)
            table(item.TaskID) = archive
            Dim callbacks As New ProcessCallback With {.FinishCB = Sub(data) finished = data}
            Dim extract As New ExtractProcessV2(table, New ConcurrentBag(Of Task))
            extract.Work(item, CancellationToken.None, callbacks).Wait()
        End Using

        Assert.Same(item, finished)
        Assert.Equal(DefineDataSetCode.ExtractStatus.EXTRACTED, item.Result)
        Assert.False(Directory.Exists(row.ExtractFolder))
    End Sub

    ''' <summary>A tar in Work holding one three-byte entry.</summary>
    Private Function WriteOneEntryTar(tarName As String, entryName As String) As String
        Dim tarPath = Path.Combine(Work, tarName)
        Using fs = File.Create(tarPath), writer As New TarWriter(fs, New TarWriterOptions(CompressionType.None, True))
            writer.Write(entryName, New MemoryStream(New Byte() {1, 2, 3}), Date.Now)
        End Using
        Return tarPath
    End Function
End Class
