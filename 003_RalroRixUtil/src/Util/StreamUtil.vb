Imports System.IO

Namespace Util
    Public Class StreamUtil
        ''' <summary>
        ''' A read stream over the file: with useMemStm the whole file is read into memory and the
        ''' file is closed at once, otherwise the file stays open (shared for reading) until the
        ''' stream is disposed.
        ''' </summary>
        Public Shared Function FileReadStream(path As String, useMemStm As Boolean) As Stream
            If useMemStm Then
                Return New MemoryStream(File.ReadAllBytes(path), False)
            End If
            Return New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read)
        End Function
    End Class
End Namespace
