Imports System.Text
Imports RalroRixUtil.Model.ExceptionModel

Namespace Util

    ''' <summary>
    ''' Decodes entry names for SharpCompress (ArchiveEncoding.CustomDecoder) with a code page, or
    ''' by detection when the code page is Integer.MaxValue.
    ''' </summary>
    Public Class SharpCompressUtil
        Private ReadOnly _codePage As Integer

        Public Sub New(codePage As Integer)
            _codePage = codePage
        End Sub

        Public Function CustomDecoderFunction(data As Byte(), index As Integer, count As Integer) As String
            ' Header fields are padded with NUL bytes; only the bytes before the first NUL are
            ' decoded.
            Dim length As Integer = Array.IndexOf(data, CByte(0), index, count) - index
            If length < 0 Then length = count
            If length = 0 Then Return String.Empty
            Dim bytes(length - 1) As Byte
            Array.Copy(data, index, bytes, 0, length)

            If _codePage = Integer.MaxValue Then
                ' When detection fails, the name is decoded as SharpCompress would decode it itself.
                Try
                    Return MultiLanguageUtil.GetString(bytes)
                Catch ex As DetectEncodingException
                    Return Encoding.Default.GetString(bytes)
                End Try
            End If
            Return MultiLanguageUtil.GetString(bytes, Encoding.GetEncoding(_codePage))
        End Function
    End Class

End Namespace
