' Extracts one archive per call. Work opens the archive through ExtractModelFactory, runs
' ExtractEntriesAsync over its entries, and reports one ExtractFinish to the finish, cancel or
' error callback. When an archive needs a double extract, a first temporary pass writes the inner
' archive into the temp folder. That file is then opened with its ArchiverParent set to the outer
' archive, extracted for real, and deleted afterwards. Each entry is filtered by IsExtractTarget,
' written under a random name in the folder built by GetExtractFolderPath, checked against the
' base folder, and moved to its final name by MoveExtractedFile. The same-name folder map is
' shared across calls and is cleared when each Work call ends.
Imports System.Collections.Concurrent
Imports System.Drawing
Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

Namespace Archiver.Process
''' <summary>
''' Implements IProcessAsync. One instance keeps the task bag and the same-name folder map across
''' Work calls, so the map's cached decisions last only until the Work call that made them finishes.
''' </summary>
Public Class ExtractProcess
    Implements IProcessAsync

    ''' <summary>
    ''' Lower-case extensions that the image width and height exclude rules decode; entries with
    ''' other extensions are not affected by those rules. Matching lower-cases the entry's
    ''' extension, so ".JPG" counts as ".jpg".
    ''' </summary>
    Private ReadOnly imageExtensions As String() = {".bmp", ".gif", ".jpg", ".jpeg", ".png", ".tiff", ".tif", ".webp"}
    ''' <summary>
    ''' Bag handed in by the caller; every extraction task started by Work is added to it so its
    ''' owner can see tasks while they run.
    ''' </summary>
    Private runningTasks As ConcurrentBag(Of Task)
    ''' <summary>
    ''' Caches, per archive, whether its entries sit under a top folder named like the archive, so
    ''' GetExtractFolderPath scans the entries only once per archive within a Work call.
    ''' </summary>
    Private sameNameFolderMap As Dictionary(Of AbstractArchiveModel, Boolean)

    ''' <summary>
    ''' Stores the caller's bag itself, so tasks added here are visible to the caller; the folder
    ''' map starts empty.
    ''' </summary>
    Public Sub New(tasks As ConcurrentBag(Of Task))
        Me.runningTasks = tasks
        Me.sameNameFolderMap = New Dictionary(Of AbstractArchiveModel, Boolean)
    End Sub

    ''' <summary>
    ''' Returns at once with a Task.Run task. Extraction outcomes reach the caller through the
    ''' callbacks in cbs, because exceptions from the extraction are caught inside and turned into
    ''' callback calls. arg must be an ArchiveInfoModel.
    ''' </summary>
    Public Function Work(arg As Object, ct As CancellationToken, cbs As ProcessCallback) As Task Implements IProcessAsync.Work
        Return Task.Run(Async Function()
                            ' An argument of another type makes this cast throw before the Try
                            ' below, so it faults the returned task instead of reaching ErrCB.
                            Dim archiveInfo = CType(arg, ItemModel.ArchiveInfoModel)
                            ' Registers a task line marked as in preparation; the Finally at the
                            ' end removes it after success, cancellation and error alike.
                            Dim taskOne As New TaskOneModel(archiveInfo.TaskID) With {.WorkUnit = archiveInfo.ArchiveFileName, .WorkDetail = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessInPreparation)}
                            TaskControllModel.GetInstance().OutputTask(taskOne)
                            ' Starts as NO_EXTRACT and is overwritten with EXTRACTED, ERR or
                            ' CANCEL before whichever callback runs.
                            Dim extractFinish As New ExtractFinish With {.FullPath = archiveInfo.FullPath, .Result = DefineDataSetCode.ExtractStatus.NO_EXTRACT}

                            Try
                                ' Set when any entry of the final, non-temporary pass reports ERR.
                                ' Such entry errors do not throw, so this flag is how they reach
                                ' the overall result.
                                Dim hasError As Boolean = False
                                ' The factory may return a non-archive model; it is rejected as
                                ' NotArchiverException and goes through the error handling below.
                                Using fileModel As AbstractFileModel = ExtractModelFactory.Create(archiveInfo, False, True)
                                    If Not TypeOf fileModel Is AbstractArchiveModel Then
                                        Throw New Model.ExceptionModel.NotArchiverException(fileModel.FilePath)
                                    End If
                                    Dim archive = CType(fileModel, AbstractArchiveModel)

                                    ' Double extract: the first pass (isTemporary True) writes
                                    ' entries into the temp folder, and only the first result is
                                    ' opened as the inner archive.
                                    If archive.NeedDoubleExtract Then
                                        Dim tempFilePath As String = Nothing
                                        Dim doubleExtractTask = Me.ExtractEntriesAsync(archive, archiveInfo, ct, cbs.ProgressCB, True)
                                        ' Added before awaiting so the bag's owner can observe the
                                        ' pass while it runs.
                                        Me.runningTasks.Add(doubleExtractTask)
                                        Dim tempResults = Await doubleExtractTask
                                        Try
                                            ' An outer archive with no entries yields an empty
                                            ' list, so nothing is opened and the result becomes
                                            ' EXTRACTED with nothing written.
                                            If tempResults.Count > 0 Then
                                                ' A non-fatal failure in the temporary pass is
                                                ' stored on the progress record, not thrown. It is
                                                ' rethrown here so the inner archive is never opened
                                                ' from a file that was not written.
                                                If tempResults(0).Exception IsNot Nothing Then
                                                    Throw tempResults(0).Exception
                                                End If
                                                ' Path of the first entry written to the temp
                                                ' folder; the Finally below deletes this same file.
                                                tempFilePath = tempResults(0).ExtractFilePath
                                                extractFinish.Logs.Add(New LogEntryModel(LogEntryModel.LogId.DoubleExtract_SUCCESS, {archive.FileName, tempFilePath}, False))

                                                ' Opens the temporary file as an archive, passing
                                                ' the file's own directory. The model is disposed
                                                ' before the Finally below deletes the file.
                                                Using innerModel As AbstractFileModel = ExtractModelFactory.Create(tempFilePath, Path.GetDirectoryName(tempResults(0).ExtractFilePath), archiveInfo, True, True)
                                                    If Not TypeOf innerModel Is AbstractArchiveModel Then
                                                        Throw New Model.ExceptionModel.NotArchiverException(innerModel.FilePath)
                                                    End If
                                                    Dim innerArchive = CType(innerModel, AbstractArchiveModel)
                                                    ' Linking to the outer archive makes
                                                    ' GetExtractFolderPath and GetExtractBaseFolder use
                                                    ' the outer archive's ExtractFolder. Inner entries
                                                    ' therefore land in the folder chosen for the outer
                                                    ' archive, not in the temp folder.
                                                    innerArchive.ArchiverParent = archive
                                                    ' The inner pass is not temporary, so its entries go
                                                    ' through the containment check and
                                                    ' MoveExtractedFile.
                                                    Dim innerTask = Me.ExtractEntriesAsync(innerArchive, archiveInfo, ct, cbs.ProgressCB, False)
                                                    Me.runningTasks.Add(innerTask)
                                                    Dim innerResults = Await innerTask
                                                    ' Only ERR counts as failure; NO_EXTRACT from
                                                    ' exclude rules still counts as success.
                                                    For Each progress In innerResults
                                                        If progress.Result = DefineDataSetCode.ExtractStatus.ERR Then
                                                            hasError = True
                                                        End If
                                                    Next
                                                End Using
                                            End If
                                        Finally

                                            ' Runs whether the inner extraction succeeded or
                                            ' threw. File.Exists returns False for Nothing, so an
                                            ' empty first pass deletes nothing.
                                            Try
                                                If File.Exists(tempFilePath) Then
                                                    File.Delete(tempFilePath)
                                                    extractFinish.Logs.Add(New LogEntryModel(LogEntryModel.LogId.DELETE_TEMPORARY_FILE_SUCCESS, {tempFilePath}, False))
                                                End If
                                            Catch ex As Exception
                                                ' A failed delete is not reported to the callbacks;
                                                ' it only breaks into an attached debugger, and the
                                                ' temporary file remains.
                                                If Debugger.IsAttached Then Debugger.Break()
                                            End Try
                                        End Try
                                    Else
                                        ' Single pass straight into the configured folders.
                                        Dim extractTask = Me.ExtractEntriesAsync(archive, archiveInfo, ct, cbs.ProgressCB, False)
                                        Me.runningTasks.Add(extractTask)
                                        Dim results = Await extractTask
                                        For Each progress In results
                                            If progress.Result = DefineDataSetCode.ExtractStatus.ERR Then
                                                hasError = True
                                            End If
                                        Next
                                    End If

                                    ' Logged once the chosen path finishes without throwing, even
                                    ' if some entries ended in ERR.
                                    extractFinish.Logs.Add(New LogEntryModel(LogEntryModel.LogId.EXTRACT_COMPLETED, {archive.FileName}, True))
                                End Using

                                ' The model is already disposed here. hasError chooses between ERR
                                ' and EXTRACTED, and FinishCB receives the record in both cases.
                                If hasError Then
                                    extractFinish.Result = DefineDataSetCode.ExtractStatus.ERR
                                Else
                                    extractFinish.Result = DefineDataSetCode.ExtractStatus.EXTRACTED
                                End If
                                If cbs.FinishCB IsNot Nothing Then
                                    cbs.FinishCB.Invoke(extractFinish)
                                End If
                            Catch ex As OperationCanceledException
                                extractFinish.Result = DefineDataSetCode.ExtractStatus.CANCEL
                                If cbs.CancelCB IsNot Nothing Then
                                    cbs.CancelCB.Invoke(extractFinish)
                                End If
                            Catch ex As Exception
                                Dim cause As Exception = ex
                                ' Unwraps an AggregateException to its innermost cause, so a
                                ' wrapped cancellation is still reported as CANCEL.
                                If TypeOf cause Is AggregateException Then
                                    cause = cause.GetBaseException()
                                End If
                                If TypeOf cause Is OperationCanceledException Then
                                    extractFinish.Result = DefineDataSetCode.ExtractStatus.CANCEL
                                    If cbs.CancelCB IsNot Nothing Then
                                        cbs.CancelCB.Invoke(extractFinish)
                                    End If
                                Else
                                    ' Non-fatal errors pass through unchanged; anything else is
                                    ' wrapped in FatalException, so the callback can tell the two
                                    ' kinds apart by type.
                                    If TypeOf cause Is Model.ExceptionModel.NonFatalErrorException Then
                                        extractFinish.Exception = cause
                                    Else
                                        extractFinish.Exception = New Model.ExceptionModel.FatalException(cause)
                                    End If
                                    extractFinish.Result = DefineDataSetCode.ExtractStatus.ERR
                                    If cbs.ErrCB IsNot Nothing Then
                                        cbs.ErrCB.Invoke(extractFinish)
                                    End If
                                End If
                            Finally
                                ' Runs after every outcome, so the task line registered at the
                                ' start is removed after success, cancellation and error.
                                TaskControllModel.GetInstance().RemoveOutputTask(taskOne)
                                'if SubFolderArchive enable, entries in sub folder archives is extracted in parent folder.
                                'When this state continues, Winraring occurres the error code 10018.
                                'This code are added for avoid this error
                                Me.sameNameFolderMap.Clear()
                            End Try
                        End Function)

    End Function


    ''' <summary>
    ''' Extracts the entries of one archive in order and returns one ExtractProgress per entry
    ''' visited. With isTemporary, each entry goes under a random name in the temp folder and keeps
    ''' that path. Otherwise it is written under a random name in its target folder and then moved
    ''' to its real name. Non-fatal errors are recorded and the loop continues. Cancellation and
    ''' unexpected errors are recorded, notified and rethrown, which ends the loop early.
    ''' </summary>
    Private Async Function ExtractEntriesAsync(archive As AbstractArchiveModel, info As ItemModel.ArchiveInfoModel, ct As CancellationToken, notificationCB As ProcessCallback.NotificationCallback, isTemporary As Boolean) As Task(Of List(Of ExtractProgress))
        ' Passed to DelimitedList as its first argument. Entries are still handled one at a time,
        ' since each extraction is awaited before the next begins.
        Const maxNumOfThreads As Integer = 50
        Dim extractResults As New List(Of ExtractProgress)()

        ' The callback given to ofs wraps what it receives in a CommunicationList for
        ' notificationCB. ofs is disposed when the loop ends, including when an exception leaves
        ' it.
        Using ofs As New DelimitedList(Of ExtractProgress)(maxNumOfThreads, Sub(r) notificationCB.Invoke(New CommunicationList(Of ExtractProgress)(r)))
            For Each it As AbstractEntry In archive.GetEntries(info.CodePage)
                ' Every entry gets a record starting as NO_EXTRACT, so excluded, failed and
                ' cancelled entries are all reported.
                Dim extracted As New ExtractProgress With {.Result = DefineDataSetCode.ExtractStatus.NO_EXTRACT, .isTemporary = isTemporary}
                Dim extractDir As String = Nothing
                Try
                    ' Checked once per entry before any work, so cancellation stops between
                    ' entries; the token is also passed into Extract.
                    ct.ThrowIfCancellationRequested()
                    Dim logExclude As LogEntryModel = Nothing
                    ' The size is copied only when the entry knows it; otherwise the record keeps
                    ' its default.
                    If it.ExtractSize.HasValue Then extracted.ExtractFileSize = it.ExtractSize.Value
                    ' IsExtractTarget fills logExclude when it returns False. It may also throw
                    ' ReadImageException when an image rule cannot decode the entry, which one of
                    ' the catches below handles.
                    If Me.IsExtractTarget(it, logExclude) Then
                        If isTemporary Then
                            ' Temporary target: the system temp folder joined with a random file
                            ' name followed by the archive's ExtentionOfDoubleExtract, so separate
                            ' runs do not share a path.
                            extractDir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName & archive.ExtentionOfDoubleExtract)
                        Else
                            ' The entry is first written under a random name in its target folder.
                            ' An existing file with the entry's name is left untouched until
                            ' MoveExtractedFile applies the overwrite setting.
                            extractDir = Path.Combine(Me.GetExtractFolderPath(it), Path.GetRandomFileName)
                            Dim baseFolder As String = Me.GetExtractBaseFolder(it)
                            Dim entryDestination As String = Path.Combine(Path.GetDirectoryName(extractDir), it.FileName)
                            ' Both the random path and the final name must resolve under the base
                            ' folder. Example: with base "D:\out", an entry named "..\x.txt"
                            ' resolves to "D:\x.txt" and fails with ExtractProcessingFailException
                            ' before any folder is created.
                            If Not Me.IsInsideFolder(baseFolder, extractDir) OrElse Not Me.IsInsideFolder(baseFolder, entryDestination) Then
                                Throw New Model.ExceptionModel.ExtractProcessingFailException(entryDestination)
                            End If
                        End If

                        ' CreateDirectory builds every missing level, which matters when the
                        ' entry's folder structure is kept.
                        If Not Directory.Exists(Path.GetDirectoryName(extractDir)) Then
                            Directory.CreateDirectory(Path.GetDirectoryName(extractDir))
                        End If

                        ' Updates the task display with the entry currently being extracted.
                        Dim t As New TaskOneModel(info.TaskID) With {.WorkUnit = info.ArchiveFileName, .WorkDetail = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessExtract, it.FileName)}
                        TaskControllModel.GetInstance().OutputTask(t)

                        ' Writes the entry to extractDir itself; that file is then moved or kept
                        ' below.
                        Await it.Extract(extractDir, ct)
                        If Not isTemporary Then
                            'doubleExtract do not change file path. 
                            Dim errExtract As Model.ExceptionModel.ExtractProcessingFailException = Nothing
                            Dim desPath = Path.Combine(Path.GetDirectoryName(extractDir), it.FileName)
                            ' MoveExtractedFile may change desPath ByRef when a numbered name is
                            ' chosen, so ExtractFilePath records the name actually used. Some move
                            ' failures come back in errExtract and are thrown only after the log
                            ' is kept.
                            extracted.Logs.Add(Me.MoveExtractedFile(it, Path.GetDirectoryName(extractDir), extractDir, desPath, errExtract))
                            extracted.ExtractFilePath = desPath
                            If errExtract IsNot Nothing Then
                                Throw errExtract
                            End If
                        Else
                            ' The temporary file stays at its random path, and Work reads
                            ' ExtractFilePath to open it as the inner archive.
                            extracted.Logs.Add(New LogEntryModel(LogEntryModel.LogId.DoubleExtract_SUCCESS, {archive.FileName, extractDir}, False))
                            extracted.ExtractFilePath = extractDir
                        End If
                        ' Reached only after the file is in its final place, or kept in the temp
                        ' folder.
                        extracted.Result = DefineDataSetCode.ExtractStatus.EXTRACTED
                    Else
                        'excluded
                        extracted.Logs.Add(logExclude)
                        ' Excluded entries carry the reason log set by IsExtractTarget.
                        extracted.Result = DefineDataSetCode.ExtractStatus.NO_EXTRACT
                    End If
                Catch ex As Model.ExceptionModel.NonFatalErrorException
                    'maybe log has already output in extract process.
                    extracted.Logs.Add(New LogEntryModel(LogEntryModel.LogId.EXTRACT_EXTRACTION_FAILED, {archive.FileName}, {extractDir, ex.ToString}, True))
                    ' Non-fatal failures mark only this entry as ERR and are not rethrown, so the
                    ' next entry is still processed.
                    extracted.Result = DefineDataSetCode.ExtractStatus.ERR
                    extracted.Exception = ex
                Catch ex2 As OperationCanceledException
                    'maybe log has already output in extract process.
                    extracted.Logs.Add(New LogEntryModel(LogEntryModel.LogId.EXTRACT_CANCELED, True))
                    extracted.Result = DefineDataSetCode.ExtractStatus.CANCEL
                    ' Rethrown after recording so the loop ends; the Finally below still records
                    ' and notifies the cancelled entry before Work reports CANCEL.
                    Throw
                Catch ex3 As Exception
                    extracted.Logs.Add(New LogEntryModel(LogEntryModel.LogId.EXTRACT_EXTRACTION_UNEXPECTED, New String() {}, {ex3.ToString}, True))
                    extracted.Result = DefineDataSetCode.ExtractStatus.ERR
                    extracted.Exception = New Model.ExceptionModel.FatalException(ex3)
                    ' Unexpected errors also end the loop. Work receives the original exception,
                    ' not this FatalException, and wraps it itself.
                    Throw
                Finally
                    ' Runs for every outcome, including rethrown ones, so the entry that stopped
                    ' the loop is still sent to the notification callback.
                    If notificationCB IsNot Nothing Then
                        ofs.Add(extracted)
                    End If
                    extractResults.Add(extracted)
                End Try
            Next
        End Using
        ' Reached only when the loop completes; an exception leaves the collected list unreturned.
        Return extractResults
    End Function


    ''' <summary>
    ''' Builds the entry's target folder from the archive's data row. It starts from ExtractFolder
    ''' (the outer archive's for a nested one), may add a folder named after the archive, then adds
    ''' the entry's folder path when structure is kept. Example: ExtractFolder "D:\out", EACH_FILE,
    ''' WITH_FOLDER_STRUCTURE, and an entry in "img\2" of an archive whose
    ''' GetFileNameWithoutExtention is "set" give "D:\out\set\img\2".
    ''' </summary>
    Private Function GetExtractFolderPath(entry As AbstractEntry) As String
        Dim archiver As AbstractArchiveModel = entry.Parent
        Dim extractFolderPath As String = Nothing
        ' An archive from a double extract uses its parent's ExtractFolder, since its own file
        ' lives in the temp folder.
        If archiver.ArchiverParent Is Nothing Then
            extractFolderPath = archiver.DataRow.ExtractFolder
        Else
            extractFolderPath = archiver.ArchiverParent.DataRow.ExtractFolder
        End If

        'Add the name of folder
        Select Case archiver.DataRow.CreateFolderType
            Case AbstractArchiveModel.CreateFolderKind.EACH_FILE
                extractFolderPath = Path.Combine(extractFolderPath, archiver.GetFileNameWithoutExtention)
            ' Adds the archive name only when the entries do not already sit under a top folder of
            ' that name, avoiding a doubled folder level.
            Case AbstractArchiveModel.CreateFolderKind.ONLY_FOLDER_APPEND_ARCHIVE_FOLDER
                ' The first call for an archive scans its entries; later calls within the same
                ' Work call reuse the cached answer.
                If Not Me.sameNameFolderMap.ContainsKey(archiver) AndAlso archiver.GetEntries().Count > 0 Then 'If it is first loop
                    ' Both sides are upper-cased, so the comparison ignores case; "Photos.zip"
                    ' becomes "PHOTOS".
                    Dim parentFolderFileName As String = System.IO.Path.GetFileNameWithoutExtension(archiver.FileName).ToUpper
                    For Each it2 In archiver.GetEntries()
                        Dim parentFolderFileName2 As String = GetTopFolderName(it2.FolderName).ToUpper
                        ' Each matching entry keeps the flag True, and the first entry whose top
                        ' folder differs sets False and stops the scan. For "photos.zip", entries
                        ' "Photos\a.jpg" and "photos\b.jpg" give True, but a root entry
                        ' "readme.txt" has top folder "" and gives False.
                        If parentFolderFileName2.Equals(parentFolderFileName) Then
                            If Me.sameNameFolderMap.ContainsKey(archiver) Then
                                Me.sameNameFolderMap(archiver) = True
                            Else
                                Me.sameNameFolderMap.Add(archiver, True)
                            End If
                        Else
                            If Me.sameNameFolderMap.ContainsKey(archiver) Then
                                Me.sameNameFolderMap(archiver) = False
                            Else
                                Me.sameNameFolderMap.Add(archiver, False)
                            End If

                            Exit For
                        End If
                    Next
                End If
                ' False means at least one entry lies outside the same-named folder, so the
                ' archive name is added.
                If Not Me.sameNameFolderMap(archiver) Then
                    extractFolderPath = Path.Combine(extractFolderPath, archiver.GetFileNameWithoutExtention)
                End If
            ' NOT_CREATE leaves the base folder unchanged.
            Case AbstractArchiveModel.CreateFolderKind.NOT_CREATE
        End Select

        Select Case archiver.DataRow.FolderRestoreType
            ' Keeps the entry's folder path from inside the archive. WITHOUT_FOLDER_STRUCTURE puts
            ' every entry directly in the folder built so far, so same-named entries from
            ' different folders meet in MoveExtractedFile's overwrite rules.
            Case SettingExtractModel.RestoreType.WITH_FOLDER_STRUCTURE
                extractFolderPath = Path.Combine(extractFolderPath, entry.FolderName)
            Case SettingExtractModel.RestoreType.WITHOUT_FOLDER_STRUCTURE
                'Do nothing
        End Select

        Return extractFolderPath
    End Function

    ''' <summary>
    ''' Makes the same base-folder choice as GetExtractFolderPath, without the archive or entry
    ''' folders, and serves as the boundary for the containment check.
    ''' </summary>
    Private Function GetExtractBaseFolder(entry As AbstractEntry) As String
        Dim archiver As AbstractArchiveModel = entry.Parent
        If archiver.ArchiverParent Is Nothing Then
            Return archiver.DataRow.ExtractFolder
        End If
        Return archiver.ArchiverParent.DataRow.ExtractFolder
    End Function

    ''' <summary>
    ''' True when targetPath, fully resolved, lies strictly under baseFolder; an empty or Nothing
    ''' base stands for the current directory.
    ''' </summary>
    Private Function IsInsideFolder(baseFolder As String, targetPath As String) As Boolean
        Dim root As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder))
        ' The trailing separator stops a sibling with a longer name from matching. Base "D:\out"
        ' becomes "D:\out\", so "D:\output\a" is rejected while "D:\out\a" passes.
        If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            root &= Path.DirectorySeparatorChar
        End If
        ' GetFullPath collapses "." and ".." segments, so "D:\out\..\x" is compared as "D:\x".
        Dim fullTarget As String = Path.GetFullPath(targetPath)
        ' Ordinal comparison ignoring case. The base folder itself, lacking the trailing
        ' separator, does not count as inside.
        Return fullTarget.StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Returns the first segment of a folder path split on the platform separator, or "" for
    ''' Nothing. "img\2020\jan" gives "img", a path without a separator comes back whole, and ""
    ''' gives "" because Split returns one empty element.
    ''' </summary>
    Private Function GetTopFolderName(folderPath As String) As String
        Dim folderName As String
        If folderPath Is Nothing Then
            folderName = String.Empty
        Else
            Dim parentFolders() As String = folderPath.Split(Path.DirectorySeparatorChar)
            If parentFolders.Length > 0 Then
                folderName = parentFolders(0)
            Else
                folderName = String.Empty
            End If
        End If

        Return folderName
    End Function

    ''' <summary>
    ''' Moves the file written at temporaryExtPath to its final place according to the archive's
    ''' AddNameType and returns the log entry. destinationPath arrives as the entry's natural path
    ''' and is updated ByRef when a numbered name is used. SKIP and REPLACE report move failures
    ''' through errExtract after deleting the temporary file; Add_NAME throws
    ''' ExtractProcessingFailException directly.
    ''' </summary>
    Private Function MoveExtractedFile(entry As AbstractEntry, currentExtDir As String, temporaryExtPath As String, ByRef destinationPath As String, ByRef errExtract As Model.ExceptionModel.ExtractProcessingFailException) As LogEntryModel
        Dim archiveFile As AbstractArchiveModel = entry.Parent
        Dim movedLog As LogEntryModel
        Select Case entry.Parent.DataRow.AddNameType
            ' Add_NAME always prefixes the archive name, even when no file with the plain name
            ' exists.
            Case SettingExtractModel.OverWriteType.Add_NAME
                destinationPath = Me.GetAddedNamePath(entry, currentExtDir, 0)

                Try
                    File.Move(temporaryExtPath, destinationPath)
                    movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_SUCCESS_WITH_ADDNAME, {entry.FileName, archiveFile.GetModel().FileName, destinationPath}, False)
                Catch ex As Exception
                    ' Deleting the random-named file is best effort; a failed delete is ignored so
                    ' the move failure still surfaces.
                    Try
                        If File.Exists(temporaryExtPath) Then
                            File.Delete(temporaryExtPath)
                        End If
                    Catch

                    End Try

                    ' The exception thrown in this Finally ends the method, so the caller receives
                    ' ExtractProcessingFailException carrying the destination path.
                    Try
                        movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_FAILED, {destinationPath, archiveFile.GetModel().FileName}, {ex.ToString}, True)
                    Finally
                        Throw New Model.ExceptionModel.ExtractProcessingFailException(destinationPath)
                    End Try
                End Try
            ' When the natural name is taken, the file is kept under a numbered name instead of
            ' overwriting; otherwise it moves to the natural name.
            Case SettingExtractModel.OverWriteType.SKIP
                Try
                    If File.Exists(destinationPath) Then
                        destinationPath = Me.GetAddedNamePath(entry, currentExtDir, 0)
                        File.Move(temporaryExtPath, destinationPath)
                        movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_SUCCESS_WITH_ADDNAME, {entry.FileName, archiveFile.GetModel().FileName, destinationPath}, False)
                    Else
                        File.Move(temporaryExtPath, destinationPath)
                        movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_SUCCESS, {destinationPath, archiveFile.GetModel().FileName}, True)
                    End If
                Catch ex As Exception
                    Try
                        If File.Exists(temporaryExtPath) Then
                            File.Delete(temporaryExtPath)
                        End If
                    Catch
                    End Try
                    ' The failure returns through errExtract together with a MOVE_FILE_FAILED log,
                    ' and the caller throws it after keeping the log.
                    errExtract = New Model.ExceptionModel.ExtractProcessingFailException(destinationPath)
                    movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_FAILED, {destinationPath, archiveFile.GetModel().FileName}, {ex.ToString}, True)
                End Try
            ' Any other setting replaces an existing file.
            Case Else
                'OverWriteType.REPLACE
                Try
                    If File.Exists(destinationPath) Then
                        ' File.Replace puts the new file in place of the existing one; Nothing
                        ' means no backup copy is kept.
                        File.Replace(temporaryExtPath, destinationPath, Nothing)
                        movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_SUCCESS_WITH_REPLACE, {destinationPath, archiveFile.GetModel().FileName}, False)
                    Else
                        File.Move(temporaryExtPath, destinationPath)
                        movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_SUCCESS, {destinationPath, archiveFile.GetModel().FileName}, False)
                    End If
                Catch ex As Exception
                    Try
                        If File.Exists(temporaryExtPath) Then
                            File.Delete(temporaryExtPath)
                        End If
                    Catch

                    End Try
                    errExtract = New Model.ExceptionModel.ExtractProcessingFailException(destinationPath)
                    movedLog = New LogEntryModel(LogEntryModel.LogId.MOVE_FILE_FAILED, {destinationPath, archiveFile.GetModel().FileName}, {ex.ToString}, True)
                End Try
        End Select

        Return movedLog
    End Function


    ''' <summary>
    ''' Finds a free name of the form archive name, optional number, "_", then the entry's file
    ''' name, counting up from number until no file exists. Example with archive "pack" and entry
    ''' "a.txt": "pack_a.txt", then "pack1_a.txt", then "pack2_a.txt".
    ''' </summary>
    Private Function GetAddedNamePath(entry As AbstractEntry, currentExtDir As String, number As Integer) As String
        Dim resultPath As String
        Dim strBuilder As New System.Text.StringBuilder()
        ' Zero adds no digits, so the first try carries no number.
        If number > 0 Then
            strBuilder.Append(number)
        End If
        strBuilder.Append("_"c)
        Dim addedName = entry.Parent.GetFileNameWithoutExtention() & strBuilder.ToString() & Path.GetFileNameWithoutExtension(entry.FileName) & Path.GetExtension(entry.FileName)
        Dim destinationPath = Path.Combine(currentExtDir, addedName)
        ' Recurses once for each name already taken, adding one to number at each level.
        If File.Exists(destinationPath) Then
            resultPath = Me.GetAddedNamePath(entry, currentExtDir, number + 1)
        Else
            resultPath = destinationPath
        End If
        Return resultPath
    End Function
    

    ''' <summary>
    ''' Applies the archive's exclude rules in list order and returns False at the first match,
    ''' setting log to the reason. It returns True, leaving log untouched, when nothing matches.
    ''' Name checks lower-case both sides, size checks compare ExtractSize in bytes, and folder
    ''' checks test each segment of the entry's folder path.
    ''' </summary>
    Private Function IsExtractTarget(entry As AbstractEntry, ByRef log As LogEntryModel) As Boolean
        For Each it In entry.Parent.DataRow.ExcludeFiles
            ' A rule with no Enabled value counts as enabled; only an explicit False skips it.
            If it.Enabled Is Nothing _
                        OrElse it.Enabled IsNot Nothing AndAlso it.Enabled Then

                Select Case it.TargetType
                    Case SettingExtractExcludeFileModel.TargetKind.FILE_NAME_HEAD
                        If entry.FileName.ToLower.StartsWith(it.Keyword.ToLower) Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filenamehead)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If
                    Case SettingExtractExcludeFileModel.TargetKind.FILE_NAME_ENDS
                        If entry.FileName.ToLower.EndsWith(it.Keyword.ToLower) Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filenameends)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If

                    Case SettingExtractExcludeFileModel.TargetKind.FILE_NAME_CONTAINS
                        If entry.FileName.ToLower.Contains(it.Keyword.ToLower) Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filenamecontains)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If

                    Case SettingExtractExcludeFileModel.TargetKind.FILE_SIZE_SMALLER
                        ' Here the keyword is a byte count. When ExtractSize has no value the
                        ' comparison yields Nothing, which If treats as False, so entries of
                        ' unknown size pass every size rule.
                        If entry.ExtractSize < CInt(it.Keyword) Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filesizesmall)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If
                    Case SettingExtractExcludeFileModel.TargetKind.FILE_SIZE_LARGER
                        If entry.ExtractSize >= CInt(it.Keyword) Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filesizelarge)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If

                    Case SettingExtractExcludeFileModel.TargetKind.FILE_SIZE_KB_SMALLER
                        ' The keyword is in kilobytes: "2" becomes 2048, so a 1500-byte entry is
                        ' excluded and a 2048-byte one is kept.
                        If entry.ExtractSize < CLng(it.Keyword) * 1024L Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filesizesmall)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If
                    Case SettingExtractExcludeFileModel.TargetKind.FILE_SIZE_KB_LARGER
                        ' Larger rules exclude at or above the limit, so keyword "2" excludes a
                        ' 2048-byte entry.
                        If entry.ExtractSize >= CLng(it.Keyword) * 1024L Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filesizelarge)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If
                    Case SettingExtractExcludeFileModel.TargetKind.FILE_SIZE_MB_SMALLER
                        ' The keyword is in megabytes, multiplied by 1048576; "3" gives 3145728
                        ' bytes.
                        If entry.ExtractSize < CLng(it.Keyword) * 1048576L Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filesizesmall)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If
                    Case SettingExtractExcludeFileModel.TargetKind.FILE_SIZE_MB_LARGER
                        If entry.ExtractSize >= CLng(it.Keyword) * 1048576L Then
                            Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_filesizelarge)
                            Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                            log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                            Return False
                        End If

                    ' Each folder segment is tested separately, so keyword "tmp" excludes an entry
                    ' in "data\tmpfiles\x" as well as one in "tmp\x".
                    Case SettingExtractExcludeFileModel.TargetKind.FOLDERNAME_HEAD
                        Dim parentFolders() As String = entry.FolderName.Split(IO.Path.DirectorySeparatorChar)
                        For Each sFolder In parentFolders
                            If sFolder.ToLower.StartsWith(it.Keyword.ToLower) Then
                                Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_foldernamehead)
                                Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                                log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                                Return False
                            End If
                        Next
                    Case SettingExtractExcludeFileModel.TargetKind.FOLDERNAME_ENDS
                        Dim parentFolders() As String = entry.FolderName.Split(IO.Path.DirectorySeparatorChar)
                        For Each sFolder In parentFolders
                            If sFolder.ToLower.EndsWith(it.Keyword.ToLower) Then
                                Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_foldernameends)
                                Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                                log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                                Return False
                            End If
                        Next
                    Case SettingExtractExcludeFileModel.TargetKind.FOLDERNAME_CONTAINS
                        Dim parentFolders() As String = entry.FolderName.Split(IO.Path.DirectorySeparatorChar)
                        For Each sFolder In parentFolders
                            If sFolder.ToLower.Contains(it.Keyword.ToLower) Then
                                Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_foldernamecontains)
                                Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                                log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                                Return False
                            End If
                        Next

                    ' Image rules apply only to entries whose extension is in imageExtensions;
                    ' other entries fall through to the next rule.
                    Case SettingExtractExcludeFileModel.TargetKind.IMAGE_WIDTH_SMALLER
                        If Me.imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                            ' 52428800 is 50 × 1048576, matching the 50 in the skip log below.
                            ' Entries at or above it, or of unknown size, are not decoded.
                            If entry.ExtractSize < 52428800L Then
                                ' The entry's content is read through its stream before extraction
                                ' so its dimensions can be checked.
                                Using imageStream As IO.Stream = entry.GetStream()
                                    imageStream.Position = 0 'Position must be reset to zero, otherwise the image cannot be loaddeed.
                                    Dim img As Bitmap
                                    Try
                                        ' Any exception in this block, whether a decode failure or
                                        ' a non-numeric keyword, becomes ReadImageException
                                        ' carrying the entry path.
                                        img = New Bitmap(imageStream)
                                        Using img
                                            If img.Width < CInt(it.Keyword) Then
                                                Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imagewidthsmall)
                                                Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                                                log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                                                Return False
                                            End If
                                        End Using
                                        ' The image passed this rule, so control leaves the Select
                                        ' and moves on to the next rule; the Using blocks dispose
                                        ' the bitmap and stream on the way out.
                                        Exit Select
                                    Catch exfile As Exception
                                        Throw New ExceptionModel.ReadImageException(exfile, entry.FullPath)
                                    End Try
                                End Using
                            End If

                            ' Reached only for images too large, or of unknown size, to decode.
                            ' The entry is excluded with a threshold log instead of being
                            ' measured.
                            Dim extnNameFailed As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imagewidthsmall)
                            Dim logobjFailed() As String = {entry.FullPath, extnNameFailed, (50).ToString()}
                            log = New LogEntryModel(LogEntryModel.LogId.SKIP_THRESHOLD_IMAGE_OVERED, logobjFailed, True)
                            Return False
                        End If
                    ' Same flow as the width rule, comparing height instead.
                    Case SettingExtractExcludeFileModel.TargetKind.IMAGE_HEIGHT_SMALLER
                        If Me.imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                            If entry.ExtractSize < 52428800L Then
                                Using imageStream As IO.Stream = entry.GetStream()
                                    imageStream.Position = 0 'Position must be reset to zero, otherwise the image cannot be loaddeed.
                                    Dim img As Bitmap
                                    Try
                                        img = New Bitmap(imageStream)
                                        Using img
                                            If img.Height < CInt(it.Keyword) Then
                                                Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imageheightsmall)
                                                Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                                                log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                                                Return False
                                            End If
                                        End Using
                                        Exit Select
                                    Catch exfile As Exception
                                        Throw New ExceptionModel.ReadImageException(exfile, entry.FullPath)
                                    End Try
                                End Using
                            End If

                            Dim extnNameFailed As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imageheightsmall)
                            Dim logobjFailed() As String = {entry.FullPath, extnNameFailed, (50).ToString()}
                            log = New LogEntryModel(LogEntryModel.LogId.SKIP_THRESHOLD_IMAGE_OVERED, logobjFailed, True)
                            Return False
                        End If
                    ' As with sizes, larger rules exclude at or above the keyword.
                    Case SettingExtractExcludeFileModel.TargetKind.IMAGE_WIDTH_LARGER
                        If Me.imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                            If entry.ExtractSize < 52428800L Then
                                Using imageStream As IO.Stream = entry.GetStream()
                                    imageStream.Position = 0 'Position must be reset to zero, otherwise the image cannot be loaddeed.
                                    Dim img As Bitmap
                                    Try
                                        img = New Bitmap(imageStream)
                                        Using img
                                            If img.Width >= CInt(it.Keyword) Then
                                                Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imagewidthlarge)
                                                Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                                                log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                                                Return False
                                            End If
                                        End Using
                                        Exit Select
                                    Catch exfile As Exception
                                        Throw New ExceptionModel.ReadImageException(exfile, entry.FullPath)
                                    End Try
                                End Using
                            End If
                            Dim extnNameFailed As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imagewidthlarge)
                            Dim logobjFailed() As String = {entry.FullPath, extnNameFailed, (50).ToString()}
                            log = New LogEntryModel(LogEntryModel.LogId.SKIP_THRESHOLD_IMAGE_OVERED, logobjFailed, True)
                            Return False
                        End If

                    Case SettingExtractExcludeFileModel.TargetKind.IMAGE_HEIGHT_LARGER
                        If Me.imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                            If entry.ExtractSize < 52428800L Then
                                Using imageStream As IO.Stream = entry.GetStream()
                                    imageStream.Position = 0 'Position must be reset to zero, otherwise the image cannot be loaddeed.
                                    Dim img As Bitmap
                                    Try
                                        img = New Bitmap(imageStream)
                                        Using img
                                            If img.Height >= CInt(it.Keyword) Then
                                                Dim extnName As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imageheightlarge)
                                                Dim logobj() As String = {entry.FullPath, extnName, it.Keyword}
                                                log = New LogEntryModel(LogEntryModel.LogId.EXCLUDE_ENTRY, logobj, True)
                                                Return False
                                            End If
                                        End Using
                                        Exit Select
                                    Catch exfile As Exception
                                        Throw New ExceptionModel.ReadImageException(exfile, entry.FullPath)
                                    End Try
                                End Using
                            End If
                            Dim extnNameFailed As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ExcludeKind_imageheightlarge)
                            Dim logobjFailed() As String = {entry.FullPath, extnNameFailed, (50).ToString()}
                            log = New LogEntryModel(LogEntryModel.LogId.SKIP_THRESHOLD_IMAGE_OVERED, logobjFailed, True)
                            Return False
                        End If
                End Select
            End If
        Next
        ' No enabled rule matched, so the entry is extracted.
        Return True
    End Function

End Class
End Namespace
