' Wraps a SharpCompress archive entry as an AbstractEntry and exposes its size, timestamps and
' key-based path. It writes the entry's contents either to a file on disk or to an in-memory
' stream. FullPath fills its cached path from the entry key on first read, then runs the
' ancestor-directory check and CheckPathString on every read. Extract runs the synchronous WriteTo
' on a thread-pool task, then copies whichever creation, write and access times the entry carries
' onto the written file. Cancellation passes through unchanged, and any other failure is wrapped
' in ExtractException with the target file path.
Imports SharpCompress.Archives
Imports SharpCompress.Common
Imports SharpCompress.Writers
Imports System.IO
Imports System.Threading
Imports System.Threading.Tasks
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Util

Namespace Archiver.Extract.Entries
Public Class TarEntry
    Inherits AbstractEntry

    Private ReadOnly entry As IArchiveEntry
    Private ReadOnly encode As Integer
    ''' <summary>
    ''' Nothing until FullPath first runs, then holds entry.Key.
    ''' </summary>
    Private path As String

    Public Sub New(entry As IArchiveEntry, archive As AbstractArchiveModel, codePage As Integer)
        MyBase.New(archive)
        Me.entry = entry
        Me.encode = codePage
        path = Nothing
    End Sub

    Public Overrides ReadOnly Property ExtractSize As Long?
        Get
            ' entry.Size is a plain Long, so this nullable always has a value, which GetStream
            ' relies on when it calls .Value.
            Return entry.Size
        End Get
    End Property

    Public Overrides ReadOnly Property FullPath As String
        Get
            If Me.path Is Nothing Then
                Me.path = entry.Key
            End If
            ' Runs on every read, not only when the path is first cached, so no caller receives a
            ' path that fails it.
            If AncestorPathCheckUtil.IsAncestorCheck(Me.path) Then
                Throw New AncestorDirectoryException(Me.Parent.FileName, Me.path)
            End If
            Me.CheckPathString(Me.path)
            Return Me.path
        End Get
    End Property

    Public Overrides ReadOnly Property IsRequestPassword As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property LastModified As Date?
        Get
            Return entry.LastModifiedTime
        End Get
    End Property

    Public Overrides Async Function Extract(filePath As String, ct As CancellationToken) As Task
        Try
            Dim option1 As New ExtractionOptions()
            option1.Overwrite = True

            ' WriteTo is synchronous, so it is wrapped in Task.Run to give callers an awaitable.
            Await Task.Run(Sub()
                               ' The Using block closes the file before the timestamps below are
                               ' applied.
                               Using fileStream = New MixWriteStream(filePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write, entry.Size)
                                   entry.WriteTo(fileStream)
                               End Using

                               Dim base = New FileInfo(filePath)
                               ' Each time is copied only when the entry has it; a missing one
                               ' keeps whatever the file system set.
                               If entry.CreatedTime.HasValue Then
                                   base.CreationTime = entry.CreatedTime.Value
                               End If
                               If entry.LastModifiedTime.HasValue Then
                                   base.LastWriteTime = entry.LastModifiedTime.Value
                               End If
                               If entry.LastAccessedTime.HasValue Then
                                   base.LastAccessTime = entry.LastAccessedTime.Value
                               End If
                           End Sub)
        Catch x As OperationCanceledException
            ' Rethrown as is, so callers can tell a cancel apart from an ExtractException.
            Throw
        Catch ex As Exception
            ' Carries the destination filePath, whereas the disk-image entries report the
            ' archive's path.
            Throw New ExtractException(filePath, ex)
        End Try
    End Function

    Public Overrides Function CheckPassword(password As String) As Boolean
        Return True
    End Function

    Public Overrides Function GetStream() As MemoryStream
        Me.CheckMemory(Me.ExtractSize.Value, 52428800)
        ' 容量は必要なし（-> 勝手にリサイズされる）
        Dim ms As New MemoryStream()
        Me.entry.WriteTo(ms)
        ' Rewound so the caller reads from the first byte.
        ms.Position = 0
        Return ms
    End Function

    Private Shared Function CutEndNullBytes(buffer As Byte()) As Byte()
        Dim ret As New List(Of Byte)
        For i As Integer = 0 To buffer.Length - 1
            If i + 1 = buffer.Length Then
                ret.Add(buffer(i))
            Else
                ret.Add(buffer(i))

                Dim next1 As Byte = buffer(i + 1)
                If next1 = 0 Then
                    Exit For
                End If
            End If
        Next
        Return ret.ToArray()
    End Function

End Class
End Namespace
