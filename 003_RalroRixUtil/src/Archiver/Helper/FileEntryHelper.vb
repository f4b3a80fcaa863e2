Imports System.Threading
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.ProcessDelegate
Imports RalroRixUtil.Model.Setting

Namespace Archiver.Helper
    ''' <summary>
    ''' ファイル圧縮の一覧追加: 追加されたファイルと、追加されたフォルダー以下のすべてのファイルを
    ''' entries に集める(各ファイルの CurrentFolder はそのファイルのフォルダー)。
    ''' 登録済みのファイルと、存在しない・読めない項目は errors に入れて飛ばす。
    ''' </summary>
    Public Class FileEntryHelper : Implements IArchiveHelper
        ''' <summary>
        ''' Output list shared with the caller; each entry holds a file's full path and that file's
        ''' own directory.
        ''' </summary>
        Private ReadOnly _entries As List(Of EntryFileItem)
        Private ReadOnly _files As List(Of EntryFileItem)
        Private ReadOnly _errors As List(Of NonFatalErrorException)
        ''' <summary>
        ''' Full paths added so far, shared with the caller so that duplicates are caught across
        ''' calls; whether matching ignores case depends on the collection passed in.
        ''' </summary>
        Private ReadOnly _fileCheck As ICollection(Of String)

        Public Sub New(entries As List(Of EntryFileItem), files As List(Of EntryFileItem), errors As List(Of NonFatalErrorException), fileCheck As ICollection(Of String), config As ExecuteFileConfig)
            _entries = entries
            _files = files
            _errors = errors
            _fileCheck = fileCheck
        End Sub

        ''' <summary>
        ''' Runs on the thread pool and processes one input at a time; cancellation ends the task as
        ''' canceled because OperationCanceledException is never caught here.
        ''' </summary>
        Public Function Execute(ct As CancellationToken, procInfo As SetProcessInfoDelegate) As Task Implements IArchiveHelper.Execute
            Return Task.Run(Sub()
                                For index = 0 To _files.Count - 1
                                    ct.ThrowIfCancellationRequested()
                                    Dim item = _files(index).Item
                                    ' Progress is reported before each item, so it runs from 0 to
                                    ' below 100; with 3 inputs it reports 0, 33 (33.33 rounded)
                                    ' and 67.
                                    procInfo.Invoke(CInt(index * 100 / _files.Count), item, True)
                                    Try
                                        ' Files are tested first, so only a path that is not an
                                        ' existing file is treated as a folder.
                                        If IO.File.Exists(item) Then
                                            Add(New IO.FileInfo(item))
                                        ElseIf IO.Directory.Exists(item) Then
                                            AddFolder(New IO.DirectoryInfo(item), ct)
                                        Else
                                            ' The catch below records this and moves on when it
                                            ' derives from NonFatalErrorException; any other
                                            ' exception ends the whole task.
                                            Throw New FilePathNotFoundException(item)
                                        End If
                                    Catch ex As NonFatalErrorException
                                        _errors.Add(ex)
                                    End Try
                                Next
                            End Sub, ct)
        End Function

        Private Sub AddFolder(folder As IO.DirectoryInfo, ct As CancellationToken)
            Dim files As IO.FileInfo()
            Dim folders As IO.DirectoryInfo()
            ' Both listings are read before anything is added, so a folder that cannot be read
            ' adds none of its own files.
            Try
                files = folder.GetFiles()
                folders = folder.GetDirectories()
            Catch ex As UnauthorizedAccessException
                ' At the top level Execute records this, and during recursion the subfolder loop
                ' records it, so the other folders continue.
                Throw New CanNotAccessFolderException(folder.FullName)
            End Try
            For Each file In files
                ct.ThrowIfCancellationRequested()
                Try
                    Add(file)
                Catch ex As NonFatalErrorException
                    _errors.Add(ex)
                End Try
            Next
            ' Recursion is depth-first: the current folder's files first, then each subfolder; a
            ' failing subfolder is recorded on its own and its siblings still run.
            For Each subFolder In folders
                Try
                    AddFolder(subFolder, ct)
                Catch ex As NonFatalErrorException
                    _errors.Add(ex)
                End Try
            Next
        End Sub

        Private Sub Add(file As IO.FileInfo)
            ' The check and the add use the same full path, so the second appearance of a path is
            ' reported as a duplicate and is not added.
            If _fileCheck.Contains(file.FullName) Then
                Throw New DuplicationEntryException(file.FullName)
            End If
            _fileCheck.Add(file.FullName)
            _entries.Add(New EntryFileItem With {.CurrentFolder = file.Directory, .Item = file.FullName})
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
