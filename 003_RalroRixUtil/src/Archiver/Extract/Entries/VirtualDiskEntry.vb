' Wraps a DiscUtils DiscFileInfo from a disk image as an AbstractEntry. Reads of length and write
' time, and the in-memory copy in GetStream, all take the lock object passed to the constructor,
' so entries given the same object serialize those accesses. Extract streams the file to disk
' asynchronously and honours the cancellation token, but does not take the lock. Failures other
' than cancellation are wrapped in ExtractException carrying the archive's path.
Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Util
Imports DiscUtils

Namespace Archiver.Extract.Entries
Public Class VirtualDiskEntry
    Inherits AbstractEntry

    Private ReadOnly entry As DiscFileInfo
    ''' <summary>
    ''' Supplied by the creator and never created here, so sharing it across entries is what
    ''' serializes them.
    ''' </summary>
    Private ReadOnly lock As Object

    Public Sub New(archive As AbstractArchiveModel, info As DiscFileInfo, lock As Object)
        MyBase.New(archive)
        Me.entry = info
        Me.lock = lock
    End Sub

    Public Overrides ReadOnly Property ExtractSize As Long?
        Get
            SyncLock lock
                Return Me.entry.Length
            End SyncLock
        End Get
    End Property

    Public Overrides ReadOnly Property FullPath As String
        Get
            ' Read fresh on every call; only the ancestor check guards it here, with no
            ' CheckPathString step.
            Dim path As String = Me.entry.FullName
            If AncestorPathCheckUtil.IsAncestorCheck(path) Then
                Throw New AncestorDirectoryException(Me.Parent.FileName, path)
            End If
            Return path
        End Get
    End Property

    Public Overrides ReadOnly Property IsRequestPassword As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property LastModified As Date?
        Get
            SyncLock lock
                Return Me.entry.LastWriteTime
            End SyncLock
        End Get
    End Property

    Public Overrides Async Function Extract(filePath As String, ct As CancellationToken) As Task
        Try
            ' 1048576 is the FileStream buffer size in bytes, and the copy below uses the same
            ' size.
            Using fileStream As New FileStream(filePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write, 1048576)
                Using entryStream As Stream = Me.entry.OpenRead()
                    ' Passing ct lets a cancel stop mid-copy as OperationCanceledException, which
                    ' the catch rethrows unwrapped.
                    Await entryStream.CopyToAsync(fileStream, 1048576, ct)
                End Using

                Await fileStream.FlushAsync(ct)
            End Using
        Catch x As OperationCanceledException
            Throw
        Catch ex As Exception
            ' Reports the archive's path, not the destination filePath.
            Throw New ExtractException(Me.Parent.FilePath, ex)
        End Try
    End Function

    Public Overrides Function CheckPassword(password As String) As Boolean
        Return True
    End Function

    Public Overrides Function GetStream() As MemoryStream
        Dim stream As New MemoryStream()
        ' Held across the size check, open and copy; ExtractSize locks the same object again on
        ' this thread, which Monitor allows.
        SyncLock lock
            Me.CheckMemory(Me.ExtractSize.Value, 52428800)
            Using diskStream = Me.entry.OpenRead()
                diskStream.CopyTo(stream)
                diskStream.Position = 0
                ' Rewound so the caller reads the copy from its start.
                stream.Position = 0
            End Using
        End SyncLock
        Return stream
    End Function

    Private Function CutStartYen(path As String) As String
        If path.StartsWith("\") Then
            Return path.Substring(1)
        End If
        Return path
    End Function

End Class
End Namespace
