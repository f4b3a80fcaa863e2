' Presents one RAR archive entry from SharpCompress as an extractor entry. Size, times and
' encryption come straight from the library entry. FullPath instead rereads the raw file name
' bytes from the archive file: it reaches the library's internal header through reflection, seeks
' to the name inside the RAR5 or older header, and decodes it with the configured code page, with
' automatic detection, or by falling back to the library's own Key. The decoded name is cached but
' checked on every read. CheckPassword decides by decompressing to a temporary file and comparing
' CRC32 values.
Imports System.Runtime.CompilerServices
Imports System.Text
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Util
Imports SharpCompress.Archives

Namespace Archiver.Extract.Entries
    ''' <summary>
    ''' rar要素用エントリー操作クラス
    ''' </summary>
    Public Class RarEntry
        Inherits AbstractEntry

        Private _entry As IArchiveEntry '対象エントリー

        ''' <summary>
        ''' Code page used to decode file names; Integer.MaxValue means the encoding is detected
        ''' from the bytes instead.
        ''' </summary>
        Private _encoding As Integer 'エンコーディング

        ''' <summary>
        ''' Cache for FullPath; Nothing until the first read.
        ''' </summary>
        Private _fullPath As String 'フルパス

        Public Sub New(ByVal entry As IArchiveEntry, ByVal archive As AbstractArchiveModel, ByVal codePage As Integer)
            MyBase.New(archive)
            Me._entry = entry
            Me._encoding = codePage
            Me._fullPath = Nothing
        End Sub

        Public Overrides ReadOnly Property ExtractSize As Long?
            Get
                Return Me._entry.Size
            End Get
        End Property
        Public Overrides ReadOnly Property FullPath As String
            Get
                If Me._fullPath Is Nothing Then
                    ' Reads the non-public Parts of the entry by reflection and takes the first
                    ' part; its FileHeader supplies the flags, data start and header size used to
                    ' locate the stored name.
                    Dim headers = CType(ReflectionUtil.GetProperty(Me._entry, "Parts"), IEnumerable(Of Object))(0)
                    ' The parent is cast to RarArchiver so that the archive file can be opened a
                    ' second time, separately from the library's own stream.
                    Dim info As IO.FileInfo = CType(Me.Parent, RarArchiver).FileInfo()
                    Dim fileHeader = ReflectionUtil.GetProperty(headers, "FileHeader")
                    Dim flag As UShort = ReflectionUtil.GetProperty(Of UShort)(fileHeader, "Flags")
                    Dim positionDataStart As Long = ReflectionUtil.GetProperty(Of Long)(fileHeader, "DataStartPosition")
                    Dim headerSize As Integer = ReflectionUtil.GetProperty(Of Integer)(fileHeader, "HeaderSize")
                    Dim isRar5 As Boolean = ReflectionUtil.GetProperty(Of Boolean)(fileHeader, "IsRar5")
                    Dim size As Integer = Nothing
                    Dim str As String = Nothing

                    Using fs As IO.Stream = info.OpenRead()
                        If isRar5 = True Then
                            ' RAR5 branch: starts at the header's first byte, which is the data
                            ' start minus the header size, then steps over the fields one by one,
                            ' each read as a variable-length integer unless read as a 4-byte
                            ' UInteger.
                            fs.Position = positionDataStart - headerSize
                            ReadMsVariableInteger(fs)
                            Dim header_size As Long = ReadMsVariableInteger(fs)
                            ' Bits 1 and 2 of the value just read each mean that one more
                            ' variable-length integer follows and must be skipped.
                            If (header_size And 1) = 1 Then ReadMsVariableInteger(fs)
                            If (header_size And 2) = 2 Then ReadMsVariableInteger(fs)
                            Dim file_flags As Long = ReadMsVariableInteger(fs)
                            ReadMsVariableInteger(fs)
                            ReadMsVariableInteger(fs)
                            ' File flag bits 2 and 4 each add a 4-byte field that must be stepped
                            ' over before the name length is reached.
                            If (file_flags And 2) = 2 Then ReflectionUtil.ReadValue(Of UInteger)(fs)
                            If (file_flags And 4) = 4 Then ReflectionUtil.ReadValue(Of UInteger)(fs)
                            ReadMsVariableInteger(fs)
                            ReadMsVariableInteger(fs)
                            ' The last integer read is the name length in bytes, and the name
                            ' bytes follow directly.
                            size = CInt(ReadMsVariableInteger(fs))
                        Else
                            ' Older-format branch: the name length is read with
                            ' BitConverter.ToInt16 at offset+15, and the name starts at offset+21,
                            ' or at offset+29 when flag bit &H100 is set. Example: data start 140
                            ' and header size 40 give offset 111, the length is read at 126, and
                            ' the name at 132.
                            Dim offset As Long = positionDataStart - headerSize + 11
                            fs.Position = offset + 15
                            Dim sizeData(1) As Byte
                            For i As Integer = 0 To 1
                                sizeData(i) = CByte(fs.ReadByte)
                            Next
                            size = BitConverter.ToInt16(sizeData, 0)
                            Dim readSize As Integer = 21
                            If (flag And &H100) = &H100 Then
                                readSize += 8
                            End If
                            fs.Position = offset + readSize
                        End If
                        Dim nameByteData(size - 1) As Byte
                        fs.Read(nameByteData, 0, size)

                        'isUnicodeは互換性がないため常に判定 その後_encodingとの比較へ
                        If (flag And &H200) = &H200 Then
                            str = Me._entry.Key
                        ElseIf Me._encoding = Integer.MaxValue Then
                            Try
                                str = MultiLanguageUtil.GetString(nameByteData)
                            Catch ex As DetectEncodingException
                                str = Me._entry.Key
                            End Try
                        Else
                            str = MultiLanguageUtil.GetString(nameByteData, Encoding.GetEncoding(Me._encoding))
                        End If
                    End Using
                    Me._fullPath = str
                End If

                ' These checks run on every access, including cached ones, so an unsafe name
                ' throws each time it is read.
                If AncestorPathCheckUtil.IsAncestorCheck(Me._fullPath) Then
                    Throw New AncestorDirectoryException(Me.Parent.FileName, Me._fullPath)
                End If
                CheckPathString(Me._fullPath)
                Return Me._fullPath
            End Get
        End Property
        Public Overrides ReadOnly Property IsRequestPassword As Boolean
            Get
                Return Me._entry.IsEncrypted
            End Get
        End Property
        Public Overrides ReadOnly Property LastModified As Date?
            Get
                Return Me._entry.LastModifiedTime
            End Get
        End Property

        Public Overrides Async Function Extract(ByVal filePath As String, ByVal ct As Threading.CancellationToken) As Task
            Try
                ' The synchronous WriteTo runs on a thread-pool thread so the caller's thread is
                ' not blocked.
                Await Task.Run(
                    Sub()
                        '書き込み用ファイルストリーム取得
                        Using writer As MixWriteStream = New MixWriteStream(filePath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write, IO.FileShare.Write, Me._entry.Size)
                            Me._entry.WriteTo(writer)
                        End Using
                        ' Timestamps are set after the writer is disposed, so no later write to
                        ' the file can change them; each one is copied only when the archive
                        ' recorded it.
                        Dim fileOutput As New IO.FileInfo(filePath)
                        If Me._entry.CreatedTime.HasValue Then fileOutput.CreationTime = CDate(Me._entry.CreatedTime)
                        If Me._entry.LastModifiedTime.HasValue Then fileOutput.LastWriteTime = CDate(Me._entry.LastModifiedTime)
                        If Me._entry.LastAccessedTime.HasValue Then fileOutput.LastAccessTime = CDate(Me._entry.LastAccessedTime)
                    End Sub)
            Catch ex As OperationCanceledException
                Throw
            Catch ex As Exception
                Throw New ExtractException(filePath, ex)
            End Try
        End Function
        Public Overrides Function CheckPassword(ByVal password As String) As Boolean
            Try
                'テンポラリファイルでデータチェック(CRC数値が正しくない場合は個数合わせずに処理が終わる)
                Dim temp As String = IO.Path.GetTempFileName()
                Dim crc As UInteger = 0
                Try
                    Using writer As IO.FileStream = New IO.FileStream(temp, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                        Me._entry.WriteTo(writer)
                        writer.Position = 0
                        crc = CryptUtil.CalcCRC32(writer)
                    End Using
                Finally
                    System.IO.File.Delete(temp)
                End Try

                ' True only when the computed CRC32 equals the CRC stored in the archive; the
                ' unsigned value is widened to Long to compare with the entry's Crc.
                Return Me._entry.Crc.Equals(CLng(crc))
            Catch ex As IndexOutOfRangeException
                Return False
            End Try
        End Function
        Public Overrides Function GetStream() As IO.MemoryStream
            CheckMemory(Me.ExtractSize.Value, 52428800)
            Dim ms As New IO.MemoryStream()
            Me._entry.WriteTo(ms)
            ms.Position = 0
            Return ms
        End Function

        ''' <summary>
        ''' 指定したIO.Streamの部位から7ビット単位の可変長整数(下位から順)をlongに変換する関数
        ''' </summary>
        ''' <param name="stream">対象のIO.Stream</param>
        ''' <returns>変換後の数値</returns>
        Private Function ReadMsVariableInteger(ByVal stream As IO.Stream) As Long
            Dim value As Long = 0
            Dim buffer As Byte = 0
            Dim seven As Integer = 0
            ' Each byte adds its low 7 bits, shifted left by 7 times its position, and a set high
            ' bit means another byte follows. Example: bytes &H96 &H01 give &H16 + (1 << 7) = 22 +
            ' 128 = 150.
            Do
                buffer = CByte(stream.ReadByte)
                Dim piece As Long = (buffer And &H7F) << (seven * 7)
                value += piece
                seven += 1
            Loop While (buffer And &H80) = &H80

            Return value
        End Function
    End Class
End Namespace
