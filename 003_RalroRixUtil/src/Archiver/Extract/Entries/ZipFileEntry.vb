' Wraps one DotNetZip ZipEntry together with the position of its central directory header in the
' parent archive's stream. FullPath decodes the name from the raw header bytes using a given or
' detected code page, caches it, and validates it on every read. Extract writes through the parent
' archiver's ZipFile and uses its progress event to honour a cancellation token. It then copies
' the entry's timestamps onto the written file.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Archiver.Extract.Model
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Util
Imports Ionic.Zip

Namespace Archiver.Extract.Entries
    Public Class ZipFileEntry
        Inherits AbstractEntry

        Private _entry As ZipEntry
        ''' <summary>
        ''' Integer.MaxValue makes FullPath detect the name's encoding; any other value is passed to
        ''' Encoding.GetEncoding as a code page number.
        ''' </summary>
        Private _codePage As Integer
        Private _headerInfo As ZipCDHPosition
        Private _filePath As String
        ''' <summary>
        ''' Nothing until IsRequestPassword first runs, then holds its cached answer.
        ''' </summary>
        Private _requestPassword As Boolean?

        Private Delegate Sub ExtractProgressCallback(sender As Object, e As ExtractProgressEventArgs)

        Public Sub New(entry As ZipEntry,
                       archive As AbstractArchiveModel,
                       codePage As Integer,
                       headerInfo As ZipCDHPosition)
            MyBase.New(archive)
            _entry = entry
            _codePage = codePage
            _headerInfo = headerInfo
            _requestPassword = Nothing
            _filePath = Nothing
        End Sub

        Public Overrides ReadOnly Property ExtractSize As Long?
            Get
                Return _entry.UncompressedSize
            End Get
        End Property

        Public Overrides ReadOnly Property FullPath As String
            Get
                If _filePath Is Nothing Then
                    Dim name As String = Nothing
                    Dim headPos = _headerInfo.StreamPosition

                    Dim stream = Parent.Stream
                    ' In a ZIP central directory header the file name length is a 2-byte field at
                    ' offset 28, and the name starts right after the 46-byte fixed part; with the
                    ' header at 1000, the length is read at 1028 and the name at 1046.
                    stream.Position = headPos + 28
                    Dim fileNameLen = ReflectionUtil.ReadValue(Of Short)(stream)
                    stream.Position = headPos + 46
                    Dim buffer(fileNameLen - 1) As Byte
                    stream.Read(buffer, 0, fileNameLen)

                    If _codePage = Integer.MaxValue Then
                        Try
                            ' When detection throws DetectEncodingException, the name DotNetZip
                            ' decoded itself is used instead.
                            name = MultiLanguageUtil.GetString(buffer)
                        Catch ex As DetectEncodingException
                            name = _entry.FileName
                        End Try
                    Else
                        name = MultiLanguageUtil.GetString(buffer, Encoding.GetEncoding(_codePage))
                    End If
                    _filePath = name
                End If

                ' These checks run on every access, cached or not, so a name flagged by
                ' IsAncestorCheck raises AncestorDirectoryException each time it is asked for.
                If AncestorPathCheckUtil.IsAncestorCheck(_filePath) Then
                    Throw New AncestorDirectoryException(Parent.FileName, _filePath)
                End If

                CheckPathString(_filePath)
                Return _filePath
            End Get
        End Property

        Public Overrides ReadOnly Property IsRequestPassword As Boolean
            Get
                If _requestPassword.HasValue Then
                    Return _requestPassword.Value
                Else
                    ' Any algorithm other than EncryptionAlgorithm.None counts as needing a
                    ' password; the answer is stored so later calls skip this.
                    Dim encryption = _entry.Encryption
                    If encryption = EncryptionAlgorithm.None Then
                        _requestPassword = False
                        Return False
                    Else
                        _requestPassword = True
                        Return True
                    End If
                End If
            End Get
        End Property

        Public Overrides ReadOnly Property LastModified As Date?
            Get
                Return _entry.LastModified
            End Get
        End Property

        Public Overrides Async Function Extract(filePath As String, ct As CancellationToken) As Task
            ' DotNetZip raises ExtractProgress during the copy, and setting e.Cancel there is how
            ' the token stops the synchronous Extract call.
            Dim link As EventHandler(Of ExtractProgressEventArgs) = Sub(sender, e)
                                                                        If ct.IsCancellationRequested Then
                                                                            e.Cancel = True
                                                                        End If
                                                                    End Sub
            Dim zf As ZipFile = CType(Parent, ZipFileArchiver).GetZipFile()
            AddHandler zf.ExtractProgress, link
            Try
                If IsRequestPassword() Then
                    ' The password is read from the archive's data row here, replacing any value
                    ' CheckPassword put on the entry.
                    _entry.Password = Parent.DataRow.Password
                End If

                Using stream As New MixWriteStream(filePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write, _entry.UncompressedSize)
                    _entry.Extract(stream)
                End Using
                Await Task.Run(Sub()
                                   Return
                               End Sub)
            Catch ex As OperationCanceledException
                Throw
            Catch ex As Exception
                Throw New ExtractException(filePath, ex)
            Finally
                ' Detached whether extraction succeeded or failed, so this token's handler does
                ' not stay on the parent's ZipFile.
                RemoveHandler zf.ExtractProgress, link
            End Try

            Dim fileInfo As New FileInfo(filePath)
            ' Each timestamp is applied only when strictly between Date.MinValue and
            ' Date.MaxValue; those boundary values leave the file's own time untouched.
            If _entry.ModifiedTime > Date.MinValue AndAlso _entry.ModifiedTime < Date.MaxValue Then
                fileInfo.LastWriteTime = _entry.ModifiedTime
            End If

            If _entry.AccessedTime > Date.MinValue AndAlso _entry.AccessedTime < Date.MaxValue Then
                fileInfo.LastAccessTime = _entry.AccessedTime
            End If

            If _entry.CreationTime > Date.MinValue AndAlso _entry.CreationTime < Date.MaxValue Then
                fileInfo.CreationTime = _entry.CreationTime
            End If
            fileInfo = Nothing
        End Function

        Public Overrides Function CheckPassword(password As String) As Boolean
            ' Set before the encryption check so that OpenReader below tries this candidate.
            _entry.Password = password
            If Not IsRequestPassword() Then
                Return True
            Else
                '取出一個檔案來測試，密碼是不同的整個資料夾應該是同一個，檔案數又太多檢查起來是會讓人失去耐心的．
                '不檢查檔案大小來選擇檔案因為加密檔案頭一般位置不會太靠前．那樣檔案頭已經將密碼錯資訊保存了，檢查哪裡都一樣
                '當使用錯誤密碼時一般來說檔案頭最先釋放的出錯．但有小概率錯誤碼不是密碼出錯時回傳的 Data error (CRC failed
                Try
                    ' Opening a reader on an encrypted entry with a wrong password throws a
                    ' ZipException, which is read as a failed check.
                    _entry.OpenReader()
                    Return True
                Catch ex As ZipException

                    Return False
                End Try
            End If
        End Function

        Public Overrides Function GetStream() As MemoryStream
            ' The uncompressed size and a 50 MB figure (52,428,800 bytes) go to CheckMemory before
            ' the whole entry is buffered; the stream is then rewound for the caller.
            CheckMemory(ExtractSize.Value, 1024 * 1024 * 50)
            Dim stream As New MemoryStream()
            _entry.Extract(stream)
            stream.Position = 0
            Return stream
        End Function
    End Class
End Namespace
