' Wraps one file on an ISO 9660 disc image, read through DiscUtils' DiscFileInfo, as an archive
' entry for the extractor. Every read of the file's size, name, time or contents happens inside
' SyncLock on a lock object handed in by the constructor's caller, so entries built with the same
' lock object never read the image at the same time. FullPath rejects names that the ancestor
' check flags. Extract streams the file to disk in 1 MiB chunks, and GetStream copies it whole
' into memory after a memory check. Disc files carry no password, so the password members report
' that none is needed and accept any input.
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Util
Imports DiscUtils
Imports DiscUtils.Iso9660

Namespace Archiver.Extract.Entries
    ''' <summary>
    ''' ISO9660要素用エントリー操作クラス
    ''' </summary>
    Public Class ISO9660Entry
        Inherits AbstractEntry

        Private _discFile As DiscFileInfo '対象ファイル

        Private _lock As Object 'ファイル用ロックオブジェクト

        Public Sub New(ByVal archive As AbstractArchiveModel, ByVal info As DiscFileInfo, ByVal lock As Object)
            MyBase.New(archive)
            Me._discFile = info
            Me._lock = lock
        End Sub

        Public Overrides ReadOnly Property ExtractSize As Long?
            Get
                SyncLock Me._lock
                    Return Me._discFile.Length
                End SyncLock
            End Get
        End Property
        Public Overrides ReadOnly Property FullPath As String
            Get
                SyncLock Me._lock
                    Dim path As String = Me._discFile.FullName
                    ' A path that the ancestor check flags raises AncestorDirectoryException with
                    ' the parent archive's file name instead of being returned.
                    If AncestorPathCheckUtil.IsAncestorCheck(path) Then
                        Throw New AncestorDirectoryException(Me.Parent.FileName, path)
                    End If
                    Return path
                End SyncLock
            End Get
        End Property
        Public Overrides ReadOnly Property IsRequestPassword As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property LastModified As Date?
            Get
                SyncLock Me._lock
                    Return Me._discFile.LastWriteTime
                End SyncLock
            End Get
        End Property

        Public Overrides Async Function Extract(ByVal filePath As String, ByVal ct As Threading.CancellationToken) As Task
            Try
                ' The 1 MiB FileStream buffer matches the size of the copy buffer below.
                Using writer As New IO.FileStream(filePath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write, IO.FileShare.Write, &H100000)
                    SyncLock Me._lock
                        Using reader As IO.Stream = Me._discFile.OpenRead()
                            Dim buffer(&H100000 - 1) As Byte
                            ' Cancellation is checked before the first read and after each chunk
                            ' is written, so a cancel stops the copy between 1 MiB chunks and
                            ' leaves whatever was already written.
                            ct.ThrowIfCancellationRequested()
                            Dim readSize As Integer = reader.Read(buffer, 0, buffer.Length)
                            Do While readSize > 0
                                writer.Write(buffer, 0, readSize)
                                ct.ThrowIfCancellationRequested()
                                readSize = reader.Read(buffer, 0, buffer.Length)
                            Loop
                        End Using
                    End SyncLock
                    ' The flush sits outside the SyncLock because Visual Basic does not allow
                    ' Await inside a SyncLock block; all bytes have been read and the lock
                    ' released by this point.
                    Await writer.FlushAsync(ct)
                End Using
            Catch ex As OperationCanceledException
                ' Cancellation is rethrown unchanged so callers can tell it apart; any other
                ' failure is wrapped in ExtractException.
                Throw
            Catch ex As Exception
                Throw New ExtractException(Me.Parent.FilePath, ex)
            End Try
        End Function
        Public Overrides Function CheckPassword(ByVal password As String) As Boolean
            Return True
        End Function
        Public Overrides Function GetStream() As IO.MemoryStream
            Dim ms As New IO.MemoryStream()
            SyncLock Me._lock
                ' ExtractSize takes the same lock again, and SyncLock is reentrant for the thread
                ' that already holds it, so this does not block; the size is checked before any
                ' byte is copied.
                CheckMemory(Me.ExtractSize.Value, 52428800)
                Using fileReader As IO.Stream = Me._discFile.OpenRead()
                    fileReader.CopyTo(ms)
                    fileReader.Position = 0
                    ' Rewinds the copy so the caller reads from its start.
                    ms.Position = 0
                End Using
            End SyncLock
            Return ms
        End Function

        ''' <summary>
        ''' パスの先頭にバックスラッシュがある場合に取り除く関数
        ''' </summary>
        ''' <param name="path">対象のパス</param>
        ''' <returns>変換後パス</returns>
        Private Function JudgeFirstSlash(ByVal path As String) As String
            If path.StartsWith("\") Then
                Return path.Substring(1)
            Else
                Return path
            End If
        End Function
    End Class
End Namespace
