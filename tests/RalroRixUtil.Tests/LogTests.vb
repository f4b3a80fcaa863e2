Imports System.IO
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

''' <summary>
''' The program's log in a temporary folder: written, listed, read back as the log viewer reads
''' it, and deleted.
''' </summary>
<Collection("ProgramState")>
Public Class LogTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder with a fresh 32-digit hex suffix, so log files from one test
    ''' never show up in another's GetLogFiles.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "RalroRixLogTest." & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' English is set so that the message checked in the first test reads as the English text.
        ExecuteFileConfig.GetInstance().Language = MessageUtil.MESSAGE_EN_FILE_NAME
        LogUtil.Initialize(_folder, Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Back to the default folder, where nothing is created until an entry is written.
        LogUtil.Initialize(Nothing, Nothing)
        ExecuteFileConfig.GetInstance().Language = Nothing
        ' The recursive delete removes every log file the test wrote, along with the folder.
        If Directory.Exists(_folder) Then Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub EntryIsWrittenListedReadBackAndDeleted()
        LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.S_10000, {"docs", "docs.zip"}))
        LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.B10002, {"docs/a.txt", "docs.zip"}, False))

        ' Both entries go into the one current file, so Single fails if a second file appears.
        Dim current As LogFileInfoModel = LogUtil.GetLogFiles().Single()
        Assert.True(current.IsCurrentLog)
        ' Two entries were added, yet only one position comes back, and it is the S_10000 entry.
        Dim position As LogReadPosition = LogUtil.ReadLogFile(current.FileInfo).Single()
        Assert.Equal(LogEntryModel.LogId.S_10000, position.Id)
        Dim entry As LogEntryModel = LogUtil.GetLog(position)
        Assert.Equal("Compressed docs into docs.zip.", entry.Message)
        Assert.True(entry.IsAlter)
        ' DeleteLog returns False for the file currently in use and leaves it in place.
        Assert.False(LogUtil.DeleteLog(current))

        ' The next start writes a file of its own, named by its start time.
        Threading.Thread.Sleep(20)
        ' A new Initialize makes a new current file, created only on its first write; the pause
        ' gives it a different start time, so only the earlier, no longer current file is listed.
        LogUtil.Initialize(_folder, Nothing)
        Dim previous As LogFileInfoModel = LogUtil.GetLogFiles().Single()
        Assert.True(LogUtil.DeleteLog(previous))
        Assert.False(File.Exists(previous.FileInfo.FullName))
    End Sub

    <Fact>
    Public Sub FileThatIsNotTheProgramsLogIsRefused()
        Directory.CreateDirectory(_folder)
        ' The name has the log prefix and a time-like suffix, so only the content can mark the
        ' file as foreign.
        Dim foreign As String = Path.Combine(_folder, LogUtil.LOG_FILE_PREFIX & ".20200101000000000")
        File.WriteAllText(foreign, "<note>not a log</note>" & vbLf)
        Assert.Empty(LogUtil.ReadLogFile(New FileInfo(foreign)))
    End Sub

    <Fact>
    Public Sub AlteredEntryIsFlagged()
        LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.S_10000, {"docs", "docs.zip"}))
        ' The file is released first so that WriteAllText can rewrite it.
        LogUtil.ReleaseLogFile()
        Dim file As FileInfo = LogUtil.GetLogFiles().Single().FileInfo
        IO.File.WriteAllText(file.FullName, IO.File.ReadAllText(file.FullName).Replace("docs.zip", "other.zip"))

        Dim entry As LogEntryModel = LogUtil.GetLog(LogUtil.ReadLogFile(file).Single())
        Assert.Equal("Compressed docs into other.zip.", entry.Message)
        ' IsAlter is True for an untouched entry and turns False once the stored text no longer
        ' matches.
        Assert.False(entry.IsAlter)
    End Sub
End Class
