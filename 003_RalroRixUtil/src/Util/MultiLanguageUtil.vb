Imports System.Runtime.InteropServices
Imports System.Text
Imports RalroRixUtil.Model.ExceptionModel

Namespace Util
    ''' <summary>
    ''' Decodes entry names stored as bytes through CommonDatas' MultiLanguageUtil: UTF-16 without
    ''' byte order mark through ReadJEnc, any other encoding through MLang's detection.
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
            Try
                Return CommonDatas.Util.MultiLanguageUtil.GetString(bytes)
            Catch ex As COMException
                ' MLang found no code page that fits the bytes
                Throw New DetectEncodingException()
            End Try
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
