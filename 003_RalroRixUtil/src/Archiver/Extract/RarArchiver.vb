Imports System.Collections.Generic
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Util
Imports SharpCompress.Archives
Imports SharpCompress.Archives.Rar
Imports SharpCompress.Readers

Namespace Archiver.Extract
    ''' <summary>
    ''' rar形式の展開. The archive is opened on the model's stream with the current password;
    ''' SetPassword reopens it.
    ''' </summary>
    Public Class RarArchiver
        Inherits AbstractArchiveModel

        ''' <summary>
        ''' This field is read by its name (SupportExtentionFiledName) through reflection, so
        ''' renaming it hides .rar from that lookup.
        ''' </summary>
        Public Shared ReadOnly SupportExtentions As String() = {".rar"}

        ''' <summary>
        ''' SetPassword disposes and replaces this archive, and InstanceDispose disposes it.
        ''' </summary>
        Private _archive As IArchive
        Private _password As String
        ''' <summary>
        ''' This is the code page that _entries was built with; it is 0 before the first GetEntries.
        ''' </summary>
        Private _codePage As Integer
        ''' <summary>
        ''' This holds the cached file entries; it is Nothing until GetEntries runs and again after
        ''' SetPassword.
        ''' </summary>
        Private _entries As List(Of AbstractEntry)

        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As ArchiveInfoModel,
                       execTest As Boolean, Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            _password = password
            ' The archive is opened with the password given here; Clone passes the same password,
            ' so the copy opens the same way.
            _archive = OpenArchive()
        End Sub

        Private Function OpenArchive() As IArchive
            ' The stream may already have been read, so it is rewound before the header is parsed.
            Stream.Position = 0
            ' LeaveStreamOpen keeps the model's Stream alive when _archive is disposed, and
            ' SetPassword relies on that to reopen the same stream.
            Return RarArchive.Open(Stream, New ReaderOptions With {.LeaveStreamOpen = True, .Password = _password})
        End Function

        ''' <summary>
        ''' RarEntry reads the raw entry names from this file.
        ''' </summary>
        Public Function FileInfo() As System.IO.FileInfo
            Return New System.IO.FileInfo(_fileFullPath)
        End Function

        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsEnabled As Boolean
            Get
                ' This is the completeness reported by SharpCompress for the archive as opened
                ' with the current password.
                Return _archive.IsComplete
            End Get
        End Property

        Public Overrides ReadOnly Property IsSupportArchiveViewer As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub SetPassword(password As String)
            _password = password
            ' The old archive is disposed before it is reopened; because its stream was left open,
            ' OpenArchive can rewind and reuse it.
            _archive.Dispose()
            _archive = OpenArchive()
            ' The cached entries wrap items of the disposed archive, so clearing the cache forces
            ' GetEntries to rebuild them from the new one.
            _entries = Nothing
        End Sub

        Protected Overrides Sub InstanceDispose()
            _archive.Dispose()
        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            ' The check opens its own stream on filePath instead of using the model's Stream, and
            ' closes it when done.
            Using inStm = StreamUtil.FileReadStream(filePath, _useMemStm)
                If Not RarArchive.IsRarFile(inStm) Then
                    Throw New UnRecognizableFileException(filePath)
                End If
            End Using
        End Sub

        ''' <summary>
        ''' The clone keeps the password, because RarEntry.CheckPassword extracts with the
        ''' archive's own password.
        ''' </summary>
        Public Overrides Function Clone() As Object
            ' The clone always gets execTest False and the default useMemStm False, whatever this
            ' instance used; ArchiverParent is copied after construction.
            Return New RarArchiver(_fileFullPath, _currentPath, _password, _dataRow, False) With
                   {
                       .ArchiverParent = ArchiverParent
                   }
        End Function

        ''' <summary>
        ''' Rebuilt when the code page changes, because RarEntry decodes its name with it.
        ''' </summary>
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' The list is cleared on every call, even when the cache is returned unchanged, so
            ' after a cached call it is empty.
            NonFatalErrorExceptionGetEntries.Clear()
            ' The list is rebuilt when nothing is cached, when the cache is empty (for example
            ' every entry failed or the archive holds only folders), or when the code page
            ' differs. For example, a call with 932 after one with 65001 rebuilds it.
            If _entries Is Nothing OrElse _entries.Count = 0 OrElse _codePage <> codePage Then
                _entries = New List(Of AbstractEntry)
                For Each item In _archive.Entries
                    ' Folder entries are never listed; only files become RarEntry objects.
                    If Not item.IsDirectory Then
                        Dim entry As New RarEntry(item, Me, codePage)
                        Try
                            ' Reading FullPath checks the path; entries that fail are logged and
                            ' left out.
                            Dim savePath = entry.FullPath
                            _entries.Add(entry)
                        Catch ex As InvalidPathException
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.Exclamation_MarkGetEntriesFailedFileEntryInfoCorrect,
                                                             New String() {ex.InvalidPath},
                                                             True))
                            ' The caller finds this failure in NonFatalErrorExceptionGetEntries
                            ' instead of receiving it as a thrown exception.
                            NonFatalErrorExceptionGetEntries.Add(ex)
                        Catch ex As System.IO.PathTooLongException
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.DetailsReadFailedFileLongName,
                                                             New String() {FileName, item.Key},
                                                             {ex.ToString},
                                                             True))
                            ' A name that is too long is logged with the full exception text and
                            ' recorded under the archive name and the entry key.
                            NonFatalErrorExceptionGetEntries.Add(New PathLongNameException(FileName, item.Key))
                        End Try
                    End If
                Next
                ' The sort uses the entries' default ordering, which is defined outside this
                ' class.
                _entries.Sort()
            End If
            ' This is set even when the cache is reused, so it always matches the code page of the
            ' latest call.
            _codePage = codePage
            Return _entries
        End Function

    End Class
End Namespace
