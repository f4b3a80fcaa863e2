Namespace Archiver.Util
    Partial Public Class CabExtractUtil

        ''' <summary>
        ''' SetupIterateCabinetのコールバックの戻り値(FILEOP_*)
        ''' </summary>
        Private Enum CabPhase As UInteger
            ''' <summary>
            ''' The numbers must match the codes SetupIterateCabinet expects; 0 stops the whole
            ''' iteration, and 2 skips only the current file.
            ''' </summary>
            ABORT = 0
            KEEP = 1
            SKIP_FILE = 2
        End Enum

        ''' <summary>
        ''' キャビネット内ファイルのDOS属性
        ''' </summary>
        <Flags>
        Private Enum CabFileAttributes As UShort
            ''' <summary>
            ''' These bits are combined in one value and tested with And; for example &amp;H21 means
            ''' read-only plus archive.
            ''' </summary>
            FILE_ATTRIBUTE_READONLY = &H1
            FILE_ATTRIBUTE_HIDDEN = &H2
            FILE_ATTRIBUTE_SYSTEM = &H4
            FILE_ATTRIBUTE_DIRECTORY = &H10
            FILE_ATTRIBUTE_ARCHIVE = &H20
        End Enum

    End Class
End Namespace
