' Extracts one archive entry, chosen by the item's key, to a temporary file or to its final
' folder, and reports the outcome through callbacks. Work runs on the thread pool and looks up the
' archive by the item's TaskID. It then awaits ExtractEntryAsync, which finds the entry, applies
' the exclusion rules of IsExtractTarget, computes the destination with GetExtractFolder, writes
' to a random-named file and moves it into place with MoveExtractedFile. The result is wrapped in
' an ExtractProgress that goes both to the progress callback and back to Work, which maps it onto
' the item's Result and Exception. A temporary pass stores its file in item.TemporaryFilePath and
' clears IsTemporary, and a later real pass on the same item deletes that file.
Imports System.Collections.Concurrent
Imports System.Drawing
Imports System.IO
Imports System.Text
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.LogModel.LogEntryModel
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

Namespace Archiver.Process
''' <summary>
''' 「解凍」処理を担当するクラス。
''' </summary>
Public Class ExtractProcessV2 : Implements IProcessAsync
    ''' <summary>
    ''' Kept in lowercase because entry extensions are lowercased before lookup. Only entries with
    ''' these extensions are decoded by the image width and height conditions (20 to 23).
    ''' </summary>
    Private ReadOnly imageExtensions As String() = {".jpeg", ".jpg", ".png", ".bmp", ".tif", ".tiff", ".gif"}
    ''' <summary>
    ''' Shared with the caller. Work adds each extraction task here so that others holding the bag
    ''' can observe or await it.
    ''' </summary>
    Private taskBag As ConcurrentBag(Of Task)
    ''' <summary>
    ''' Archives keyed by task ID. Work reads it with item.TaskID, so the archive must be added
    ''' before Work runs for that item.
    ''' </summary>
    Private archiveTable As ConcurrentDictionary(Of Guid, Extract.AbstractArchiveModel)
    ''' <summary>
    ''' Per-archive cache for the IF_NO_FILE_IN_WRITE rule: True when every entry sits under a root
    ''' folder named like the archive. It is a plain Dictionary used from pool threads, so every
    ''' access is inside SyncLock.
    ''' </summary>
    Private rootFolderJudge As New Dictionary(Of Extract.AbstractArchiveModel, Boolean)

    ''' <summary>
    ''' Both collections are kept by reference, so later additions by the caller are seen here.
    ''' </summary>
    Sub New(load As ConcurrentDictionary(Of Guid, Extract.AbstractArchiveModel), tasks As ConcurrentBag(Of Task))
        archiveTable = load
        taskBag = tasks
    End Sub

    ''' <summary>
    ''' Returns at once with a thread-pool task. The item's Result ends as EXTRACTED, CANCEL or ERR,
    ''' and the matching callback runs when it is not Nothing.
    ''' </summary>
    Function Work(arg As Object, ct As CancellationToken, cbs As ProcessCallback) As Task Implements IProcessAsync.Work
        Return Task.Run(
            Async Function() As Task
                Dim item = DirectCast(arg, ArchiveItemModel)

                ' This lookup sits before the Try, so a missing TaskID faults the returned task
                ' without reaching ErrCB.
                Dim arcInfo As AbstractArchiveModel = archiveTable(item.TaskID)
                ' A thread's name can be set only once, hence the Nothing check. A reused pool
                ' thread keeps the ID of the first task it served.
                If Threading.Thread.CurrentThread.Name Is Nothing Then Threading.Thread.CurrentThread.Name = item.TaskID.ToString
                ' Logs are replaced, not appended, so a second pass on the same item starts from
                ' an empty list.
                item.Logs = New List(Of LogEntryModel)

                Try
                    '処理の本体
                    Dim extractTask As Task(Of List(Of ExtractProgress)) = ExtractEntryAsync(arcInfo, item.Row, item, ct, cbs.ProgressCB, item.IsTemporary)
                    ' Added before awaiting, so the task is visible in the shared bag while it
                    ' runs.
                    taskBag.Add(extractTask)
                    Dim results As List(Of ExtractProgress) = Await extractTask

                    ' On normal return ExtractEntryAsync gives exactly one progress. NO_EXTRACT
                    ' means the entry was excluded, so nothing is measured here, yet the item
                    ' still ends as EXTRACTED below.
                    If results.Count > 0 AndAlso results(0).Result <> DefineDataSetCode.ExtractStatus.NO_EXTRACT Then
                        If results(0).Exception IsNot Nothing Then
                            ' The only exception that reaches here is the NonFatalErrorException
                            ' stored by ExtractEntryAsync. Rethrowing it sends it to the general
                            ' catch, which keeps it unwrapped.
                            Throw results(0).Exception
                        End If
                        Dim filePath As String = results(0).ExtractFilePath
                        ' Size of the file actually written on disk, not the size recorded in the
                        ' archive.
                        item.NoCompressSize = New FileInfo(filePath).Length
                        If item.IsTemporary Then
                            item.Logs.Add(New LogEntryModel(LogId.PrepareTempFile, New String() {arcInfo.FileName, filePath}, False))
                            item.TemporaryFilePath = filePath
                            ' Clearing the flag makes a later Work call with this item take the
                            ' real extraction path, which then deletes TemporaryFilePath.
                            item.IsTemporary = False
                        Else
                            item.Logs.Add(New LogEntryModel(LogId.ExtractArchiveFinish, New String() {arcInfo.FileName}, True))
                            ' File.Exists returns False for Nothing or an empty path, so items
                            ' that never had a temporary pass skip this.
                            If File.Exists(item.TemporaryFilePath) Then
                                ' A failed deletion is ignored, so the finished extraction is not
                                ' reported as an error.
                                Try
                                    File.Delete(item.TemporaryFilePath)
                                    item.Logs.Add(New LogEntryModel(LogId.DeleteTempFile, New String() {item.TemporaryFilePath}, False))
                                Catch
                                End Try
                            End If
                        End If
                    End If

                    ' Reached after a real extraction and also after an excluded entry.
                    item.Result = DefineDataSetCode.ExtractStatus.EXTRACTED
                    If cbs.FinishCB IsNot Nothing Then cbs.FinishCB.Invoke(item)
                Catch ex As OperationCanceledException
                    item.Result = DefineDataSetCode.ExtractStatus.CANCEL
                    If cbs.CancelCB IsNot Nothing Then cbs.CancelCB.Invoke(item)
                Catch ex As Exception
                    Dim err As Exception = ex
                    ' Awaiting usually rethrows the inner exception, but if an AggregateException
                    ' arrives, GetBaseException finds the innermost cause so that cancellation is
                    ' still recognised below.
                    If TypeOf err Is AggregateException Then err = err.GetBaseException

                    If TypeOf err Is OperationCanceledException Then
                        item.Result = DefineDataSetCode.ExtractStatus.CANCEL
                        If cbs.CancelCB IsNot Nothing Then cbs.CancelCB.Invoke(item)
                    Else
                        If TypeOf err Is Model.ExceptionModel.NonFatalErrorException Then
                            item.Exception = err
                        Else
                            ' Anything not marked non-fatal is wrapped, so ErrCB consumers can
                            ' tell the two kinds apart by type.
                            item.Exception = New Model.ExceptionModel.FatalException(err)
                        End If
                        item.Result = DefineDataSetCode.ExtractStatus.ERR
                        If cbs.ErrCB IsNot Nothing Then cbs.ErrCB.Invoke(item)
                    End If
                End Try
            End Function)

    End Function

    ''' <summary>
    ''' Returns a list holding one ExtractProgress for the entry whose FullPath equals
    ''' item.ExtractKey, with names decoded using info.CodePage. Non-fatal errors come back inside
    ''' the progress. Cancellation and other errors are thrown after the progress has been passed to
    ''' the notifier.
    ''' </summary>
    Private Async Function ExtractEntryAsync(archive As Extract.AbstractArchiveModel, info As ArchiveInfoModel, item As ArchiveItemModel, token As System.Threading.CancellationToken, notify As ProcessCallback.NotificationCallback, isTemporary As Boolean) As Task(Of List(Of Model.Extract.ExtractProgress))
        Dim results As New List(Of ExtractProgress)

        ' Each progress is handed to a DelimitedList built with 50 and a callback that wraps each
        ' batch in a CommunicationList before calling notify.
        Using notifier As New DelimitedList(Of ExtractProgress)(50, Sub(items) notify.Invoke(New CommunicationList(Of ExtractProgress)(items)))
            '解凍対象のエントリを探す
            Dim target As AbstractEntry = Nothing
            ' String.Equals is ordinal and case-sensitive, and the first matching entry wins.
            For Each entry In archive.GetEntries(info.CodePage)
                If item.ExtractKey.Equals(entry.FullPath) Then
                    target = entry
                    Exit For
                End If
            Next

            Dim progress As New ExtractProgress()
            ' Starts as NO_EXTRACT, so an exit before a result is set still reports that nothing
            ' was written.
            progress.Result = DefineDataSetCode.ExtractStatus.NO_EXTRACT
            progress.isTemporary = isTemporary

            Dim tempPath As String = Nothing

            Try
                ' Checked before any folder or file is created, so a request already cancelled
                ' leaves nothing on disk.
                token.ThrowIfCancellationRequested()

                Dim excludeLog As LogEntryModel = Nothing
                ' Only a known size is copied. An unknown size leaves ExtractFileSize at its
                ' default.
                If target.ExtractSize.HasValue Then progress.ExtractFileSize = target.ExtractSize.Value

                '解凍するか否かを調べる
                If IsExtractTarget(target, excludeLog) Then

                    If isTemporary Then
                        ' Random name in the system temp folder, with the archive's
                        ' ExtentionOfDoubleExtract appended so the file carries that extension.
                        tempPath = Path.Combine(Path.GetTempPath, Path.GetRandomFileName & archive.ExtentionOfDoubleExtract)
                    Else
                        ' A real extraction first writes to a random name inside the destination
                        ' folder. The entry's own name is claimed only when MoveExtractedFile
                        ' applies the duplicate-name rule.
                        tempPath = Path.Combine(GetExtractFolder(target, item), Path.GetRandomFileName)
                    End If

                    '展開先フォルダが存在しなければ、作っておく
                    If Not Directory.Exists(Path.GetDirectoryName(tempPath)) Then
                        ' CreateDirectory also creates any missing parent folders.
                        Directory.CreateDirectory(Path.GetDirectoryName(tempPath))
                    End If

                    Dim taskInfo As New TaskOneModel(item.TaskID) With {
                        .WorkUnit = item.TaskID.ToString,
                        .WorkDetail = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessExtract, target.FileName)
                    }
                    ' Publishes which entry is being extracted, under the task's ID, before the
                    ' possibly long extraction starts.
                    TaskControllModel.GetInstance.OutputTask(taskInfo)
                    Await target.Extract(tempPath, token)

                    If Not isTemporary Then
                        '書庫解凍が完了したか、中止されたかを調べる
                        Dim failException As Model.ExceptionModel.ExtractProcessingFailException = Nothing
                        ' target.FileName comes from the archive. A name such as "..\x.txt"
                        ' resolves outside the extraction folder, so the entry is stopped and its
                        ' already written temp file is removed.
                        Dim destPath As String = Path.Combine(Path.GetDirectoryName(tempPath), target.FileName)
                        If Not IsInsideFolder(Path.GetDirectoryName(tempPath), destPath) Then
                            Try
                                If File.Exists(tempPath) Then File.Delete(tempPath)
                            Catch
                            End Try
                            Throw New Model.ExceptionModel.ExtractProcessingFailException(destPath)
                        End If
                        ' destPath is passed ByRef, so a renamed destination chosen by
                        ' MoveExtractedFile is what ExtractFilePath records.
                        progress.Logs.Add(MoveExtractedFile(target, Path.GetDirectoryName(tempPath), tempPath, destPath, failException))
                        progress.ExtractFilePath = destPath

                        ' A non-fatal move failure is thrown only after its log and path are
                        ' recorded, so the catch blocks below report it with that context.
                        If failException IsNot Nothing Then
                            Throw failException
                        End If
                    Else
                        progress.Logs.Add(New LogEntryModel(LogId.PrepareTempFile, New String() {archive.FileName, tempPath}, False))
                        progress.ExtractFilePath = tempPath
                    End If
                    progress.Result = DefineDataSetCode.ExtractStatus.EXTRACTED
                Else
                    ' IsExtractTarget sets excludeLog whenever it returns False.
                    progress.Logs.Add(excludeLog)
                    progress.Result = DefineDataSetCode.ExtractStatus.NO_EXTRACT
                End If
            Catch ex As Model.ExceptionModel.NonFatalErrorException
                ' Stored, not rethrown; Work picks it up from the returned progress.
                progress.Logs.Add(New LogEntryModel(LogId.ExtractCanfeltNon, New String() {archive.FileName}, New String() {tempPath, ex.ToString}, True))
                progress.Result = DefineDataSetCode.ExtractStatus.ERR
                progress.Exception = ex
            Catch ex As OperationCanceledException
                progress.Logs.Add(New LogEntryModel(LogId.ExtractCancel, True))
                progress.Result = DefineDataSetCode.ExtractStatus.CANCEL
                'エラー回数を増加するために投げる
                Throw
            Catch ex As Exception
                ' The original exception is rethrown, while the progress keeps a FatalException
                ' wrapper for the notifier.
                progress.Logs.Add(New LogEntryModel(LogId.ExtractCanFelt, New String() {}, New String() {ex.ToString}, True))
                progress.Result = DefineDataSetCode.ExtractStatus.ERR
                progress.Exception = New Model.ExceptionModel.FatalException(ex)
                Throw
            Finally
                '通知の必要がある場合、進捗を通知する
                If notify IsNot Nothing Then notifier.Add(progress)
                results.Add(progress)
            End Try
        End Using

        ' On normal return the list always holds exactly one progress.
        Return results
    End Function

    ''' <summary>
    ''' 格納フォルダを保持する種類に応じて、格納先のフォルダを算出するメソッド。
    ''' </summary>
    ''' <param name="entry">書庫エントリ情報</param>
    ''' <param name="item">解凍対象アイテムデータ</param>
    ''' <returns>要素に応じた解凍フォルダパス</returns>
    Private Function GetExtractFolder(entry As AbstractEntry, item As ArchiveItemModel) As String
        ' Entries of an archive nested in another archive go to the parent archive's
        ' ExtractFolder, while CreateFolderType and FolderRestoreType are still read from the
        ' entry's own archive.
        Dim archive As AbstractArchiveModel = entry.Parent
        Dim folder As String = Nothing

        If archive.ArchiverParent Is Nothing Then
            folder = archive.DataRow.ExtractFolder
        Else
            folder = archive.ArchiverParent.DataRow.ExtractFolder
        End If
        ' Kept so that the final folder can be checked against it after names taken from the
        ' archive are appended.
        Dim baseFolder As String = folder

        Select Case archive.DataRow.CreateFolderType
            Case DefineDataSetCode.CreateFolderMode.WRITE
                ' Always adds a subfolder named after the item without its extension, e.g.
                ' "Photos.zip" goes to base\Photos.
                folder = Path.Combine(folder, item.GetFileNameWithoutExtension)
            Case DefineDataSetCode.CreateFolderMode.IF_NO_FILE_IN_WRITE
                SyncLock rootFolderJudge
                    ' Evaluated once per archive; later entries of the same archive reuse the
                    ' cached answer under the same lock.
                    If Not rootFolderJudge.ContainsKey(archive) AndAlso archive.GetEntries.Count > 0 Then
                        ' Both sides are upper-cased, so the name match ignores case.
                        Dim archiveName As String = item.GetFileNameWithoutExtension.ToUpper
                        '条件カウンターがなければ作成
                        For Each archiveEntry In archive.GetEntries
                            ' The loop keeps True only while each entry's first folder equals the
                            ' archive name, and it stops at the first mismatch with False. For
                            ' "Photos.zip" with every entry under "Photos\", no subfolder is
                            ' added; one entry under "Docs\" makes it add "Photos".
                            If GetRootFolderName(archiveEntry.FolderName).ToUpper.Equals(archiveName) Then
                                If rootFolderJudge.ContainsKey(archive) Then rootFolderJudge(archive) = True Else rootFolderJudge.Add(archive, True)
                            Else
                                If rootFolderJudge.ContainsKey(archive) Then
                                    rootFolderJudge(archive) = False
                                    Exit For
                                Else
                                    rootFolderJudge.Add(archive, False)
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    ' Adds the item-named subfolder only when the entries do not already share
                    ' such a root.
                    If Not rootFolderJudge(archive) Then folder = Path.Combine(folder, item.GetFileNameWithoutExtension)
                End SyncLock
            Case DefineDataSetCode.CreateFolderMode.NO_WRITE
        End Select

        Select Case archive.DataRow.FolderRestoreType
            Case DefineDataSetCode.FolderRestorationMode.RESTORE
                ' Recreates the entry's internal folder path below the chosen folder.
                folder = Path.Combine(folder, entry.FolderName)
            Case DefineDataSetCode.FolderRestorationMode.NO_RESTORE
        End Select

        ' FolderName comes from the archive, so segments such as ".." could lead outside the base.
        ' Such an entry is stopped with ExtractProcessingFailException before any file is written.
        If Not IsInsideFolder(baseFolder, folder) Then
            Throw New Model.ExceptionModel.ExtractProcessingFailException(folder)
        End If

        Return folder
    End Function

    Private Function IsInsideFolder(baseFolder As String, targetPath As String) As Boolean
        ' Both paths are made absolute, trailing separators are trimmed and one is appended, and
        ' then they are compared as prefixes ignoring case. Base "C:\out" accepts "C:\out" and
        ' "C:\out\a". It rejects "C:\outside", since "C:\outside\" does not start with "C:\out\",
        ' and "C:\out\..\x", which resolves to "C:\x\". An empty argument stands for the current
        ' directory.
        Dim basePath As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim fullPath As String = Path.GetFullPath(If(String.IsNullOrEmpty(targetPath), ".", targetPath)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' フォルダのパスからルートになるフォルダ名を取り出すメソッド
    ''' </summary>
    ''' <param name="folderPath">フォルダパス</param>
    ''' <returns>ルート名</returns>
    Private Function GetRootFolderName(folderPath As String) As String
        If folderPath Is Nothing Then
            Return String.Empty
        Else
            ' Splits only on DirectorySeparatorChar, so "Photos\sub" gives "Photos" and an empty
            ' path gives "".
            Dim parts As String() = folderPath.Split(Path.DirectorySeparatorChar)
            If parts.Length > 0 Then
                Return parts(0)
            Else
                Return String.Empty
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the log for the move. On failure, ALWAYS throws, while the other modes set
    ''' failException, delete the source and return an error log. destPath is ByRef because renaming
    ''' replaces it with the path actually used.
    ''' </summary>
    Private Function MoveExtractedFile(entry As AbstractEntry, folder As String, sourcePath As String, ByRef destPath As String, ByRef failException As Model.ExceptionModel.ExtractProcessingFailException) As LogEntryModel
        Dim resultLog As LogEntryModel
        Dim archive As AbstractArchiveModel = entry.Parent

        '名前の重複確認モード毎に書庫解凍が完了したか、中止されたかを調べる
        Select Case entry.Parent.DataRow.AddNameType
            ' Always moves to a prefixed unique name, even when destPath is free.
            Case DefineDataSetCode.ProvisionSameName.ALWAYS
                'RenameしてでもMoveする場合（場所を操作するので、Exceptionは適切とは限らないが無条件で上層へ返却）
                destPath = CreateUniqueFilePath(entry, folder, 0)
                Try
                    File.Move(sourcePath, destPath)
                    resultLog = New LogEntryModel(LogId.ExtractFinishChangeName, New String() {entry.FileName, archive.GetModel.FileName, destPath}, False)
                Catch ex As Exception
                    '移動できていないファイルが存在している場合は、既に移動元として取得されたものなので
                    '消しても良い
                    Try
                        ' The source is the random-named file from ExtractEntryAsync, so removing
                        ' it loses nothing still needed.
                        If IO.File.Exists(sourcePath) Then IO.File.Delete(sourcePath)
                    Catch
                    End Try
                    Try
                        resultLog = New LogEntryModel(LogId.ExtractingCanfeltNon, New String() {destPath, archive.GetModel.FileName}, New String() {ex.ToString}, True)
                    Finally
                        ' The Finally throws whether or not the log is built, so this branch never
                        ' returns after a failure and the log is discarded.
                        Throw New Model.ExceptionModel.ExtractProcessingFailException(destPath)
                    End Try
                End Try
            Case DefineDataSetCode.ProvisionSameName.RENAME
                'ファイル移動中に同一ファイルが出来上がった場合は諦める
                Try
                    ' Renames only on conflict; otherwise the entry keeps its own name.
                    If System.IO.File.Exists(destPath) Then
                        destPath = CreateUniqueFilePath(entry, folder, 0)
                        File.Move(sourcePath, destPath)
                        resultLog = New LogEntryModel(LogId.ExtractFinishChangeName, New String() {entry.FileName, archive.GetModel.FileName, destPath}, False)
                    Else
                        File.Move(sourcePath, destPath)
                        resultLog = New LogEntryModel(LogId.ExtractFinish, New String() {destPath, archive.GetModel.FileName}, True)
                    End If
                Catch ex As Exception
                    Try
                        If File.Exists(sourcePath) Then File.Delete(sourcePath)
                    Catch
                    End Try
                    '致命的ではないエラー（同名のフォルダが既に存在する等）
                    failException = New Model.ExceptionModel.ExtractProcessingFailException(destPath)
                    ' The log records destPath as it stood when the move failed, which is the
                    ' renamed path if the conflict branch was taken.
                    resultLog = New LogEntryModel(LogId.ExtractingCanfeltNon, New String() {destPath, archive.GetModel.FileName}, New String() {ex.ToString}, True)
                End Try
            Case Else
                Try
                    ' File.Move on .NET Framework cannot overwrite, so an existing file is
                    ' replaced in one step, and it is kept when that fails. If destPath is a
                    ' folder, File.Exists is False, and the Move throws into the catch below.
                    If File.Exists(destPath) Then
                        ' Passing Nothing as the backup name keeps no copy of the replaced file.
                        File.Replace(sourcePath, destPath, Nothing)
                        resultLog = New LogEntryModel(LogId.ExtractFinishOverWrite, New String() {destPath, archive.GetModel.FileName}, False)
                    Else
                        File.Move(sourcePath, destPath)

                        resultLog = New LogEntryModel(LogId.ExtractFinish, New String() {destPath, archive.GetModel.FileName}, False)
                    End If
                Catch exp As Exception
                    Try
                        If File.Exists(sourcePath) Then File.Delete(sourcePath)
                    Catch
                    End Try
                    '致命的ではないエラー（同名のフォルダが既に存在する等）
                    failException = New Model.ExceptionModel.ExtractProcessingFailException(destPath)
                    resultLog = New LogEntryModel(LogId.ExtractingCanfeltNon, New String() {destPath, archive.GetModel.FileName}, New String() {exp.ToString}, True)
                End Try
        End Select
        Return resultLog
    End Function

    ''' <summary>
    ''' Builds "&lt;archive name&gt;[counter]_&lt;entry name&gt;" in folder and recurses with
    ''' counter + 1 until no file has that name. If the parent's GetFileNameWithoutExtention gives
    ''' "Pack" and the entry is "a.jpg", the names tried are "Pack_a.jpg", "Pack1_a.jpg",
    ''' "Pack2_a.jpg". Only files are checked, so a folder of the same name does not advance the
    ''' counter.
    ''' </summary>
    Private Function CreateUniqueFilePath(entry As AbstractEntry, folder As String, counter As Integer) As String
        Dim suffix As StringBuilder = New StringBuilder
        If counter > 0 Then suffix.Append(counter)
        suffix.Append("_"c)
        Dim fileName As String = entry.Parent.GetFileNameWithoutExtention & suffix.ToString & Path.GetFileNameWithoutExtension(entry.FileName) & Path.GetExtension(entry.FileName)
        Dim filePath As String = Path.Combine(folder, fileName)

        If File.Exists(filePath) Then
            Return CreateUniqueFilePath(entry, folder, counter + 1)
        Else
            Return filePath
        End If
    End Function

    ''' <summary>
    ''' 設定に基づき除外対象となっているかを確認するメソッド
    ''' </summary>
    ''' <param name="entry">元書庫のエントリー</param>
    ''' <param name="excludeLog">エラー出力用ログ用パラメータ</param>
    ''' <returns>True=解凍 / False=除外</returns>
    Private Function IsExtractTarget(entry As Extract.Entries.AbstractEntry, ByRef excludeLog As LogEntryModel) As Boolean
        'ファイル除外条件
        For Each cond As SettingExtractExcludeFileModel In entry.Parent.DataRow.ExcludeFiles
            '有効フラグが無効なら以降の処理はしない
            If cond.Enabled.HasValue AndAlso Not cond.Enabled.Value Then Continue For

            ' Conditions run in list order and the first match excludes the entry. Enabled set to
            ' Nothing counts as enabled, TargetType values not listed here are ignored, and an
            ' empty list leaves the entry included. Name tests (0 to 2) and folder tests (10 to
            ' 12) lowercase both sides, so they ignore case.
            Select Case cond.TargetType
                    'ファイル名の頭がキーワードと等しいか
                Case 0
                    If entry.FileName.ToLower.StartsWith(cond.Keyword.ToLower) Then
                        '除外
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileName)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'ファイル名の末尾がキーワードと等しいか
                Case 1
                    If entry.FileName.ToLower.EndsWith(cond.Keyword.ToLower) Then
                        '除外
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileName)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'ファイル名にキーワードと等しい名前が含まれているか
                Case 2
                    If entry.FileName.ToLower.Contains(cond.Keyword.ToLower) Then
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileName)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'フェイル容量が閾値より小さい場合
                Case 3
                    ' ExtractSize is nullable. When it is unknown the comparison gives Nothing,
                    ' which If treats as False, so size conditions never exclude an entry of
                    ' unknown size. Here Keyword is a count of bytes.
                    If entry.ExtractSize < CInt(cond.Keyword) Then
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileSizeSmall)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'フェイル容量が閾値と等しいか大きい場合
                Case 4
                    ' Mirror of the test above: an entry at or above the byte threshold is
                    ' excluded.
                    If entry.ExtractSize >= CInt(cond.Keyword) Then
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileSizeLarge)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'フェイル容量がキロバイトへの閾値より小さい場合
                Case 5
                    ' Keyword is in kilobytes: "10" means 10240 bytes, so a 9000-byte entry is
                    ' excluded.
                    If entry.ExtractSize < CInt(cond.Keyword) * 1024 Then
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileSizeKBSmall)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'フェイル容量が閾値と等しいか大きい場合
                Case 6
                    If entry.ExtractSize >= CInt(cond.Keyword) * 1024 Then
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileSizeKBLarge)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'フェイル容量がメガバイトへの閾値より小さい場合
                Case 7
                    ' Keyword is in megabytes: "2" means 2097152 bytes.
                    If entry.ExtractSize < CInt(cond.Keyword) * 1024 * 1024 Then
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileSizeMBSmall)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                    'フェイル容量が閾値と等しいか大きい場合
                Case 8
                    If entry.ExtractSize >= CInt(cond.Keyword) * 1024 * 1024 Then
                        Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFileSizeMBLarge)
                        Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                        excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                        Return False
                    End If
                Case 10
                    'フォルダ名に当てはまる場合は作成しない
                    Dim items As String() = entry.FolderName.Split(Path.DirectorySeparatorChar)
                    ' Each folder level is tested separately, so a match at any depth excludes the
                    ' entry. Keyword "back" matches the segment "Backup" in "Data\Backup".
                    For i As Integer = 0 To items.Length - 1
                        If items(i).ToLower.StartsWith(cond.Keyword.ToLower) Then
                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFolderName)
                            Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                            excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                            Return False
                        End If
                    Next
                Case 11
                    'フォルダ名に当てはまる場合は作成しない
                    Dim items As String() = entry.FolderName.Split(Path.DirectorySeparatorChar)

                    ' Same per-level walk, testing whether a segment ends with the keyword.
                    For i As Integer = 0 To items.Length - 1
                        If items(i).ToLower.EndsWith(cond.Keyword.ToLower) Then
                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFolderName)
                            Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                            excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                            Return False
                        End If
                    Next
                Case 12
                    'フォルダ名に当てはまる場合は作成しない
                    Dim items As String() = entry.FolderName.Split(Path.DirectorySeparatorChar)

                    ' Same per-level walk, testing whether a segment contains the keyword
                    ' anywhere.
                    For i As Integer = 0 To items.Length - 1
                        If items(i).ToLower.Contains(cond.Keyword.ToLower) Then
                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessFolderName2)
                            Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                            excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                            Return False
                        End If
                    Next
                Case 20
                    '画像ファイルの幅を確認する
                    '先に拡張子を確認する
                    If imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                        'ファイルのサイズを先に確認する
                        If entry.ExtractSize < 1024 * 1024 * 50 Then
                            ' Images under 50 MB (52428800 bytes) are decoded to read their
                            ' dimensions, with Position reset so Bitmap reads from the start.
                            ' Returning inside the Using still disposes both the bitmap and the
                            ' stream.
                            Using memory As Stream = entry.GetStream
                                memory.Position = 0
                                Try
                                    Using img As New Bitmap(memory)
                                        If img.Width < CInt(cond.Keyword) Then
                                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageWidthSmall)
                                            Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                                            excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                                            Return False
                                        End If
                                    End Using
                                Catch ex As Exception
                                    ' Any failure while decoding is rethrown as ReadImageException
                                    ' carrying the entry path, which then reaches the catch blocks
                                    ' of ExtractEntryAsync.
                                    Throw New ExceptionModel.ReadImageException(ex, entry.FullPath)
                                End Try
                            End Using
                        Else
                            ' Larger images, and images of unknown size whose comparison is then
                            ' not True, are excluded without decoding. They are logged with
                            ' ExcludeFileFaildGetImage and "50" as the limit.
                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageWidthSmall)
                            Dim logParams As String() = {entry.FullPath, message, 50.ToString}
                            excludeLog = New LogEntryModel(LogId.ExcludeFileFaildGetImage, logParams, True)
                            Return False
                        End If
                    End If
                Case 21
                    '画像ファイルの高さを確認する
                    If imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                        'ファイルのサイズを先に確認する
                        If entry.ExtractSize < 1024 * 1024 * 50 Then
                            Using memory As Stream = entry.GetStream
                                memory.Position = 0
                                Try
                                    Using img As New Bitmap(memory)
                                        ' Height counterpart of condition 20, with the same size
                                        ' limit and decoding rules.
                                        If img.Height < CInt(cond.Keyword) Then
                                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageHeightSmall)
                                            Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                                            excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                                            Return False
                                        End If
                                    End Using
                                Catch ex As Exception
                                    Throw New ExceptionModel.ReadImageException(ex, entry.FullPath)
                                End Try
                            End Using
                        Else
                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageHeightSmall)
                            Dim logParams As String() = {entry.FullPath, message, 50.ToString}
                            excludeLog = New LogEntryModel(LogId.ExcludeFileFaildGetImage, logParams, True)
                            Return False
                        End If
                    End If
                Case 22
                    '画像ファイルの幅を確認する
                    '先に拡張子を確認する
                    If imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                        'ファイルのサイズを先に確認する
                        If entry.ExtractSize < 1024 * 1024 * 50 Then
                            Using memory As Stream = entry.GetStream
                                memory.Position = 0
                                Try
                                    Using img As New Bitmap(memory)
                                        ' Inverse of condition 20: an image whose width is at or
                                        ' above the keyword is excluded.
                                        If img.Width >= CInt(cond.Keyword) Then
                                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageWidthLarge)
                                            Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                                            excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                                            Return False
                                        End If
                                    End Using
                                Catch ex As Exception
                                    Throw New ExceptionModel.ReadImageException(ex, entry.FullPath)
                                End Try
                            End Using
                        Else
                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageWidthLarge) '"幅が大きい"
                            Dim logParams As String() = {entry.FullPath, message, 50.ToString}
                            excludeLog = New LogEntryModel(LogId.ExcludeFileFaildGetImage, logParams, True)
                            Return False
                        End If
                    End If
                Case 23
                    '画像ファイルの高さを確認する
                    If imageExtensions.Contains(Path.GetExtension(entry.FileName).ToLower) Then
                        'ファイルのサイズを先に確認する
                        If entry.ExtractSize < 1024 * 1024 * 50 Then
                            Using memory As Stream = entry.GetStream
                                memory.Position = 0
                                Try
                                    Using img As New Bitmap(memory)
                                        ' Inverse of condition 21: an image whose height is at or
                                        ' above the keyword is excluded.
                                        If img.Height >= CInt(cond.Keyword) Then
                                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageHeightLarge)
                                            Dim logParams As String() = {entry.FullPath, message, cond.Keyword}
                                            excludeLog = New LogEntryModel(LogId.ExcludeFileByExtractCondition, logParams, True)
                                            Return False
                                        End If
                                    End Using
                                Catch ex As Exception
                                    Throw New ExceptionModel.ReadImageException(ex, entry.FullPath)
                                End Try
                            End Using
                        Else
                            Dim message As String = XmlMessageUtil.GetMessageAsAid(My.Resources.ApplicationResource.ExtractProcessImageHeightLarge)
                            Dim logParams As String() = {entry.FullPath, message, 50.ToString}
                            excludeLog = New LogEntryModel(LogId.ExcludeFileFaildGetImage, logParams, True)
                            Return False
                        End If
                    End If
            End Select
        Next
        ' No enabled condition matched, so the entry is extracted.
        Return True
    End Function
End Class

End Namespace
