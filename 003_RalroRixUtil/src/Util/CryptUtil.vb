Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Util
Public Class CryptUtil
    ''' <summary>
    ''' Built lazily by CalcCRC32 on first use and shared by every later call.
    ''' </summary>
    Private Shared TABLE As UInteger()

    Private Shared Function CreateTable() As UInteger()
        Dim table As UInteger() = New UInteger(255) {}
        For i As UInteger = 0 To 255
            Dim b As UInteger = i
            ' There is one step per bit: when the low bit is 1 the shifted value is xored with the
            ' constant, otherwise it is only shifted.
            For c As Integer = 8 To 1 Step -1
                If (b And 1UL) = 1UL Then
                    b = CUInt((b >> 1) Xor &HEDB88320UI)
                Else
                    b >>= 1
                End If
            Next

            table(CInt(i)) = b
        Next

        Return table
    End Function

    Public Shared Function CalcCRC32(buff As IO.Stream) As UInteger
        If TABLE Is Nothing Then
            TABLE = CreateTable()
        End If
        Dim crc32Result As UInteger = &HFFFFFFFFUI

        ' Reads from the stream's current position, at most Length bytes, and stops early when
        ' ReadByte returns -1. The stream must support Length.
        For i As Integer = 0 To CInt(buff.Length - 1)
            Dim value As Integer = buff.ReadByte
            If value < 0 Then Exit For
            ' The low byte of the running value, xored with the input byte, selects the table
            ' entry. That entry is then xored with the value shifted right by 8.
            Dim ThisByte As Byte = CByte((crc32Result And 255UL) Xor CByte(value))

            crc32Result = TABLE(ThisByte) Xor (crc32Result >> 8)
        Next

        ' For an empty stream the value stays FFFFFFFF, so the result is 0.
        Return Not crc32Result
    End Function

    ''' <summary>
    ''' 计算md5
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    Public Shared Function CalcMD5(str As String) As String
        Dim byteSrc As Byte() = Encoding.UTF8.GetBytes(str)
        Dim byteDest As Byte() = Nothing
        Using crypto As New MD5CryptoServiceProvider
            byteDest = crypto.ComputeHash(byteSrc)
        End Using
        Dim retMD5 As StringBuilder = New StringBuilder()
        For Each i As Byte In byteDest
            ' Each of the 16 hash bytes becomes two lowercase hex digits, giving 32 characters.
            retMD5.Append(i.ToString("x2"))
        Next
        Return retMD5.ToString
    End Function

    ''' <summary>
    ''' 计算adler32 from zip.net
    ''' </summary>
    ''' <param name="input"></param>
    ''' <param name="len"></param>
    ''' <returns></returns>
    Public Shared Function CalcAdler32(input As Stream, len As Long) As Integer
        Dim s1 As Integer = 1
        Dim s2 As Integer = 0

        Const nmax = 500000& ' 500 000
        Dim i As Long = 0
        Dim n As Int32
        ' Consumes len bytes in chunks of at most 500,000, filling each chunk unless the stream
        ' ends.
        While i < len
            n = 0
            If (i + nmax < len) Then
                n = nmax
                i += nmax
            Else
                n = CInt(len - i)
                i += CInt(len - i)
            End If

            Dim buf(n - 1) As Byte

            Dim readTotal As Integer = 0
            While readTotal < n
                Dim readNow As Integer = input.Read(buf, readTotal, n - readTotal)
                If readNow <= 0 Then Exit While
                readTotal += readNow
            End While

            ' For a single byte 97, s1 = 98 and s2 = 98, so the result is 98 << 16 Or 98.
            For Each b In buf
                s1 = (s1 + b) Mod 65521
                s2 = (s2 + s1) Mod 65521
            Next

        End While

        ' s2 fills the upper 16 bits, so any s2 of 32768 or more makes the Integer result
        ' negative.
        Return (s2 << 16) Or s1
    End Function

    ''' <summary>
    ''' 加密字符串
    ''' </summary>
    ''' <param name="sourceString"></param>
    ''' <returns></returns>
    Public Shared Function EncryptString(sourceString As String) As String
        Dim myRijndael As New RijndaelManaged()
        Dim key As Byte() = Nothing
        Dim iv As Byte() = Nothing

        '获得密钥
        CreateKey("PASSWORD", myRijndael.KeySize, key, myRijndael.BlockSize, iv)
        myRijndael.Key = key
        myRijndael.IV = iv

        '获得需要加密的字符串的字节数组
        Dim sourceBytes As Byte() = Encoding.UTF8.GetBytes(sourceString)
        '创建加密器
        Dim encryptor As ICryptoTransform = myRijndael.CreateEncryptor()
        '加密结果字节数组
        Dim encryptBytes As Byte() = encryptor.TransformFinalBlock(sourceBytes, 0, sourceBytes.Length)
        encryptor.Dispose()
        myRijndael.Dispose()
        Return Convert.ToBase64String(encryptBytes)
    End Function

    ''' <summary>
    ''' 解密字符串
    ''' </summary>
    ''' <param name="sourceString"></param>
    ''' <returns></returns>
    Public Shared Function DecryptString(sourceString As String) As String
        Dim myRijndael As New RijndaelManaged()
        Dim key As Byte() = Nothing
        Dim iv As Byte() = Nothing

        '获得密钥
        CreateKey("PASSWORD", myRijndael.KeySize, key, myRijndael.BlockSize, iv)

        myRijndael.Key = key
        myRijndael.IV = iv

        '获得需要解密的字符串的字节数组
        Dim bytes As Byte() = Convert.FromBase64String(sourceString)
        Dim decryptor As ICryptoTransform = myRijndael.CreateDecryptor()
        '解密结果字节数组
        Dim decryptBytes As Byte() = decryptor.TransformFinalBlock(bytes, 0, bytes.Length)
        decryptor.Dispose()
        myRijndael.Dispose()
        Return Encoding.UTF8.GetString(decryptBytes)
    End Function

    Private Shared Sub CreateKey(strPassword As String, keySize As Integer, ByRef key As Byte(), blockSize As Integer, ByRef iv As Byte())
        Dim hashInit As Byte() = Encoding.UTF8.GetBytes("HashINIT")
        Dim rfc As New Rfc2898DeriveBytes(strPassword, hashInit)
        rfc.IterationCount = 1000
        ' Key and IV are drawn in turn from one derivation stream, key first. With the default
        ' 256-bit key and 128-bit block, that is 32 bytes and then 16. Swapping the calls changes
        ' both values and breaks decryption of existing text.
        key = rfc.GetBytes(keySize \ 8)
        iv = rfc.GetBytes(blockSize \ 8)
        rfc.Dispose()
    End Sub
End Class
End Namespace
