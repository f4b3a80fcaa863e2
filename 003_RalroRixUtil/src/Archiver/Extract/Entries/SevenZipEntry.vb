' Presents one 7z archive entry from SharpCompress as an extractor entry. Path, size and times
' come straight from the library entry, and the path is checked for parent-directory escapes and
' path characters each time it is read. Extract and GetStream both decompress through the entry's
' WriteTo, to a file or to memory, and both turn a NotSupportedException from the library into
' SevenZipEncryptException. A password is never requested or checked.
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Util
Imports SharpCompress.Archives

Namespace Archiver.Extract.Entries
    ''' <summary>
    ''' 7z形式エントリー操作クラス.
    ''' </summary>
    Public Class SevenZipEntry
        Inherits AbstractEntry

        Private _entry As IArchiveEntry '対象要素

        Public Sub New(ByVal entry As IArchiveEntry, ByVal archive As AbstractArchiveModel)
            MyBase.New(archive)
            Me._entry = entry
        End Sub

        Public Overrides ReadOnly Property ExtractSize As Long?
            Get
                Return Me._entry.Size
            End Get
        End Property
        Public Overrides ReadOnly Property FullPath As String
            Get
                ' Key is used unchanged as the path; unlike RarEntry, nothing is cached or
                ' re-decoded.
                Dim path As String = Me._entry.Key
                If AncestorPathCheckUtil.IsAncestorCheck(path) Then
                    Throw New AncestorDirectoryException(Me.Parent.FileName, path)
                End If
                CheckPathString(path)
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
                Return Me._entry.LastModifiedTime
            End Get
        End Property

        Public Overrides Async Function Extract(ByVal filePath As String, ByVal ct As Threading.CancellationToken) As Task
            Try
                ' WriteTo is synchronous, so it runs through Task.Run, off the caller's thread.
                Await Task.Run(
                    Sub()
                        '書き込み用ファイルストリーム取得
                        Using writer As MixWriteStream = New MixWriteStream(filePath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write, IO.FileShare.Write, Me._entry.Size)
                            Me._entry.WriteTo(writer)
                        End Using
                        ' Times are applied only after the writer is closed, and each one only
                        ' when the archive recorded it.
                        Dim fileOutput As New IO.FileInfo(filePath)
                        If Me._entry.CreatedTime.HasValue Then fileOutput.CreationTime = CDate(Me._entry.CreatedTime)
                        If Me._entry.LastModifiedTime.HasValue Then fileOutput.LastWriteTime = CDate(Me._entry.LastModifiedTime)
                        If Me._entry.LastAccessedTime.HasValue Then fileOutput.LastAccessTime = CDate(Me._entry.LastAccessedTime)
                    End Sub)
            Catch ex As NotSupportedException
                '基本的にここにくる例外は暗号化されている場合だけ(必ずThrowするのでThrow内の詳細では暗号化を追加)
                Throw New SevenZipEncryptException(Me.FileName)
            Catch ex As OperationCanceledException
                ' Cancellation passes through unchanged; any other failure becomes
                ' ExtractException carrying the target path.
                Throw
            Catch ex As Exception
                Throw New ExtractException(filePath, ex)
            End Try
        End Function
        Public Overrides Function CheckPassword(ByVal password As String) As Boolean
            Return True
        End Function
        Public Overrides Function GetStream() As IO.MemoryStream
            Try
                ' The memory check runs before decompressing, and the stream is rewound after
                ' writing so the caller reads from its start.
                CheckMemory(Me.ExtractSize.Value, 52428800)
                Dim ms As New IO.MemoryStream()
                Me._entry.WriteTo(ms)
                ms.Position = 0
                Return ms
            Catch ex As NotSupportedException
                '基本的にここにくる例外は暗号化されている場合だけ(必ずThrowするのでThrow内の詳細では暗号化を追加)
                Throw New SevenZipEncryptException(Me.FileName)
            End Try
        End Function
    End Class
End Namespace
