Namespace Archiver.Util

''' <summary>
''' 抽象路径指cab内目录，cabinet路径指cab文件外的本地路径
''' </summary>
Public Class CabCompressItemInfo
    ''' <summary>
    ''' 打包时cabinet内使用的路径
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AbstractPath As String

    ''' <summary>
    ''' cabinet外压缩包内项目本地路径
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CabinetPath As String

    ''' <summary>
    ''' MSCF文件格式中包含的算法
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CompressionType As CompType

    ''' <summary>
    ''' MSCF位于15至17的时候使用LZX算法，18至21使用Quantum算法。
    '''  计算压缩率：Normal表示60%，最高为85到90%；Ultra表示60%至93%；最好的压缩率仍使用65535/4MB的块大小.默认使用16，64KB的压缩块，正常压缩率，快速拖动与转到.据说19与21的压缩率差距不大.22带有X86过滤器
    '''  如果指定算法并不存在，则使用MSZIP
    ''' </summary>
    Public Enum CompType
        ''' <summary>
        ''' 不压缩
        ''' </summary>
        NoCompress = 0
        ''' <summary>
        ''' ZLib
        ''' </summary>
        MSZIP = 1
        ''' <summary>
        ''' The default, 64KB compression blocks, normal compression, fast drag and drop and go-to
        ''' </summary>
        LZX15 = 15
        ''' <summary>
        ''' The smaller, 32KB compression blocks, ultra compression, slow drag and drop and go-to
        ''' </summary>
        LZX16 = 16
        ''' <summary>
        ''' The best compression ratio still uses the 65535/4MB block size
        ''' </summary>
        LZX17 = 17
        ''' <summary>
        ''' The same as 15, reported to compress normal files better than Normal
        ''' </summary>
        LZX18 = 18
        ''' <summary>
        ''' The same as 16, reported to compress normal files better than Ultra
        ''' </summary>
        LZX19 = 19
        ''' <summary>
        ''' Reportedly not different from what 17 produces
        ''' </summary>
        LZX20 = 20
        ''' <summary>
        ''' The same as 17, reported to compress normal files better than Best
        ''' </summary>
        LZX21 = 21
    End Enum

End Class
End Namespace
