' Stores per-file compression settings: where output goes, a folder path, a list of chosen formats
' and an encrypted default password. DefaultPassword is XmlIgnore and passes through CryptUtil, so
' only CryptDefaultPassword reaches XML. FileCompFormat follows the numbering of
' SettingCompressModel.CompressFormat shifted by 10000, with extra Zip, lzip and CAB members and
' no counterparts for the 60 to 65 block.
Imports RalroRixUtil.Util

Namespace Model.Setting
    Public Class SettingFileCompModel

        Public Sub New()
            Me.CompressFolder = CompressFolderType.SourcerFolder
            Me.CompressFolderPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            ' Formats starts empty. Being a List, it can hold several formats and does not reject
            ' duplicates.
            Me.Formats = New List(Of FileCompFormat)
            Me.DefaultPassword = String.Empty
        End Sub

        Public Property CompressFolder As CompressFolderType
        Public Property CompressFolderPath As String
        Public Property Formats As List(Of FileCompFormat)
        Public Property CryptDefaultPassword As String
        <Xml.Serialization.XmlIgnore()>
        Public Property DefaultPassword As String
            Get
                ' Decrypts on every read from the stored encrypted text, and the setter encrypts,
                ' so no plain password is kept in a field.
                Return CryptUtil.DecryptString(Me.CryptDefaultPassword)
            End Get
            Set(value As String)
                Me.CryptDefaultPassword = CryptUtil.EncryptString(value)
            End Set
        End Property

        ''' <summary>
        ''' Has the same members and values as SettingCompressModel.CompressFolderType but is a
        ''' separate type, so a value of one needs a conversion to be used as the other.
        ''' </summary>
        Public Enum CompressFolderType
            ''' <summary>
            ''' 指定フォルダー
            ''' </summary>
            ''' <remarks></remarks>
            SpecifiedFolder = &H0
            ''' <summary>
            ''' 圧縮元と同じフォルダー
            ''' </summary>
            ''' <remarks></remarks>
            SourcerFolder = &H1
        End Enum

        ''' <summary>
        ''' ファイル圧縮設定で利用する圧縮種別
        ''' </summary>
        Public Enum FileCompFormat
            ''' <summary>
            ''' Zipプロトコルによる無圧縮
            ''' </summary>
            CODE_FILECOMP_ZIP0 = 10000
            ''' <summary>
            ''' Zipプロトコルによる最速圧縮
            ''' </summary>
            CODE_FILECOMP_ZIP1 = 10001
            ''' <summary>
            ''' Zip members follow 10000 plus the level. For example, CODE_FILECOMP_ZIP8 = 10000 + 8
            ''' = 10008, against CODE_COMP_ZIP8 = 8.
            ''' </summary>
            CODE_FILECOMP_ZIP2 = 10002
            CODE_FILECOMP_ZIP3 = 10003
            CODE_FILECOMP_ZIP4 = 10004
            CODE_FILECOMP_ZIP5 = 10005
            CODE_FILECOMP_ZIP6 = 10006
            ''' <summary>
            ''' Zipプロトコルによる標準圧縮
            ''' </summary>
            CODE_FILECOMP_ZIP7 = 10007
            CODE_FILECOMP_ZIP8 = 10008
            ''' <summary>
            ''' Zipプロトコルによる最高圧縮
            ''' </summary>
            CODE_FILECOMP_ZIP9 = 10009
            ''' <summary>
            ''' Lines up with CODE_COMP_BZIP2 = 10 plus 10000. The next three members, 10011 to
            ''' 10013, and the tar family from 10030 to 10047 then continue with the same offset
            ''' where a counterpart exists.
            ''' </summary>
            CODE_FILECOMP_BZIP2 = 10010
            ''' <summary>
            ''' Zipプロトコル(PPMd)
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_ZIPPPMD = 10011
            ''' <summary>
            ''' Zipプロトコル(LZMA)
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_ZIPLZMA = 10012
            ''' <summary>
            ''' Zipプロトコル(Lzx2)
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_ZIPLZMA2 = 10013
            ''' <summary>
            ''' tarプロトコル
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_TAR = 10030
            ''' <summary>
            ''' tar + gzip
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_GZ = 10040
            ''' <summary>
            ''' tar + Lz4
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_LZ4 = 10041
            ''' <summary>
            ''' tar + Snappy
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_SNAP = 10042
            ''' <summary>
            ''' tar + LZHam
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_LZHAM = 10043
            ''' <summary>
            ''' tar + xz
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_XZ = 10044
            ''' <summary>
            ''' tar + Lzma
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_LZMA = 10045
            ''' <summary>
            ''' tar + bzip2
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_BZ2 = 10046
            ''' <summary>
            ''' tar + lzip
            ''' </summary>
            ''' <remarks></remarks>
            CODE_FILECOMP_LZ = 10047
            ''' <summary>
            ''' The number after BR is the value minus 10080. For example, CODE_FILECOMP_BR11 =
            ''' 10080 + 11 = 10091, while the matching block in CompressFormat runs 80 to 91.
            ''' </summary>
            CODE_FILECOMP_BR0 = 10080
            CODE_FILECOMP_BR1 = 10081
            CODE_FILECOMP_BR2 = 10082
            CODE_FILECOMP_BR3 = 10083
            CODE_FILECOMP_BR4 = 10084
            CODE_FILECOMP_BR5 = 10085
            CODE_FILECOMP_BR6 = 10086
            CODE_FILECOMP_BR7 = 10087
            CODE_FILECOMP_BR8 = 10088
            CODE_FILECOMP_BR9 = 10089
            CODE_FILECOMP_BR10 = 10090
            CODE_FILECOMP_BR11 = 10091
            ''' <summary>
            ''' The number after ZSTD is the value minus 10100. For example, CODE_FILECOMP_ZSTD19 =
            ''' 10100 + 19 = 10119, against CODE_COMP_TARZSTD19 = 119.
            ''' </summary>
            CODE_FILECOMP_ZSTD0 = 10100
            CODE_FILECOMP_ZSTD1 = 10101
            CODE_FILECOMP_ZSTD2 = 10102
            CODE_FILECOMP_ZSTD3 = 10103
            CODE_FILECOMP_ZSTD4 = 10104
            CODE_FILECOMP_ZSTD5 = 10105
            CODE_FILECOMP_ZSTD6 = 10106
            CODE_FILECOMP_ZSTD7 = 10107
            CODE_FILECOMP_ZSTD8 = 10108
            CODE_FILECOMP_ZSTD9 = 10109
            CODE_FILECOMP_ZSTD10 = 10110
            CODE_FILECOMP_ZSTD11 = 10111
            CODE_FILECOMP_ZSTD12 = 10112
            CODE_FILECOMP_ZSTD13 = 10113
            CODE_FILECOMP_ZSTD14 = 10114
            CODE_FILECOMP_ZSTD15 = 10115
            CODE_FILECOMP_ZSTD16 = 10116
            CODE_FILECOMP_ZSTD17 = 10117
            CODE_FILECOMP_ZSTD18 = 10118
            CODE_FILECOMP_ZSTD19 = 10119
            CODE_FILECOMP_ZSTD20 = 10120
            CODE_FILECOMP_ZSTD21 = 10121
            CODE_FILECOMP_ZSTD22 = 10122
            ''' <summary>
            ''' Stands outside the shifted blocks and has no CompressFormat counterpart.
            ''' </summary>
            CODE_FILECOMP_CABMSZIP = 10131
            ''' <summary>
            ''' Integer.MaxValue is the largest Int32 and sits far above every other member, so it
            ''' cannot collide with any numbered format.
            ''' </summary>
            CODE_FILECOMP_UNKNOWN = Integer.MaxValue
        End Enum
    End Class
End Namespace
