Imports System.Text
Imports RalroRixUtil.Model.ExceptionModel

Namespace Util
    ''' <summary>
    ''' Decodes entry names stored as bytes. UTF-16 without byte order mark is recognised and
    ''' decoded by CommonDatas; any other encoding is detected with Ude (Mozilla's charset
    ''' detector), which needs no COM.
    ''' </summary>
    Public Class MultiLanguageUtil
        ''' <summary>Prepares the CommonDatas side (its shared lock).</summary>
        Public Shared Sub Initialize()
            CommonDatas.Util.MultiLanguageUtil.Initialize()
        End Sub

        ''' <summary>
        ''' The text of the bytes in the encoding they seem to be in, cut at the first NUL.
        ''' Throws DetectEncodingException when no encoding can be told.
        ''' </summary>
        Public Shared Function GetString(bytes As Byte()) As String
            Dim utf16 = Hnx8.ReadJEnc.ReadJEnc.SeemsUTF16N(bytes, bytes.Length)
            If utf16 IsNot Nothing Then
                Return GetString(bytes, utf16.GetEncoding())
            End If
            Dim detector As New Ude.CharsetDetector()
            detector.Feed(bytes, 0, bytes.Length)
            detector.DataEnd()
            If detector.Charset Is Nothing Then
                Throw New DetectEncodingException()
            End If
            Dim detected As Encoding
            Try
                detected = Encoding.GetEncoding(detector.Charset)
            Catch ex As ArgumentException
                ' a charset this system has no encoding for
                Throw New DetectEncodingException()
            End Try
            Return GetString(bytes, detected)
        End Function

        ''' <summary>The text of the bytes in the given encoding, cut at the first NUL.</summary>
        Public Shared Function GetString(bytes As Byte(), enc As Encoding) As String
            Return CommonDatas.Util.MultiLanguageUtil.GetString(bytes, enc)
        End Function

        ''' <summary>The text as it survives in the given encoding.</summary>
        Public Shared Function ConvertCharCode(val As String, enc As Encoding) As String
            Return CommonDatas.Util.MultiLanguageUtil.ConvertCharCode(val, enc)
        End Function
    End Class
End Namespace
