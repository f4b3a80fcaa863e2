' Opens .7z files through SharpCompress, checks them before use, and turns their file entries into
' a sorted list of SevenZipEntry objects. The constructor opens the archive over the base class's
' Stream with LeaveStreamOpen True, so InstanceDispose releases only the SharpCompress archive.
' IsArchive checks a path on a stream of its own and rejects any archive whose entries use a
' compression type outside the shared SharpCompressTool set. GetEntries builds the list once and
' reuses it, recording bad entry paths as non-fatal errors instead of failing.
Imports System.Collections.Generic
Imports System.IO
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util
Imports SharpCompress.Archives
Imports SharpCompress.Archives.SevenZip
Imports SharpCompress.Common
Imports SharpCompress.Readers
Imports RalroRixUtil.Model.LogModel

Namespace Archiver.Extract
    ''' <summary>
    ''' 7Zip归档方案
    ''' </summary>
    ''' <inheritdoc />
    Public Class SevenZipArchiver
        Inherits AbstractArchiveModel

        ''' <summary>
        ''' SharpCompress view of the archive, opened in the constructor and read by IsEnabled,
        ''' GetEntries and InstanceDispose.
        ''' </summary>
        Private _archive As IArchive
        ''' <summary>
        ''' Cached result of GetEntries; Nothing or an empty list means it is built again on the
        ''' next call.
        ''' </summary>
        Private _entries As List(Of AbstractEntry)
        ''' <inheritdoc />
        Public Shared ReadOnly SupportExtentions As String() = {".7z"}

        ''' <inheritdoc />
        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As ArchiveInfoModel,
                       execTest As Boolean, Optional useMemStm As Boolean = False)
            ' ReSharper disable once VirtualMemberCallInConstructor
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            ' The base stream may already have been read, so it is rewound before SharpCompress
            ' looks for the 7z header.
            Stream.Position = 0
            Dim options = New ReaderOptions With {.LeaveStreamOpen = True, .LookForHeader = True, .Password = password}
            _archive = SevenZipArchive.Open(Stream, options)
        End Sub

        ''' <inheritdoc />
        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return 0
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property IsEnabled As Boolean
            Get
                Return _archive.IsComplete
            End Get
        End Property


        ''' <inheritdoc />
        Public Overrides ReadOnly Property IsSupportArchiveViewer As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides Sub SetPassword(password As String)
            ' A password only takes effect at construction, where it goes into the ReaderOptions;
            ' setting one later throws NotSupportedException.
            Throw New NotSupportedException()
        End Sub

        ''' <inheritdoc />
        Protected Overrides Sub InstanceDispose()
            _archive.Dispose()
        End Sub

        ''' <inheritdoc />
        Protected Overrides Sub IsArchive(filePath As String)
            Try
                Using inStm = StreamUtil.FileReadStream(filePath, _useMemStm)
                    ' The signature is checked by path; the stream opened above is then rewound
                    ' and used to list the entries.
                    If SevenZipArchive.IsSevenZipFile(filePath) Then
                        inStm.Position = 0
                        Dim options = New ReaderOptions With {.LeaveStreamOpen = False, .LookForHeader = False}
                        Using archive As IArchive = SevenZipArchive.Open(inStm, options)
                            For Each entry In archive.Entries
                                ' Example: an archive whose entries are all LZMA or BZip2 passes,
                                ' but a single entry with a compression type outside the four in
                                ' SharpCompressTool rejects the whole file.
                                If Not _
                                    SharpCompressTool.SupportFormats _
                                        .Contains(entry.CompressionType) Then
                                    Throw New UnRecognizableFileException(filePath)
                                End If
                            Next
                        End Using

                    Else
                        Throw New UnRecognizableFileException(filePath)
                    End If
                End Using
            Catch ex As UnRecognizableFileException
                ' An UnRecognizableFileException passes through unchanged; any other failure, such
                ' as a broken header, becomes ArchiveDataErrorException without the original as
                ' inner exception.
                Throw
            Catch ex As Exception
                Throw New ArchiveDataErrorException(filePath)
            End Try
        End Sub

        ''' <inheritdoc />
        Public Overrides Function Clone() As Object
            ' The clone reopens the same file with no password and execTest False, carrying over
            ' only ArchiverParent.
            Return New SevenZipArchiver(_fileFullPath, _currentPath, Nothing, _dataRow, False) With
                   {
                       .ArchiverParent = ArchiverParent
                   }
        End Function

        ''' <inheritdoc />
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' The non-fatal error list is emptied on every call, so after a call that returns the
            ' cached list it stays empty.
            NonFatalErrorExceptionGetEntries.Clear()
            ' The codePage argument plays no part here; names are used as SharpCompress decodes
            ' them.
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                For Each item In _archive.Entries
                    If Not item.IsDirectory Then
                        Dim snEntry = New SevenZipEntry(item, Me)
                        Try
                            ' Reading FullPath validates the entry: an InvalidPathException or
                            ' PathTooLongException logs it, records a non-fatal error, leaves it
                            ' out of the list and lets the loop go on.
                            Dim savePath = snEntry.FullPath '处理全路径，以检查全路径是否正常
                            _entries.Add(snEntry)
                        Catch ex As InvalidPathException
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.Exclamation_MarkGetEntriesFailedFileEntryInfoCorrect,
                                                             New String() {ex.InvalidPath},
                                                             True)
                                          )
                            NonFatalErrorExceptionGetEntries.Add(ex)
                        Catch ex As PathTooLongException
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.DetailsReadFailedFileLongName,
                                                             New String() {FileName, item.Key},
                                                             {ex.ToString},
                                                             True)
                                          )
                            NonFatalErrorExceptionGetEntries.Add(New PathLongNameException(FileName, item.Key))
                        End Try

                    End If
                Next
                ' The order comes from AbstractEntry's own comparison, not from the order inside
                ' the archive.
                _entries.Sort()
            End If
            Return _entries
        End Function

    End Class

    Public Class SharpCompressTool
        ''' <summary>
        ''' SupportFormats hands out this same set, so a change made through it affects every later
        ''' IsArchive check.
        ''' </summary>
        Private Shared _suppFormats As New HashSet(Of CompressionType) From {CompressionType.None, CompressionType.LZMA, CompressionType.PPMd, CompressionType.BZip2}
        Public Shared ReadOnly Property SupportFormats As HashSet(Of CompressionType)
            Get
                Return _suppFormats
            End Get
        End Property

        Public Sub New()

        End Sub

    End Class
End Namespace
