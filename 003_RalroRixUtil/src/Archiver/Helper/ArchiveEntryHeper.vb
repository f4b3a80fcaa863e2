' Builds entries for the extract list from a batch of candidate files, using a set of worker
' threads. Execute puts every item in a queue, starts workers on AddInvoke, awaits them, then
' rethrows the exception a worker recorded. Each worker opens a file as an archive and registers
' it in the shared dictionary under its file path. It then fills a new extract-table row from the
' current extract settings and adds that row through the synchronization context captured at
' construction. Non-fatal failures go into the shared error list, and progress is reported as the
' percentage of items processed.
Imports System.Collections.Concurrent
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.ProcessDelegate
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

Namespace Archiver.Helper
    Public Class ArchiveEntryHeper : Implements IArchiveHelper
        ''' <summary>
        ''' Shared with the caller and keyed by archive file path; a path already present makes a
        ''' later item fail as a duplicate.
        ''' </summary>
        Private ReadOnly _entryDict As ConcurrentDictionary(Of String, AbstractArchiveModel)
        Private ReadOnly _errorItems As List(Of NonFatalErrorException)
        Private ReadOnly _items As List(Of EntryFileItem)
        Private ReadOnly _parallel As Integer
        Private ReadOnly _table As dtExtractTableDataTable
        Private ReadOnly _context As SynchronizationContext
        ''' <summary>
        ''' Last percentage sent to the progress delegate, read and written only under the lock on
        ''' ThreadParams so the same value is not reported twice.
        ''' </summary>
        Private _prevPercent As Integer
        Private Shared ReadOnly _progressDesc As String = XmlMessageUtil.GetMessageAsAid("readingInfoProgress")

        Public Sub New(entryDict As ConcurrentDictionary(Of String, AbstractArchiveModel), items As List(Of EntryFileItem), errorItems As List(Of NonFatalErrorException), table As dtExtractTableDataTable, config As ExecuteFileConfig)
            ' Worker count is capped by logical cores, the configured maximum and the item count.
            ' For example, 8 cores, a maximum of 4 and 3 items give 3 threads. With no items it
            ' becomes 0, so no worker starts.
            If config.EnableMultithread Then _parallel = Math.Min(Math.Min(ThreadUtil.CountCpuLogicalCore(), config.MaximumThreadCount), items.Count) Else _parallel = 1
            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.CreateMultiThreading, {_parallel.ToString()}, True))
            _entryDict = entryDict
            _items = items
            _errorItems = errorItems
            _table = table
            ' Rows are later added through this context with Send, so the constructor has to run
            ' on the thread that owns the table.
            _context = SynchronizationContext.Current
        End Sub

        Public Async Function Execute(ct As CancellationToken, procInfo As SetProcessInfoDelegate) As Task Implements IArchiveHelper.Execute
            procInfo.Invoke(-1, _progressDesc, True)
            ' Total is fixed at the initial queue size and is the denominator for every later
            ' percentage.
            Dim itemQueue As New ConcurrentQueue(Of EntryFileItem)(_items)
            Dim threadParams As New ThreadParams()
            With threadParams
                .CancellationToken = ct
                .ErrorCount = 0
                .ProcessInfo = procInfo
                .Total = itemQueue.Count
                .Items = itemQueue
            End With
            Dim threadlist As New List(Of Thread)
            For i As Integer = 0 To _parallel - 1
                Dim _thread As New Thread(AddressOf AddInvoke)
                _thread.Name = "ArchiverEntryHelper" & i
                _thread.Priority = ThreadPriority.BelowNormal
                _thread.Start(threadParams)
                threadlist.Add(_thread)
            Next

            ' Once all workers have ended, ThrowException surfaces the exception a worker stored
            ' in Ex.
            Await ThreadUtil.WaitThreadCompletion(threadlist)
            ExceptionUtil.ThrowException(threadParams.Ex)
        End Function

        Private Sub AddInvoke(e As Object)
            Dim v = DirectCast(e, ThreadParams)
            Try
                Do
                    Dim item As EntryFileItem = Nothing
                    Try
                        ' A failed dequeue on an empty queue ends this worker. Otherwise it sleeps
                        ' briefly and retries.
                        If Not v.Items.TryDequeue(item) Then
                            If v.Items.Count = 0 Then
                                Exit Do
                            End If
                            ThreadUtil.RandomSleep()
                            Continue Do
                        End If
                        v.CancellationToken.ThrowIfCancellationRequested()
                        ' This throws before any archive is opened, so a folder item never reaches
                        ' the dictionary or the table.
                        If item.HasType Then Throw New FileFolderTypeException(New IO.DirectoryInfo(item.Item))
                        Dim arc As AbstractFileModel
                        Dim extFolder As String = Nothing
                        If item.CurrentFolder Is Nothing Then extFolder = item.Item Else extFolder = item.CurrentFolder.ToString()
                        ' When the item has no current folder, its own path is passed as the
                        ' folder argument.
                        arc = ExtractModelFactory.Create(item.Item, extFolder, Nothing, True, False)
                        If TypeOf arc IsNot AbstractArchiveModel Then Throw New NotArchiverException(arc.FilePath)
                        ' This early check avoids building a row for a known duplicate. TryAdd
                        ' below still covers two threads passing this check with the same path at
                        ' once.
                        If _entryDict.ContainsKey(arc.FilePath) Then Throw New DuplicationEntryException(arc.FilePath)
                        Dim archive As AbstractArchiveModel = arc
                        Dim settingExtract = SettingUtil.GetExtraxtSetting()
                        Dim needPassword = archive.IsRequestPassword
                        If _entryDict.TryAdd(arc.FilePath, archive) Then
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.AddListEntry, {arc.FilePath}, True))
                        Else
                            Throw New DuplicationEntryException(arc.FilePath)
                        End If
                        Dim archiveEntry As dtExtractTableRow = Nothing
                        ' Building the row is serialized because several workers call
                        ' NewdtExtractTableRow on the same table.
                        SyncLock _table
                            archiveEntry = _table.NewdtExtractTableRow
                            With archiveEntry
                                .dcAddName = settingExtract.AddName
                                .dcArchiveFileName = arc.FileName
                                .dcCanOpenArchiveViewer = arc.IsSupportArchiveViewer
                                .dcCodePage = settingExtract.CodePage
                                .dcCreateFolder = settingExtract.CreateFolder
                                If settingExtract.ExtractFolder = SettingExtractModel.ExtractFolderType.ArchiverFolder Then .dcExtractFolder = IO.Path.GetDirectoryName(arc.FilePath) Else .dcExtractFolder = settingExtract.ExtractFolderPath
                                ' The column stores the inverse of the setting: FolderRestore true
                                ' gives 0, false gives 1.
                                If settingExtract.FolderRestore Then .dcFolderRestore = 0 Else .dcFolderRestore = 1
                                .dcFormat = arc.ArchiveFormat
                                .dcFullPath = arc.FilePath
                                .dcGridEditing = False
                                .dcPassword = String.Empty
                                .dcNeedPassword = needPassword
                                .dcNeedCodePage = archive.IsNeedCodePage
                                .dcRecycle = settingExtract.Recycle
                                .dcStatus = 0
                                .dcShowErrorMsg = String.Empty
                                .dcSelected = True
                            End With
                        End SyncLock
                        Dim task As New ProcessViewTask
                        ' Send blocks until the delegate has run on the captured context. Any
                        ' failure while adding the row or copying it into the archive model is
                        ' turned into EntryErrorException and rethrown on this worker below.
                        _context.Send(Sub()
                                          Try
                                              _table.AdddtExtractTableRow(archiveEntry)
                                              archive.DataRow = CopyModelUtil.CreateModel(Of ArchiveInfoModel)(archiveEntry)
                                          Catch
                                              task.Ex = New EntryErrorException(arc.FilePath)
                                          End Try
                                      End Sub, Nothing)
                        If task.Ex IsNot Nothing Then Throw task.Ex
                        ' After a successful add, non-fatal errors that the archive model gathered
                        ' while opening are appended to the shared list.
                        SyncLock DirectCast(_errorItems, ICollection).SyncRoot
                            _errorItems.AddRange(archive.NonFatalErrorExceptionGetEntries)
                        End SyncLock
                        ' The counter named ErrorCount goes up after every processed item, in both
                        ' this path and the non-fatal catch, so it tracks progress rather than
                        ' failures.
                        SyncLock v
                            v.ErrorCount += 1
                        End SyncLock
                    Catch nonFatal As NonFatalErrorException
                        SyncLock DirectCast(_errorItems, ICollection).SyncRoot
                            _errorItems.Add(nonFatal)
                        End SyncLock
                        SyncLock v
                            v.ErrorCount += 1
                        End SyncLock
                    Finally
                        If item IsNot Nothing Then
                            Dim _out = v.ProcessInfo
                            SyncLock v
                                ' For example, with Total 7 and 3 items processed, 3/7*100 is
                                ' about 42.86, which Ceiling rounds up to 43. The report is
                                ' skipped if 43 was already sent.
                                Dim currentPercent = CInt(Math.Ceiling(((v.ErrorCount) / v.Total) * 100))
                                If currentPercent <> _prevPercent Then
                                    _out.Invoke(currentPercent, _progressDesc, True)
                                    _prevPercent = currentPercent
                                End If
                            End SyncLock
                        End If
                    End Try
                Loop
            Catch ex As OperationCanceledException
                v.Ex = ex
            Catch ex As Exception
                v.Ex = New FatalException(ex)
            End Try
        End Sub

        Private Class ProcessViewTask
            Public Property Ex As Exception
        End Class

        Private Class ThreadParams
            Public Property CancellationToken As CancellationToken
            Public Property ErrorCount As Integer
            Public Property Items As ConcurrentQueue(Of EntryFileItem)
            Public Property ProcessInfo As SetProcessInfoDelegate
            Public Property Total As Integer
            Public Property Ex As Exception
        End Class

#Region "IDisposable Support"

        Private _alreadyDisposed As Boolean

        ''' <summary>
        ''' Disposal only records that it happened and releases nothing.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            _alreadyDisposed = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

#End Region
    End Class
End Namespace
