Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.Helper
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.Setting

''' <summary>
''' Adding files to the compress-files list (001 CompressTabLogic drops them into FileEntryHelper).
''' </summary>
Public Class FileEntryTests

    <Fact>
    Public Sub DroppedFolderGivesItsFilesAndAListedFileIsRefused()
        Dim root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(root, "sub"))
        Try
            Dim a = Path.Combine(root, "a.txt")
            Dim b = Path.Combine(root, "sub", "b.txt")
            File.WriteAllText(a, "a")
            File.WriteAllText(b, "b")
            Dim entries As New List(Of EntryFileItem)
            Dim errors As New List(Of NonFatalErrorException)
            ' The check set already holds a.txt, so meeting it inside the dropped folder gives a
            ' DuplicationEntryException instead of a second entry.
            Dim check As New HashSet(Of String) From {a}
            ' The dropped folder expands to files at any depth, here sub/b.txt; the missing path
            ' yields FilePathNotFoundException.
            Dim dropped As New List(Of EntryFileItem) From {
                New EntryFileItem With {.Item = root},
                New EntryFileItem With {.Item = Path.Combine(root, "missing.txt")}}

            Using helper As New FileEntryHelper(entries, dropped, errors, check, ExecuteFileConfig.GetInstance())
                ' The progress callback ignores its reports; Wait blocks until the work ends,
                ' before the Using disposes the helper.
                helper.Execute(CancellationToken.None, Sub(p, c, e)
                                                       End Sub).Wait()
            End Using

            Assert.Equal({b}, entries.Select(Function(x) x.Item))
            ' CurrentFolder is the file's own folder, sub, not the dropped root.
            Assert.Equal(Path.GetDirectoryName(b), entries(0).CurrentFolder.FullName)
            Assert.Equal(2, errors.Count)
            Assert.IsType(Of DuplicationEntryException)(errors(0))
            Assert.IsType(Of FilePathNotFoundException)(errors(1))
        Finally
            ' The recursive delete in Finally removes the temp tree even when an assertion fails.
            Directory.Delete(root, True)
        End Try
    End Sub

End Class
