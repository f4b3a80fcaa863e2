Imports System.IO
Imports RalroRixUtil.Util

Namespace Archiver.Extract
    ''' <summary>
    ''' zipの中央ディレクトリ内で、現在のエントリのヘッダーが始まる位置。
    ''' ヘッダーは固定部46バイトの後にファイル名、拡張フィールド、コメントが続く。
    ''' </summary>
    Public Class ZipCDHPosition
        Private ReadOnly _archive As AbstractArchiveModel
        Private ReadOnly _stream As Stream
        Private ReadOnly _is64 As Boolean

        Public Sub New(archive As AbstractArchiveModel, cdOffset As Long, stream As Stream, is64 As Boolean)
            _archive = archive
            _stream = stream
            _is64 = is64
            ' The walk starts at the first central-directory header, which is given by cdOffset.
            StreamPosition = cdOffset
        End Sub

        ''' <summary>現在のエントリの中央ディレクトリヘッダーの位置</summary>
        Public Property StreamPosition As Long

        Public Function Clone() As ZipCDHPosition
            ' The copy shares the same stream, so reading through either one moves the shared
            ' Position.
            Return New ZipCDHPosition(_archive, StreamPosition, _stream, _is64)
        End Function

        ''' <summary>
        ''' 次のエントリのヘッダーへ進む。名前長(28)、拡張フィールド長(30)、コメント長(32)を読む。
        ''' </summary>
        Public Sub CalcNextHeaderPosition()
            _stream.Position = StreamPosition + 28
            ' The three values are read one after another, so they depend on the position having
            ' been set to +28 just before.
            Dim nameLength = ReflectionUtil.ReadValue(Of UShort)(_stream)
            Dim extraLength = ReflectionUtil.ReadValue(Of UShort)(_stream)
            Dim commentLength = ReflectionUtil.ReadValue(Of UShort)(_stream)
            ' For example, a name of 10, extra 36 and comment 0 move the position by 46 + 10 + 36
            ' + 0 = 92 bytes.
            StreamPosition += 46L + nameLength + extraLength + commentLength
        End Sub
    End Class
End Namespace
