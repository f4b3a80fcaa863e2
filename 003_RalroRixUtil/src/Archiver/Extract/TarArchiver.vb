' Opens .tar files through SharpCompress with a custom name decoder and builds a sorted list of
' TarEntry objects whose names depend on a code page. Besides the base Stream, the constructor
' opens a read-only FileStream of its own for the first archive. GetEntries reopens the archive
' whenever the requested code page changes and keeps every earlier archive alive until disposal.
' InstanceDispose then releases the current archive, all replaced ones and that FileStream.
' IsArchive only checks the tar signature, on a separate stream.
Imports System.Collections.Generic
Imports System.IO
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util
Imports SharpCompress.Archives
Imports SharpCompress.Archives.Tar
Imports SharpCompress.Readers
Imports RalroRixUtil.Model.LogModel

Namespace Archiver.Extract
    ''' <summary>
    ''' Tar归档方案
    ''' </summary>
    ''' <inheritdoc />
    Public Class TarArchiver
        Inherits AbstractArchiveModel

        ''' <inheritdoc />
        Public Shared ReadOnly SupportExtentions As String() = {".tar"}

        ''' <summary>
        ''' _codePage remembers the code page of the last GetEntries call and starts at 0; _stream
        ''' is the FileStream that the first archive reads.
        ''' </summary>
        Private _stream As Stream, _tarArchive As IArchive, _codePage As Integer
        Private _entries As List(Of AbstractEntry)
        ''' <summary>
        ''' Grows by one archive per rebuild and is walked only in InstanceDispose.
        ''' </summary>
        Private ReadOnly _replacedArchives As New List(Of IArchive)

        ''' <inheritdoc />
        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As ArchiveInfoModel,
                       execTest As Boolean, Optional useMemStm As Boolean = False)
            ' ReSharper disable once VirtualMemberCallInConstructor
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            Stream.Position = 0
            Dim _decoderUtil As New SharpCompressUtil(Integer.MaxValue)
            ' FileShare.Read lets other readers of the same file, such as the base Stream, stay
            ' open alongside this one.
            _stream = New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim options = New ReaderOptions _
                With {
                    .LeaveStreamOpen = True,
                    .LookForHeader = True
                }
            ' Entry names are decoded by SharpCompressUtil's CustomDecoderFunction instead of the
            ' default archive encoding.
            options.ArchiveEncoding.CustomDecoder = AddressOf _decoderUtil.CustomDecoderFunction
            _tarArchive = TarArchive.Open(_stream, options)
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
                Return _tarArchive.IsComplete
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
        Protected Overrides Sub InstanceDispose()
            ' Order: the current archive, then each replaced one, then the constructor's
            ' FileStream, which LeaveStreamOpen True leaves open until it is closed here.
            _tarArchive.Dispose()
            For Each replaced In _replacedArchives
                replaced.Dispose()
            Next
            _stream.Close()
            _stream.Dispose()
        End Sub

        ''' <inheritdoc />
        Protected Overrides Sub IsArchive(filePath As String)
            Using inStm = StreamUtil.FileReadStream(filePath, _useMemStm)
                ' There is no try block, so an I/O error while opening the file propagates as is
                ' instead of becoming UnRecognizableFileException.
                If Not TarArchive.IsTarFile(inStm) Then
                    Throw New UnRecognizableFileException(filePath)
                End If
            End Using
        End Sub

        ''' <inheritdoc />
        Public Overrides Sub SetPassword(password As String)
        End Sub


        ''' <inheritdoc />
        Public Overrides Function Clone() As Object
            Return New TarArchiver(_fileFullPath, _currentPath, Nothing, _dataRow, False) With
                   {
                       .ArchiverParent = ArchiverParent
                   }
        End Function

        ''' <inheritdoc />
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' Cleared even when the cached list is returned, so it only reflects a call that
            ' rebuilt.
            NonFatalErrorExceptionGetEntries.Clear()
            ' Example: calls with 936 and then 65001 rebuild twice, and another call with 65001
            ' returns the cached list; the first call always builds, whatever _codePage holds.
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) OrElse
                (_entries IsNot Nothing AndAlso _codePage <> codePage) Then
                '重定位
                Stream.Position = 0
                Dim _decoderUtil As New SharpCompressUtil(Integer.MaxValue)
                Dim options = New ReaderOptions _
                    With {
                        .LeaveStreamOpen = True,
                        .LookForHeader = True
                    }
                options.ArchiveEncoding.CustomDecoder = AddressOf _decoderUtil.CustomDecoderFunction
                ' Reopened from the path on every rebuild, replacing the instance that IsEnabled
                ' reads. Entries of the earlier list may still read the replaced instance, so it
                ' is disposed with this archiver.
                _replacedArchives.Add(_tarArchive)
                _tarArchive = TarArchive.Open(FilePath, options)
                _entries = New List(Of AbstractEntry)
                For Each item In _tarArchive.Entries
                    If Not item.IsDirectory Then
                        ' Each TarEntry receives the code page, which is why a different code page
                        ' forces a rebuild.
                        Dim tarE As TarEntry = New TarEntry(item, Me, codePage)
                        Try
                            ' Reading FullPath validates the path; a bad one is logged, recorded
                            ' as non-fatal and left out of the list.
                            Dim _savePath = tarE.FullPath
                            _entries.Add(tarE)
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
                _entries.Sort()

            End If
            ' Stored after the check, so the next call compares against this one.
            _codePage = codePage
            Return _entries
        End Function


    End Class
End Namespace
