Imports System.Text

Namespace Util
    Public Class ConstCode
        ''' <summary>
        ''' The code pages this system can decode, by display name (for the file-name encoding
        ''' lists); the value is the code page number.
        ''' </summary>
        Public Shared ReadOnly Property CodePageDictionary As Dictionary(Of String, Integer)
            Get
                Dim result As New Dictionary(Of String, Integer)
                For Each info As EncodingInfo In Encoding.GetEncodings().OrderBy(Function(e) e.CodePage)
                    result(info.DisplayName) = info.CodePage
                Next
                Return result
            End Get
        End Property
    End Class
End Namespace
