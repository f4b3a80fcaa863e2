Namespace Archiver

    ''' <summary>
    ''' Values the compressors and archive models read without qualification.
    ''' </summary>
    Public Module ArchiverConstant
        ''' <summary>
        ''' Name of the Shared field in which every archive model lists its extensions; read by
        ''' ExtractModelFactory.
        ''' </summary>
        Public Const SupportExtentionFiledName As String = "SupportExtentions"

        Public Const GZIP_EXT As String = ".gz"
        Public Const TGZ_EXT As String = ".tgz"
        Public Const LZ4_EXT As String = ".lz4"
        Public Const ISO_EXT As String = ".iso"

        ''' <summary>
        ''' The first four bytes of a Microsoft cabinet file.
        ''' </summary>
        Public Const MS_CABINET_SIGNATURE As String = "MSCF"

        ''' <summary>
        ''' Property names read by reflection from a compress row (FolderInfoModel or
        ''' FileInfoModel); the level is taken from the format code.
        ''' </summary>
        Public Const RES_PASSWORD As String = "Password"
        Public Const RES_COMPRESSION_LEVEL As String = "Format"

        Public Enum ARCHIVE_TYPE
            OTHER
        End Enum
    End Module

End Namespace
