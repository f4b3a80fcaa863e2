Imports System.IO
Imports System.Threading

Namespace Archiver.Extract
    ''' <summary>
    ''' 単一ファイルを格納する圧縮形式(gz, bz2, xz...)の展開内容をストリームへ書き出す
    ''' </summary>
    Public Interface ISingleFileExtract
        ''' <summary>
        ''' The returned task writes the single decompressed content into target and receives ct to
        ''' cancel that write.
        ''' </summary>
        Function GetStream(target As Stream, ct As CancellationToken) As Task
    End Interface
End Namespace
