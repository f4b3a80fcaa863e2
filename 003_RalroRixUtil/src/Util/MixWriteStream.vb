Imports System.IO

Namespace Util
    ''' <summary>
    ''' A write stream for one extracted file that mixes memory and file: data expected to be small
    ''' is gathered in memory and written to the file in one go when the stream is closed; larger
    ''' data goes straight to the file. Either way the file ends up exactly as long as the data
    ''' written, also when an existing longer file is opened (FileMode.OpenOrCreate).
    ''' </summary>
    Public Class MixWriteStream
        Inherits Stream

        ''' <summary>Expected sizes up to this many bytes are buffered in memory.</summary>
        Public Const MEMORY_LIMIT As Long = 1024 * 1024

        Private ReadOnly _path As String
        Private ReadOnly _mode As FileMode
        Private ReadOnly _access As FileAccess
        Private ReadOnly _share As FileShare
        Private _inner As Stream
        Private ReadOnly _inMemory As Boolean

        Public Sub New(path As String, mode As FileMode, access As FileAccess, share As FileShare, expectedSize As Long)
            _path = path
            _mode = mode
            _access = access
            _share = share
            _inMemory = expectedSize >= 0 AndAlso expectedSize <= MEMORY_LIMIT
            If _inMemory Then
                _inner = New MemoryStream(CInt(expectedSize))
            Else
                _inner = New FileStream(path, mode, access, share)
            End If
        End Sub

        Public Overrides ReadOnly Property CanRead As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property CanSeek As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property CanWrite As Boolean
            Get
                Return _inner IsNot Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property Length As Long
            Get
                Return _inner.Length
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Return _inner.Position
            End Get
            Set(value As Long)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Overrides Sub Write(buffer() As Byte, offset As Integer, count As Integer)
            _inner.Write(buffer, offset, count)
        End Sub

        Public Overrides Sub Flush()
            _inner.Flush()
        End Sub

        Public Overrides Function Read(buffer() As Byte, offset As Integer, count As Integer) As Integer
            Throw New NotSupportedException()
        End Function

        Public Overrides Function Seek(offset As Long, origin As SeekOrigin) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub SetLength(value As Long)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Writes the gathered data to the file (memory case) and cuts the file to the data's
        ''' length.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _inner IsNot Nothing Then
                Try
                    If _inMemory Then
                        Using file As New FileStream(_path, _mode, _access, _share)
                            DirectCast(_inner, MemoryStream).WriteTo(file)
                            file.SetLength(_inner.Length)
                        End Using
                    Else
                        _inner.SetLength(_inner.Position)
                    End If
                Finally
                    _inner.Dispose()
                    _inner = Nothing
                End Try
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
