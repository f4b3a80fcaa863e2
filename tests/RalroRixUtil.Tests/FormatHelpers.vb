Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports RalroRixUtil.Archiver.Compress
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.Setting

''' <summary>
''' Drives the compressors and archivers the way CompressProcess and ExtractProcess join them,
''' without the processes themselves (they report to TaskControllModel, which needs WPF).
''' </summary>
Public MustInherit Class FormatTestBase
    Implements IDisposable

    Protected ReadOnly Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>The folder the sample archives were made from: a.txt and sub/b.txt.</summary>
    Protected ReadOnly Source As String = Path.Combine(Work, "src")

    Protected Sub New()
        ' The program's start prepares the entry-name detection that the archivers use.
        RalroRixUtil.Util.MultiLanguageUtil.Initialize()
        Directory.CreateDirectory(Path.Combine(Source, "sub"))
        File.WriteAllText(Path.Combine(Source, "a.txt"), "hello archive" & vbLf)
        File.WriteAllText(Path.Combine(Source, "sub", "b.txt"), "second file in a folder" & vbLf)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Runs every compressor that CompressModelFactory lists for the folder, in order, with
    ''' CompressProcess's own helper, and returns the last archive written. A temporary tar
    ''' handed from one step to the next must be gone afterwards.
    ''' </summary>
    Protected Function Compress(format As Integer, Optional password As String = Nothing) As String
        Dim info As New FolderInfoModel With {
            .Guid = Guid.NewGuid(), .TaskID = Guid.NewGuid(), .TargetFolder = Source, .BaseFolder = Work,
            .CreateFolder = Path.Combine(Work, "archives"), .Format = format,
            .ArchiveFileNameWithoutExtention = "src", .Password = password}
        Dim helperType = GetType(CompressProcess).GetNestedType("CompressorHelper", BindingFlags.NonPublic)
        Dim helper = DirectCast(Activator.CreateInstance(helperType, New ProcessCallback.NotificationCallback(Sub(x)
                                                                                                             End Sub)), ICompressorHelper)
        Dim archivePath As String = Nothing
        Using item As New CompressItemFolderModel(info, False)
            For Each clm In CompressModelFactory.Create(item, helper)
                Using comp = DirectCast(Activator.CreateInstance(clm.CompressClass, clm.ClassConstractors), AbstractCompressor)
                    archivePath = comp.ArchivePath
                    comp.Execute(CancellationToken.None)
                End Using
                Dim tempInput = CStr(clm.ClassConstractors(2))
                If tempInput IsNot Nothing Then Assert.False(File.Exists(tempInput))
            Next
        End Using
        Return archivePath
    End Function

    ''' <summary>
    ''' The row ExtractProcess receives for one archive: its path, target folder and password.
    ''' </summary>
    Protected Function ArchiveRow(archivePath As String, Optional password As String = Nothing) As ArchiveInfoModel
        Return New ArchiveInfoModel With {
            .TaskID = Guid.NewGuid(), .FullPath = archivePath, .ArchiveFileName = Path.GetFileName(archivePath),
            .ExtractFolder = Path.Combine(Work, "out"), .Password = password, .CodePage = Integer.MaxValue,
            .ExcludeFiles = New List(Of SettingExtractExcludeFileModel)}
    End Function

    ''' <summary>
    ''' Opens the archive through the factory with the format test on, then extracts each entry
    ''' under the row's extract folder. A tar inside a single-stream format goes to a temporary
    ''' file first and is opened as the inner archive, as ExtractProcess does.
    ''' </summary>
    Protected Sub ExtractAll(row As ArchiveInfoModel)
        Using model = ExtractModelFactory.Create(row, True, True)
            Dim archive = DirectCast(model, AbstractArchiveModel)
            If archive.NeedDoubleExtract Then
                Dim tarPath = Path.Combine(Work, Path.GetRandomFileName() & archive.ExtentionOfDoubleExtract)
                archive.GetEntries(row.CodePage)(0).Extract(tarPath, CancellationToken.None).Wait()
                Using inner = DirectCast(ExtractModelFactory.Create(tarPath, Work, row, True, True), AbstractArchiveModel)
                    inner.ArchiverParent = archive
                    ExtractEntries(inner, row)
                End Using
                File.Delete(tarPath)
            Else
                ExtractEntries(archive, row)
            End If
        End Using
    End Sub

    Private Shared Sub ExtractEntries(archive As AbstractArchiveModel, row As ArchiveInfoModel)
        For Each entry In archive.GetEntries(row.CodePage)
            Dim dest = Path.Combine(row.ExtractFolder, entry.FullPath.Replace("\"c, Path.DirectorySeparatorChar))
            Directory.CreateDirectory(Path.GetDirectoryName(dest))
            entry.Extract(dest, CancellationToken.None).Wait()
        Next
    End Sub

    ''' <summary>Same relative file names and the same bytes in both folders.</summary>
    Protected Shared Sub AssertSameFiles(expected As String, actual As String)
        Dim names = Function(root As String) Directory.GetFiles(root, "*", SearchOption.AllDirectories).
                                                 Select(Function(f) f.Substring(root.Length)).OrderBy(Function(f) f).ToList()
        Assert.Equal(names(expected), names(actual))
        For Each name In names(expected)
            Assert.Equal(File.ReadAllBytes(expected & name), File.ReadAllBytes(actual & name))
        Next
    End Sub
End Class
