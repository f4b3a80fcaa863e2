' Stores compression settings: where output goes, a folder path, one archive format, and a default
' password that is kept only in encrypted form. DefaultPassword reads and writes through
' CryptUtil, and XmlIgnore keeps it out of XML, so only CryptDefaultPassword is serialized.
' CompressFormat values are grouped in numbered blocks per archive family.
Imports RalroRixUtil.Util

Namespace Model.Setting
    Public Class SettingCompressModel

        ''' <summary>
        ''' Sets the defaults: output beside the source, the desktop as the specified-folder path,
        ''' and CODE_COMP_ZIP6. The password is assigned through the DefaultPassword setter, so
        ''' CryptDefaultPassword is already filled when construction ends.
        ''' </summary>
        Public Sub New()
            Me.CompressFolder = CompressFolderType.SourcerFolder
            Me.CompressFolderPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Me.Format = CompressFormat.CODE_COMP_ZIP6
            Me.DefaultPassword = String.Empty
        End Sub
        Public Property CompressFolder As CompressFolderType
        Public Property CompressFolderPath As String
        Public Property Format As CompressFormat
        Public Property CryptDefaultPassword As String
        <Xml.Serialization.XmlIgnore()>
        Public Property DefaultPassword As String
            Get
                ' Decrypts anew on every read from the stored encrypted text, so no plain copy of
                ' the password is kept in a field.
                Return CryptUtil.DecryptString(Me.CryptDefaultPassword)
            End Get
            Set(value As String)
                Me.CryptDefaultPassword = CryptUtil.EncryptString(value)
            End Set
        End Property

        ''' <summary>
        ''' CompressFolder chooses between the path held in CompressFolderPath (SpecifiedFolder) and
        ''' the source's own folder (SourcerFolder).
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
        ''' 圧縮設定画面で利用する圧縮種別
        ''' </summary>
        Public Enum CompressFormat
            ''' <summary>
            ''' Zip無圧縮
            ''' </summary>
            CODE_COMP_ZIP0 = 0
            ''' <summary>
            ''' Zip高速
            ''' </summary>
            CODE_COMP_ZIP1 = 1
            ''' <summary>
            ''' Zip levels map directly to the value, so CODE_COMP_ZIP7 is 7.
            ''' </summary>
            CODE_COMP_ZIP2 = 2
            CODE_COMP_ZIP3 = 3
            CODE_COMP_ZIP4 = 4
            CODE_COMP_ZIP5 = 5
            ''' <summary>
            ''' Zip標準
            ''' </summary>
            CODE_COMP_ZIP6 = 6
            CODE_COMP_ZIP7 = 7
            CODE_COMP_ZIP8 = 8
            ''' <summary>
            ''' Zipハイパワー
            ''' </summary>
            CODE_COMP_ZIP9 = 9
            ''' <summary>
            ''' After the Zip levels the values leave gaps between blocks: 10 alone, then 30, 40 to
            ''' 46, 60 to 65, 80 to 91 and 100 to 122.
            ''' </summary>
            CODE_COMP_BZIP2 = 10
            CODE_COMP_TAR = 30
            CODE_COMP_TARGZ = 40
            CODE_COMP_TARLZ4 = 41
            CODE_COMP_TARSNAP = 42
            CODE_COMP_TARLZHAM = 43
            CODE_COMP_TARXZ = 44
            CODE_COMP_TARLZMA = 45
            CODE_COMP_TARBZ2 = 46
            CODE_COMP_TGZ = 60
            CODE_COMP_TXZ = 61
            CODE_COMP_TB2 = 62
            CODE_COMP_TBZ = 63
            CODE_COMP_TBZ2 = 64
            CODE_COMP_TLZ = 65
            ''' <summary>
            ''' The number after TARBR is the value minus 80. For example, CODE_COMP_TARBR11 = 80 +
            ''' 11 = 91, which is the top of this block.
            ''' </summary>
            CODE_COMP_TARBR0 = 80
            CODE_COMP_TARBR1 = 81
            CODE_COMP_TARBR2 = 82
            CODE_COMP_TARBR3 = 83
            CODE_COMP_TARBR4 = 84
            CODE_COMP_TARBR5 = 85
            CODE_COMP_TARBR6 = 86
            CODE_COMP_TARBR7 = 87
            CODE_COMP_TARBR8 = 88
            CODE_COMP_TARBR9 = 89
            CODE_COMP_TARBR10 = 90
            CODE_COMP_TARBR11 = 91
            ''' <summary>
            ''' The number after TARZSTD is the value minus 100. For example, CODE_COMP_TARZSTD22 =
            ''' 100 + 22 = 122, the last member.
            ''' </summary>
            CODE_COMP_TARZSTD0 = 100
            CODE_COMP_TARZSTD1 = 101
            CODE_COMP_TARZSTD2 = 102
            CODE_COMP_TARZSTD3 = 103
            CODE_COMP_TARZSTD4 = 104
            CODE_COMP_TARZSTD5 = 105
            CODE_COMP_TARZSTD6 = 106
            CODE_COMP_TARZSTD7 = 107
            CODE_COMP_TARZSTD8 = 108
            CODE_COMP_TARZSTD9 = 109
            CODE_COMP_TARZSTD10 = 110
            CODE_COMP_TARZSTD11 = 111
            CODE_COMP_TARZSTD12 = 112
            CODE_COMP_TARZSTD13 = 113
            CODE_COMP_TARZSTD14 = 114
            CODE_COMP_TARZSTD15 = 115
            CODE_COMP_TARZSTD16 = 116
            CODE_COMP_TARZSTD17 = 117
            CODE_COMP_TARZSTD18 = 118
            CODE_COMP_TARZSTD19 = 119
            CODE_COMP_TARZSTD20 = 120
            CODE_COMP_TARZSTD21 = 121
            CODE_COMP_TARZSTD22 = 122
        End Enum
    End Class

End Namespace
