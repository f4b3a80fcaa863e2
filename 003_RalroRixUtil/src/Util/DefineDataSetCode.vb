' Holds shared constants and enums for dataset values: language names, compression and extraction
' status, file-name and folder handling, recycle-bin flags, exclusion-filter codes and IDs,
' compression-method codes and code-page numbers. The class has no state or methods, and every
' member is a compile-time constant. Each CODE_FILECOMP_ value is its CODE_COMP_ counterpart plus
' 10000, so CODE_COMP_TARZSTD22 (122) becomes CODE_FILECOMP_ZSTD22 (10122); the 60 to 65 group has
' no counterpart, and both UNKNOWN codes stay at 2147483647, where adding 10000 would overflow
' Integer. The enums carry the same numbers as the matching Integer constants, so a stored Integer
' converts to an enum with CType.
Option Explicit On

Namespace Util
''' <summary>
''' データセット用定数定義
''' </summary>
Public Class DefineDataSetCode

#Region "言語"
    ''' <summary>言語の日本語</summary>
    Public Const LANGUAGE_JAPANESE As String = "Japanese"
    ''' <summary>言語の英語</summary>
    Public Const LANGUAGE_ENGLISH As String = "English"

#End Region

#Region "圧縮状態"

    ''' <summary>圧縮なし</summary>
    Public Const STATUS_NO_COMPRESS As Integer = 0
    ''' <summary>圧縮処理がキャンセルされた状態</summary>
    Public Const STATUS_COMPRESS_CANCEL As Integer = 1
    ''' <summary>圧縮済み</summary>
    Public Const STATUS_COMPRESSED As Integer = 2
    ''' <summary>圧縮処理がエラーになった状態</summary>
    Public Const STATUS_COMPRESS_ERROR As Integer = 3

    ''' <summary>展開なし</summary>
    Public Const STATUS_NO_EXTRACT As Integer = 0
    ''' <summary>展開処理がキャンセルされた状態</summary>
    Public Const STATUS_EXTRACT_CANCEL As Integer = 1
    ''' <summary>展開済み</summary>
    Public Const STATUS_EXTRACTED As Integer = 2
    ''' <summary>展開処理がエラーになった状態</summary>
    Public Const STATUS_EXTRACTED_ERROR As Integer = 3

    ''' <summary>
    ''' Members repeat the STATUS_ compress constants as literals rather than by reference, so both
    ''' must be edited together for CType(STATUS_COMPRESSED, CompressStatus) to keep giving
    ''' COMPRESSED; 0, NO_COMPRESS, is also what an unassigned variable of this type holds.
    ''' </summary>
    Public Enum CompressStatus
        ''' <summary>圧縮なし</summary>
        NO_COMPRESS = 0
        ''' <summary>圧縮処理がキャンセルされた状態</summary>
        COMPRESS_CANCEL = 1
        ''' <summary>圧縮済み</summary>
        COMPRESSED = 2
        ''' <summary>圧縮処理がエラーになった状態</summary>
        COMPRESS_ERROR = 3
    End Enum

    ''' <summary>
    ''' Uses the same 0 to 3 numbers as CompressStatus and the STATUS_ extract constants, again as
    ''' literals; member names differ from those constants (CANCEL for STATUS_EXTRACT_CANCEL, ERR
    ''' for STATUS_EXTRACTED_ERROR), and because the numbers overlap with CompressStatus, only the
    ''' type tells the two apart.
    ''' </summary>
    Public Enum ExtractStatus
        ''' <summary>展開なし</summary>
        NO_EXTRACT = 0
        ''' <summary>展開処理がキャンセルされた状態</summary>
        CANCEL = 1
        ''' <summary>展開済み</summary>
        EXTRACTED = 2
        ''' <summary>展開処理がエラーになった状態</summary>
        ERR = 3
    End Enum

#End Region

#Region "ファイル名追記方法"

    ''' <summary>何もしない</summary>
    Public Const ADD_NAME_NONE As Integer = 0
    ''' <summary>常にファイル名追記を行う</summary>
    Public Const ADD_NAME_ALWAYS As Integer = 1
    ''' <summary>フォルダ追加をしないなら追記する</summary>
    Public Const ADD_NAME_NECESSARY As Integer = 2

#End Region

#Region "フォルダ追記"
    ''' <summary>追記なし</summary>
    Public Const CREATE_FOLDER_NO As Integer = 0
    ''' <summary>追記あり</summary>
    Public Const CREATE_FOLDER_YES As Integer = 1
    ''' <summary>フォルダ追記設定ではなく、特定処理時の指定</summary>
    Public Const CREATE_FOLDER_SPECIAL As Integer = 2

#End Region

#Region "フォルダ戻す"

    ''' <summary>フォルダを戻す</summary>
    Public Const FOLDER_RESTORE_YES As Integer = 0
    ''' <summary>フォルダを戻さない</summary>
    Public Const FOLDER_RESTORE_NO As Integer = 1

#End Region

#Region "ごみ箱"
    ''' <summary>ごみ箱に移動する</summary>
    Public Const RECYCLE_YES As Boolean = True
    ''' <summary>ごみ箱に移動しない</summary>
    Public Const RECYCLE_NO As Boolean = False

#End Region

#Region "拡張子指定"

    ''' <summary>フィルター 0</summary>
    Public Const CODE_EXCLUDE_FILE0 As Integer = 0
    ''' <summary>フィルター 1</summary>
    Public Const CODE_EXCLUDE_FILE1 As Integer = 1
    ''' <summary>フィルター 2</summary>
    Public Const CODE_EXCLUDE_FILE2 As Integer = 2
    ''' <summary>フィルター 3</summary>
    Public Const CODE_EXCLUDE_FILE3 As Integer = 3
    ''' <summary>フィルター 4</summary>
    Public Const CODE_EXCLUDE_FILE4 As Integer = 4
    ''' <summary>フィルター 5</summary>
    Public Const CODE_EXCLUDE_FILE5 As Integer = 5
    ''' <summary>フィルター 6</summary>
    Public Const CODE_EXCLUDE_FILE6 As Integer = 6
    ''' <summary>フィルター 7</summary>
    Public Const CODE_EXCLUDE_FILE7 As Integer = 7
    ''' <summary>フィルター 8</summary>
    Public Const CODE_EXCLUDE_FILE8 As Integer = 8
    ''' <summary>フィルター 10</summary>
    Public Const CODE_EXCLUDE_FILE10 As Integer = 10
    ''' <summary>フィルター 11</summary>
    Public Const CODE_EXCLUDE_FILE11 As Integer = 11
    ''' <summary>フィルター 12</summary>
    Public Const CODE_EXCLUDE_FILE12 As Integer = 12
    ''' <summary>フィルター 20</summary>
    Public Const CODE_EXCLUDE_FILE20 As Integer = 20
    ''' <summary>フィルター 21</summary>
    Public Const CODE_EXCLUDE_FILE21 As Integer = 21
    ''' <summary>フィルター 22</summary>
    Public Const CODE_EXCLUDE_FILE22 As Integer = 22
    ''' <summary>フィルター 23</summary>
    Public Const CODE_EXCLUDE_FILE23 As Integer = 23

    ''' <summary>フィルター 0</summary>
    Public Const ID_EXCLUDE_FILE0 As String = "EXCLUDE_FILE0"
    ''' <summary>フィルター 1</summary>
    Public Const ID_EXCLUDE_FILE1 As String = "EXCLUDE_FILE1"
    ''' <summary>フィルター 2</summary>
    Public Const ID_EXCLUDE_FILE2 As String = "EXCLUDE_FILE2"
    ''' <summary>フィルター 3</summary>
    Public Const ID_EXCLUDE_FILE3 As String = "EXCLUDE_FILE3"
    ''' <summary>フィルター 4</summary>
    Public Const ID_EXCLUDE_FILE4 As String = "EXCLUDE_FILE4"
    ''' <summary>フィルター 3</summary>
    Public Const ID_EXCLUDE_FILE3_TRY As String = "EXCLUDE_FILE3TRY"
    ''' <summary>フィルター 4</summary>
    Public Const ID_EXCLUDE_FILE4_TRY As String = "EXCLUDE_FILE4TRY"
    ''' <summary>フィルター 5</summary>
    Public Const ID_EXCLUDE_FILE5 As String = "EXCLUDE_FILE5"
    ''' <summary>フィルター 6</summary>
    Public Const ID_EXCLUDE_FILE6 As String = "EXCLUDE_FILE6"
    ''' <summary>フィルター 5</summary>
    Public Const ID_EXCLUDE_FILE5_TRY As String = "EXCLUDE_FILE5TRY"
    ''' <summary>フィルター 6</summary>
    Public Const ID_EXCLUDE_FILE6_TRY As String = "EXCLUDE_FILE6TRY"
    ''' <summary>フィルター 7</summary>
    Public Const ID_EXCLUDE_FILE7 As String = "EXCLUDE_FILE7"
    ''' <summary>フィルター 8</summary>
    Public Const ID_EXCLUDE_FILE8 As String = "EXCLUDE_FILE8"
    ''' <summary>フィルター 7</summary>
    Public Const ID_EXCLUDE_FILE7_TRY As String = "EXCLUDE_FILE7TRY"
    ''' <summary>フィルター 8</summary>
    Public Const ID_EXCLUDE_FILE8_TRY As String = "EXCLUDE_FILE8TRY"
    ''' <summary>フィルター 10</summary>
    Public Const ID_EXCLUDE_FILE10 As String = "EXCLUDE_FILE10"
    ''' <summary>フィルター 11</summary>
    Public Const ID_EXCLUDE_FILE11 As String = "EXCLUDE_FILE11"
    ''' <summary>フィルター 12</summary>
    Public Const ID_EXCLUDE_FILE12 As String = "EXCLUDE_FILE12"
    ''' <summary>フィルター 20</summary>
    Public Const ID_EXCLUDE_FILE20 As String = "EXCLUDE_FILE20"
    ''' <summary>フィルター 21</summary>
    Public Const ID_EXCLUDE_FILE21 As String = "EXCLUDE_FILE21"
    ''' <summary>フィルター 22</summary>
    Public Const ID_EXCLUDE_FILE22 As String = "EXCLUDE_FILE22"
    ''' <summary>フィルター 23</summary>
    Public Const ID_EXCLUDE_FILE23 As String = "EXCLUDE_FILE23"
    ''' <summary>フィルター 20</summary>
    Public Const ID_EXCLUDE_FILE20_TRY As String = "EXCLUDE_FILE20TRY"
    ''' <summary>フィルター 21</summary>
    Public Const ID_EXCLUDE_FILE21_TRY As String = "EXCLUDE_FILE21TRY"
    ''' <summary>フィルター 22</summary>
    Public Const ID_EXCLUDE_FILE22_TRY As String = "EXCLUDE_FILE22TRY"
    ''' <summary>フィルター 23</summary>
    Public Const ID_EXCLUDE_FILE23_TRY As String = "EXCLUDE_FILE23TRY"

#End Region

#Region "圧縮方法"

    ''' <summary>ZIP レベル0(圧縮しない)</summary>
    Public Const CODE_COMP_ZIP0 As Integer = 0
    ''' <summary>ZIP レベル1</summary>
    Public Const CODE_COMP_ZIP1 As Integer = 1
    ''' <summary>ZIP レベル2</summary>
    Public Const CODE_COMP_ZIP2 As Integer = 2
    ''' <summary>ZIP レベル3</summary>
    Public Const CODE_COMP_ZIP3 As Integer = 3
    ''' <summary>ZIP レベル4</summary>
    Public Const CODE_COMP_ZIP4 As Integer = 4
    ''' <summary>ZIP レベル5</summary>
    Public Const CODE_COMP_ZIP5 As Integer = 5
    ''' <summary>ZIP レベル6(標準)</summary>
    Public Const CODE_COMP_ZIP6 As Integer = 6
    ''' <summary>ZIP レベル7</summary>
    Public Const CODE_COMP_ZIP7 As Integer = 7
    ''' <summary>ZIP レベル8</summary>
    Public Const CODE_COMP_ZIP8 As Integer = 8
    ''' <summary>ZIP レベル9</summary>
    Public Const CODE_COMP_ZIP9 As Integer = 9
    ''' <summary>ZIP(BZIP2形式)</summary>
    Public Const CODE_COMP_BZIP2 As Integer = 10
    ''' <summary>ZIP(PPMd形式)</summary>
    Public Const CODE_COMP_ZIPPPMD As Integer = 11
    ''' <summary>ZIP(LZMA形式)</summary>
    Public Const CODE_COMP_ZIPLZMA As Integer = 12
    ''' <summary>ZIP(LZMA2形式)</summary>
    Public Const CODE_COMP_ZIPLZMA2 As Integer = 13

    ''' <summary>TAR形式</summary>
    Public Const CODE_COMP_TAR As Integer = 30

    ''' <summary>TAR.GZ形式</summary>
    Public Const CODE_COMP_TARGZ As Integer = 40
    ''' <summary>TAR.LZ4形式</summary>
    Public Const CODE_COMP_TARLZ4 As Integer = 41
    ''' <summary>TAR.Snappy形式</summary>
    Public Const CODE_COMP_TARSNAP As Integer = 42
    ''' <summary>TAR.LZHAM形式</summary>
    Public Const CODE_COMP_TARLZHAM As Integer = 43
    ''' <summary>TAR.XZ形式</summary>
    Public Const CODE_COMP_TARXZ As Integer = 44
    ''' <summary>TAR.LZMA形式</summary>
    Public Const CODE_COMP_TARLZMA As Integer = 45
    ''' <summary>TAR.BZ2形式</summary>
    Public Const CODE_COMP_TARBZ2 As Integer = 46
    ''' <summary>TAR.LZ形式</summary>
    Public Const CODE_COMP_TARLZ As Integer = 47

    ''' <summary>TGZ形式</summary>
    Public Const CODE_COMP_TGZ As Integer = 60
    ''' <summary>TXZ形式</summary>
    Public Const CODE_COMP_TXZ As Integer = 61
    ''' <summary>TB2形式</summary>
    Public Const CODE_COMP_TB2 As Integer = 62
    ''' <summary>TBZ形式</summary>
    Public Const CODE_COMP_TBZ As Integer = 63
    ''' <summary>TBZ2形式</summary>
    Public Const CODE_COMP_TBZ2 As Integer = 64
    ''' <summary>TLZ形式</summary>
    Public Const CODE_COMP_TLZ As Integer = 65

    ''' <summary>TAR.Brotli レベル0</summary>
    Public Const CODE_COMP_TARBR0 As Integer = 80
    ''' <summary>TAR.Brotli レベル1</summary>
    Public Const CODE_COMP_TARBR1 As Integer = 81
    ''' <summary>TAR.Brotli レベル2</summary>
    Public Const CODE_COMP_TARBR2 As Integer = 82
    ''' <summary>TAR.Brotli レベル3</summary>
    Public Const CODE_COMP_TARBR3 As Integer = 83
    ''' <summary>TAR.Brotli レベル4</summary>
    Public Const CODE_COMP_TARBR4 As Integer = 84
    ''' <summary>TAR.Brotli レベル5</summary>
    Public Const CODE_COMP_TARBR5 As Integer = 85
    ''' <summary>TAR.Brotli レベル6</summary>
    Public Const CODE_COMP_TARBR6 As Integer = 86
    ''' <summary>TAR.Brotli レベル7</summary>
    Public Const CODE_COMP_TARBR7 As Integer = 87
    ''' <summary>TAR.Brotli レベル8</summary>
    Public Const CODE_COMP_TARBR8 As Integer = 88
    ''' <summary>TAR.Brotli レベル9</summary>
    Public Const CODE_COMP_TARBR9 As Integer = 89
    ''' <summary>TAR.Brotli レベル10</summary>
    Public Const CODE_COMP_TARBR10 As Integer = 90
    ''' <summary>TAR.Brotli レベル11</summary>
    Public Const CODE_COMP_TARBR11 As Integer = 91

    ''' <summary>TAR.ZStandard レベル0</summary>
    Public Const CODE_COMP_TARZSTD0 As Integer = 100
    ''' <summary>TAR.ZStandard レベル1</summary>
    Public Const CODE_COMP_TARZSTD1 As Integer = 101
    ''' <summary>TAR.ZStandard レベル2</summary>
    Public Const CODE_COMP_TARZSTD2 As Integer = 102
    ''' <summary>TAR.ZStandard レベル3</summary>
    Public Const CODE_COMP_TARZSTD3 As Integer = 103
    ''' <summary>TAR.ZStandard レベル4</summary>
    Public Const CODE_COMP_TARZSTD4 As Integer = 104
    ''' <summary>TAR.ZStandard レベル5</summary>
    Public Const CODE_COMP_TARZSTD5 As Integer = 105
    ''' <summary>TAR.ZStandard レベル6</summary>
    Public Const CODE_COMP_TARZSTD6 As Integer = 106
    ''' <summary>TAR.ZStandard レベル7</summary>
    Public Const CODE_COMP_TARZSTD7 As Integer = 107
    ''' <summary>TAR.ZStandard レベル8</summary>
    Public Const CODE_COMP_TARZSTD8 As Integer = 108
    ''' <summary>TAR.ZStandard レベル9</summary>
    Public Const CODE_COMP_TARZSTD9 As Integer = 109
    ''' <summary>TAR.ZStandard レベル10</summary>
    Public Const CODE_COMP_TARZSTD10 As Integer = 110
    ''' <summary>TAR.ZStandard レベル11</summary>
    Public Const CODE_COMP_TARZSTD11 As Integer = 111
    ''' <summary>TAR.ZStandard レベル12</summary>
    Public Const CODE_COMP_TARZSTD12 As Integer = 112
    ''' <summary>TAR.ZStandard レベル13</summary>
    Public Const CODE_COMP_TARZSTD13 As Integer = 113
    ''' <summary>TAR.ZStandard レベル14</summary>
    Public Const CODE_COMP_TARZSTD14 As Integer = 114
    ''' <summary>TAR.ZStandard レベル15</summary>
    Public Const CODE_COMP_TARZSTD15 As Integer = 115
    ''' <summary>TAR.ZStandard レベル16</summary>
    Public Const CODE_COMP_TARZSTD16 As Integer = 116
    ''' <summary>TAR.ZStandard レベル17</summary>
    Public Const CODE_COMP_TARZSTD17 As Integer = 117
    ''' <summary>TAR.ZStandard レベル18</summary>
    Public Const CODE_COMP_TARZSTD18 As Integer = 118
    ''' <summary>TAR.ZStandard レベル19</summary>
    Public Const CODE_COMP_TARZSTD19 As Integer = 119
    ''' <summary>TAR.ZStandard レベル20</summary>
    Public Const CODE_COMP_TARZSTD20 As Integer = 120
    ''' <summary>TAR.ZStandard レベル21</summary>
    Public Const CODE_COMP_TARZSTD21 As Integer = 121
    ''' <summary>TAR.ZStandard レベル22</summary>
    Public Const CODE_COMP_TARZSTD22 As Integer = 122

    ''' <summary>圧縮なしCAB形式</summary>
    Public Const CODE_COMP_CABNOCOMP As Integer = 130
    ''' <summary>MSZIP圧縮CAB形式</summary>
    Public Const CODE_COMP_CABMSZIP As Integer = 131
    ''' <summary>LZX圧縮CAB形式(ウィンドウ15)</summary>
    Public Const CODE_COMP_CABLZX15 As Integer = 132
    ''' <summary>LZX圧縮CAB形式(ウィンドウ16)</summary>
    Public Const CODE_COMP_CABLZX16 As Integer = 133
    ''' <summary>LZX圧縮CAB形式(ウィンドウ17)</summary>
    Public Const CODE_COMP_CABLZX17 As Integer = 134
    ''' <summary>LZX圧縮CAB形式(ウィンドウ18)</summary>
    Public Const CODE_COMP_CABLZX18 As Integer = 135
    ''' <summary>LZX圧縮CAB形式(ウィンドウ19)</summary>
    Public Const CODE_COMP_CABLZX19 As Integer = 136
    ''' <summary>LZX圧縮CAB形式(ウィンドウ20)</summary>
    Public Const CODE_COMP_CABLZX20 As Integer = 137
    ''' <summary>LZX圧縮CAB形式(ウィンドウ21)</summary>
    Public Const CODE_COMP_CABLZX21 As Integer = 138

    ''' <summary>圧縮パラメーター失敗</summary>
    Public Const CODE_COMP_UNKNOWN As Integer = 2147483647

#End Region

#Region "追記済圧縮方法"

    ''' <summary>ZIP レベル0(圧縮しない)</summary>
    Public Const CODE_FILECOMP_ZIP0 As Integer = 10000
    ''' <summary>ZIP レベル1</summary>
    Public Const CODE_FILECOMP_ZIP1 As Integer = 10001
    ''' <summary>ZIP レベル2</summary>
    Public Const CODE_FILECOMP_ZIP2 As Integer = 10002
    ''' <summary>ZIP レベル3</summary>
    Public Const CODE_FILECOMP_ZIP3 As Integer = 10003
    ''' <summary>ZIP レベル4</summary>
    Public Const CODE_FILECOMP_ZIP4 As Integer = 10004
    ''' <summary>ZIP レベル5</summary>
    Public Const CODE_FILECOMP_ZIP5 As Integer = 10005
    ''' <summary>ZIP レベル6(標準)</summary>
    Public Const CODE_FILECOMP_ZIP6 As Integer = 10006
    ''' <summary>ZIP レベル7</summary>
    Public Const CODE_FILECOMP_ZIP7 As Integer = 10007
    ''' <summary>ZIP レベル8</summary>
    Public Const CODE_FILECOMP_ZIP8 As Integer = 10008
    ''' <summary>ZIP レベル9</summary>
    Public Const CODE_FILECOMP_ZIP9 As Integer = 10009
    ''' <summary>ZIP(BZIP2形式)</summary>
    Public Const CODE_FILECOMP_BZIP2 As Integer = 10010
    ''' <summary>ZIP(PPMd形式)</summary>
    Public Const CODE_FILECOMP_ZIPPPMD As Integer = 10011
    ''' <summary>ZIP(LZMA形式)</summary>
    Public Const CODE_FILECOMP_ZIPLZMA As Integer = 10012
    ''' <summary>ZIP(LZMA2形式)</summary>
    Public Const CODE_FILECOMP_ZIPLZMA2 As Integer = 10013

    ''' <summary>TAR形式</summary>
    Public Const CODE_FILECOMP_TAR As Integer = 10030

    ''' <summary>GZ形式</summary>
    Public Const CODE_FILECOMP_GZ As Integer = 10040
    ''' <summary>LZ4形式</summary>
    Public Const CODE_FILECOMP_LZ4 As Integer = 10041
    ''' <summary>Snappy形式</summary>
    Public Const CODE_FILECOMP_SNAP As Integer = 10042
    ''' <summary>LZHAM形式</summary>
    Public Const CODE_FILECOMP_LZHAM As Integer = 10043
    ''' <summary>XZ形式</summary>
    Public Const CODE_FILECOMP_XZ As Integer = 10044
    ''' <summary>LZMA形式</summary>
    Public Const CODE_FILECOMP_LZMA As Integer = 10045
    ''' <summary>BZ2形式</summary>
    Public Const CODE_FILECOMP_BZ2 As Integer = 10046
    ''' <summary>LZ形式</summary>
    Public Const CODE_FILECOMP_LZ As Integer = 10047

    ''' <summary>Brotli レベル0</summary>
    Public Const CODE_FILECOMP_BR0 As Integer = 10080
    ''' <summary>Brotli レベル1</summary>
    Public Const CODE_FILECOMP_BR1 As Integer = 10081
    ''' <summary>Brotli レベル2</summary>
    Public Const CODE_FILECOMP_BR2 As Integer = 10082
    ''' <summary>Brotli レベル3</summary>
    Public Const CODE_FILECOMP_BR3 As Integer = 10083
    ''' <summary>Brotli レベル4</summary>
    Public Const CODE_FILECOMP_BR4 As Integer = 10084
    ''' <summary>Brotli レベル5</summary>
    Public Const CODE_FILECOMP_BR5 As Integer = 10085
    ''' <summary>Brotli レベル6</summary>
    Public Const CODE_FILECOMP_BR6 As Integer = 10086
    ''' <summary>Brotli レベル7</summary>
    Public Const CODE_FILECOMP_BR7 As Integer = 10087
    ''' <summary>Brotli レベル8</summary>
    Public Const CODE_FILECOMP_BR8 As Integer = 10088
    ''' <summary>Brotli レベル9</summary>
    Public Const CODE_FILECOMP_BR9 As Integer = 10089
    ''' <summary>Brotli レベル10</summary>
    Public Const CODE_FILECOMP_BR10 As Integer = 10090
    ''' <summary>Brotli レベル11</summary>
    Public Const CODE_FILECOMP_BR11 As Integer = 10091

    ''' <summary>ZStandard レベル0</summary>
    Public Const CODE_FILECOMP_ZSTD0 As Integer = 10100
    ''' <summary>ZStandard レベル1</summary>
    Public Const CODE_FILECOMP_ZSTD1 As Integer = 10101
    ''' <summary>ZStandard レベル2</summary>
    Public Const CODE_FILECOMP_ZSTD2 As Integer = 10102
    ''' <summary>ZStandard レベル3</summary>
    Public Const CODE_FILECOMP_ZSTD3 As Integer = 10103
    ''' <summary>ZStandard レベル4</summary>
    Public Const CODE_FILECOMP_ZSTD4 As Integer = 10104
    ''' <summary>ZStandard レベル5</summary>
    Public Const CODE_FILECOMP_ZSTD5 As Integer = 10105
    ''' <summary>ZStandard レベル6</summary>
    Public Const CODE_FILECOMP_ZSTD6 As Integer = 10106
    ''' <summary>ZStandard レベル7</summary>
    Public Const CODE_FILECOMP_ZSTD7 As Integer = 10107
    ''' <summary>ZStandard レベル8</summary>
    Public Const CODE_FILECOMP_ZSTD8 As Integer = 10108
    ''' <summary>ZStandard レベル9</summary>
    Public Const CODE_FILECOMP_ZSTD9 As Integer = 10109
    ''' <summary>ZStandard レベル10</summary>
    Public Const CODE_FILECOMP_ZSTD10 As Integer = 10110
    ''' <summary>ZStandard レベル11</summary>
    Public Const CODE_FILECOMP_ZSTD11 As Integer = 10111
    ''' <summary>ZStandard レベル12</summary>
    Public Const CODE_FILECOMP_ZSTD12 As Integer = 10112
    ''' <summary>ZStandard レベル13</summary>
    Public Const CODE_FILECOMP_ZSTD13 As Integer = 10113
    ''' <summary>ZStandard レベル14</summary>
    Public Const CODE_FILECOMP_ZSTD14 As Integer = 10114
    ''' <summary>ZStandard レベル15</summary>
    Public Const CODE_FILECOMP_ZSTD15 As Integer = 10115
    ''' <summary>ZStandard レベル16</summary>
    Public Const CODE_FILECOMP_ZSTD16 As Integer = 10116
    ''' <summary>ZStandard レベル17</summary>
    Public Const CODE_FILECOMP_ZSTD17 As Integer = 10117
    ''' <summary>ZStandard レベル18</summary>
    Public Const CODE_FILECOMP_ZSTD18 As Integer = 10118
    ''' <summary>ZStandard レベル19</summary>
    Public Const CODE_FILECOMP_ZSTD19 As Integer = 10119
    ''' <summary>ZStandard レベル20</summary>
    Public Const CODE_FILECOMP_ZSTD20 As Integer = 10120
    ''' <summary>ZStandard レベル21</summary>
    Public Const CODE_FILECOMP_ZSTD21 As Integer = 10121
    ''' <summary>ZStandard レベル22</summary>
    Public Const CODE_FILECOMP_ZSTD22 As Integer = 10122

    ''' <summary>圧縮なしCAB形式</summary>
    Public Const CODE_FILECOMP_CABNOCOMP As Integer = 10130
    ''' <summary>MSZIP圧縮CAB形式</summary>
    Public Const CODE_FILECOMP_CABMSZIP As Integer = 10131
    ''' <summary>LZX圧縮CAB形式(ウィンドウ15)</summary>
    Public Const CODE_FILECOMP_CABLZX15 As Integer = 10132
    ''' <summary>LZX圧縮CAB形式(ウィンドウ16)</summary>
    Public Const CODE_FILECOMP_CABLZX16 As Integer = 10133
    ''' <summary>LZX圧縮CAB形式(ウィンドウ17)</summary>
    Public Const CODE_FILECOMP_CABLZX17 As Integer = 10134
    ''' <summary>LZX圧縮CAB形式(ウィンドウ18)</summary>
    Public Const CODE_FILECOMP_CABLZX18 As Integer = 10135
    ''' <summary>LZX圧縮CAB形式(ウィンドウ19)</summary>
    Public Const CODE_FILECOMP_CABLZX19 As Integer = 10136
    ''' <summary>LZX圧縮CAB形式(ウィンドウ20)</summary>
    Public Const CODE_FILECOMP_CABLZX20 As Integer = 10137
    ''' <summary>LZX圧縮CAB形式(ウィンドウ21)</summary>
    Public Const CODE_FILECOMP_CABLZX21 As Integer = 10138

    ''' <summary>圧縮パラメーター失敗</summary>
    Public Const CODE_FILECOMP_UNKNOWN As Integer = 2147483647

#End Region

#Region "文字コード採点用"
    ''' <summary>
    ''' Equal to Integer.MaxValue and to CODE_COMP_UNKNOWN and CODE_FILECOMP_UNKNOWN; it is the
    ''' largest value in this list yet sits first, outside the ascending order the rest follow.
    ''' </summary>
    Public Const VALUE_CodePage_2147483647 As Integer = 2147483647
    ''' <summary>
    ''' From here, each VALUE_CodePage_ constant holds exactly the number in its name and the list
    ''' runs in ascending order, so a new entry keeps both rules by going where its number falls.
    ''' </summary>
    Public Const VALUE_CodePage_37 As Integer = 37
    Public Const VALUE_CodePage_437 As Integer = 437
    Public Const VALUE_CodePage_500 As Integer = 500
    Public Const VALUE_CodePage_708 As Integer = 708
    Public Const VALUE_CodePage_720 As Integer = 720
    Public Const VALUE_CodePage_737 As Integer = 737
    Public Const VALUE_CodePage_775 As Integer = 775
    Public Const VALUE_CodePage_850 As Integer = 850
    Public Const VALUE_CodePage_852 As Integer = 852
    Public Const VALUE_CodePage_855 As Integer = 855
    Public Const VALUE_CodePage_857 As Integer = 857
    Public Const VALUE_CodePage_858 As Integer = 858
    Public Const VALUE_CodePage_860 As Integer = 860
    Public Const VALUE_CodePage_861 As Integer = 861
    Public Const VALUE_CodePage_862 As Integer = 862
    Public Const VALUE_CodePage_863 As Integer = 863
    Public Const VALUE_CodePage_864 As Integer = 864
    Public Const VALUE_CodePage_865 As Integer = 865
    Public Const VALUE_CodePage_866 As Integer = 866
    Public Const VALUE_CodePage_869 As Integer = 869
    Public Const VALUE_CodePage_870 As Integer = 870
    Public Const VALUE_CodePage_874 As Integer = 874
    Public Const VALUE_CodePage_875 As Integer = 875
    Public Const VALUE_CodePage_932 As Integer = 932
    Public Const VALUE_CodePage_936 As Integer = 936
    Public Const VALUE_CodePage_949 As Integer = 949
    Public Const VALUE_CodePage_950 As Integer = 950
    Public Const VALUE_CodePage_1026 As Integer = 1026
    Public Const VALUE_CodePage_1047 As Integer = 1047
    Public Const VALUE_CodePage_1140 As Integer = 1140
    Public Const VALUE_CodePage_1141 As Integer = 1141
    Public Const VALUE_CodePage_1142 As Integer = 1142
    Public Const VALUE_CodePage_1143 As Integer = 1143
    Public Const VALUE_CodePage_1144 As Integer = 1144
    Public Const VALUE_CodePage_1145 As Integer = 1145
    Public Const VALUE_CodePage_1146 As Integer = 1146
    Public Const VALUE_CodePage_1147 As Integer = 1147
    Public Const VALUE_CodePage_1148 As Integer = 1148
    Public Const VALUE_CodePage_1149 As Integer = 1149
    Public Const VALUE_CodePage_1200 As Integer = 1200
    Public Const VALUE_CodePage_1201 As Integer = 1201
    Public Const VALUE_CodePage_1250 As Integer = 1250
    Public Const VALUE_CodePage_1251 As Integer = 1251
    Public Const VALUE_CodePage_1252 As Integer = 1252
    Public Const VALUE_CodePage_1253 As Integer = 1253
    Public Const VALUE_CodePage_1254 As Integer = 1254
    Public Const VALUE_CodePage_1255 As Integer = 1255
    Public Const VALUE_CodePage_1256 As Integer = 1256
    Public Const VALUE_CodePage_1257 As Integer = 1257
    Public Const VALUE_CodePage_1258 As Integer = 1258
    Public Const VALUE_CodePage_1361 As Integer = 1361
    ''' <summary>
    ''' This value, 10001 to 10008 and 10010 below coincide with CODE_FILECOMP_ZIP0 to
    ''' CODE_FILECOMP_ZIP8 and CODE_FILECOMP_BZIP2; all are plain Integer constants, so nothing at
    ''' compile time stops a code-page value being compared with or passed as a compression code.
    ''' </summary>
    Public Const VALUE_CodePage_10000 As Integer = 10000
    Public Const VALUE_CodePage_10001 As Integer = 10001
    Public Const VALUE_CodePage_10002 As Integer = 10002
    Public Const VALUE_CodePage_10003 As Integer = 10003
    Public Const VALUE_CodePage_10004 As Integer = 10004
    Public Const VALUE_CodePage_10005 As Integer = 10005
    Public Const VALUE_CodePage_10006 As Integer = 10006
    Public Const VALUE_CodePage_10007 As Integer = 10007
    Public Const VALUE_CodePage_10008 As Integer = 10008
    Public Const VALUE_CodePage_10010 As Integer = 10010
    Public Const VALUE_CodePage_10017 As Integer = 10017
    Public Const VALUE_CodePage_10021 As Integer = 10021
    Public Const VALUE_CodePage_10029 As Integer = 10029
    Public Const VALUE_CodePage_10079 As Integer = 10079
    ''' <summary>
    ''' 10081 and the next value, 10082, equal CODE_FILECOMP_BR1 and CODE_FILECOMP_BR2, another
    ''' overlap with the compression codes above.
    ''' </summary>
    Public Const VALUE_CodePage_10081 As Integer = 10081
    Public Const VALUE_CodePage_10082 As Integer = 10082
    Public Const VALUE_CodePage_12000 As Integer = 12000
    Public Const VALUE_CodePage_12001 As Integer = 12001
    Public Const VALUE_CodePage_20000 As Integer = 20000
    Public Const VALUE_CodePage_20001 As Integer = 20001
    Public Const VALUE_CodePage_20002 As Integer = 20002
    Public Const VALUE_CodePage_20003 As Integer = 20003
    Public Const VALUE_CodePage_20004 As Integer = 20004
    Public Const VALUE_CodePage_20005 As Integer = 20005
    Public Const VALUE_CodePage_20105 As Integer = 20105
    Public Const VALUE_CodePage_20106 As Integer = 20106
    Public Const VALUE_CodePage_20107 As Integer = 20107
    Public Const VALUE_CodePage_20108 As Integer = 20108
    Public Const VALUE_CodePage_20127 As Integer = 20127
    Public Const VALUE_CodePage_20261 As Integer = 20261
    Public Const VALUE_CodePage_20269 As Integer = 20269
    Public Const VALUE_CodePage_20273 As Integer = 20273
    Public Const VALUE_CodePage_20277 As Integer = 20277
    Public Const VALUE_CodePage_20278 As Integer = 20278
    Public Const VALUE_CodePage_20280 As Integer = 20280
    Public Const VALUE_CodePage_20284 As Integer = 20284
    Public Const VALUE_CodePage_20285 As Integer = 20285
    Public Const VALUE_CodePage_20290 As Integer = 20290
    Public Const VALUE_CodePage_20297 As Integer = 20297
    Public Const VALUE_CodePage_20420 As Integer = 20420
    Public Const VALUE_CodePage_20423 As Integer = 20423
    Public Const VALUE_CodePage_20424 As Integer = 20424
    Public Const VALUE_CodePage_20833 As Integer = 20833
    Public Const VALUE_CodePage_20838 As Integer = 20838
    Public Const VALUE_CodePage_20866 As Integer = 20866
    Public Const VALUE_CodePage_20871 As Integer = 20871
    Public Const VALUE_CodePage_20880 As Integer = 20880
    Public Const VALUE_CodePage_20905 As Integer = 20905
    Public Const VALUE_CodePage_20924 As Integer = 20924
    Public Const VALUE_CodePage_20932 As Integer = 20932
    Public Const VALUE_CodePage_20936 As Integer = 20936
    Public Const VALUE_CodePage_20949 As Integer = 20949
    Public Const VALUE_CodePage_21025 As Integer = 21025
    Public Const VALUE_CodePage_21866 As Integer = 21866
    Public Const VALUE_CodePage_28591 As Integer = 28591
    Public Const VALUE_CodePage_28592 As Integer = 28592
    Public Const VALUE_CodePage_28593 As Integer = 28593
    Public Const VALUE_CodePage_28594 As Integer = 28594
    Public Const VALUE_CodePage_28595 As Integer = 28595
    Public Const VALUE_CodePage_28596 As Integer = 28596
    Public Const VALUE_CodePage_28597 As Integer = 28597
    Public Const VALUE_CodePage_28598 As Integer = 28598
    Public Const VALUE_CodePage_28599 As Integer = 28599
    Public Const VALUE_CodePage_28603 As Integer = 28603
    Public Const VALUE_CodePage_28605 As Integer = 28605
    Public Const VALUE_CodePage_29001 As Integer = 29001
    Public Const VALUE_CodePage_38598 As Integer = 38598
    Public Const VALUE_CodePage_50220 As Integer = 50220
    Public Const VALUE_CodePage_50221 As Integer = 50221
    Public Const VALUE_CodePage_50222 As Integer = 50222
    Public Const VALUE_CodePage_50225 As Integer = 50225
    Public Const VALUE_CodePage_50227 As Integer = 50227
    Public Const VALUE_CodePage_51932 As Integer = 51932
    Public Const VALUE_CodePage_51936 As Integer = 51936
    Public Const VALUE_CodePage_51949 As Integer = 51949
    Public Const VALUE_CodePage_52936 As Integer = 52936
    Public Const VALUE_CodePage_54936 As Integer = 54936
    Public Const VALUE_CodePage_57002 As Integer = 57002
    Public Const VALUE_CodePage_57003 As Integer = 57003
    Public Const VALUE_CodePage_57004 As Integer = 57004
    Public Const VALUE_CodePage_57005 As Integer = 57005
    Public Const VALUE_CodePage_57006 As Integer = 57006
    Public Const VALUE_CodePage_57007 As Integer = 57007
    Public Const VALUE_CodePage_57008 As Integer = 57008
    Public Const VALUE_CodePage_57009 As Integer = 57009
    Public Const VALUE_CodePage_57010 As Integer = 57010
    Public Const VALUE_CodePage_57011 As Integer = 57011
    Public Const VALUE_CodePage_65000 As Integer = 65000
    Public Const VALUE_CodePage_65001 As Integer = 65001

    ''' <summary>
    ''' 展開先フォルダーの作成(CREATE_FOLDER_NO/YES/SPECIALと同じ値)
    ''' </summary>
    Public Enum CreateFolderMode
        ''' <summary>
        ''' Bound to CREATE_FOLDER_NO rather than a literal, so changing that constant moves this
        ''' member with it; an Integer 0 therefore converts to NO_WRITE, which is also the value of
        ''' an unassigned variable of this type.
        ''' </summary>
        NO_WRITE = CREATE_FOLDER_NO
        WRITE = CREATE_FOLDER_YES
        ''' <summary>
        ''' Gets 2 from CREATE_FOLDER_SPECIAL, whose summary marks it as a mode given for a
        ''' particular operation rather than a folder-append setting.
        ''' </summary>
        IF_NO_FILE_IN_WRITE = CREATE_FOLDER_SPECIAL
    End Enum

    ''' <summary>
    ''' フォルダー構成の復元(FOLDER_RESTORE_YES/NOと同じ値)
    ''' </summary>
    Public Enum FolderRestorationMode
        ''' <summary>
        ''' Here the zero value means restore, unlike the other enums, where 0 is the no-action
        ''' choice, so an unassigned FolderRestorationMode variable is RESTORE.
        ''' </summary>
        RESTORE = FOLDER_RESTORE_YES
        ''' <summary>
        ''' NO_RESTORE is 1 via FOLDER_RESTORE_NO, so treating the value as a flag where nonzero
        ''' means restore would invert its meaning.
        ''' </summary>
        NO_RESTORE = FOLDER_RESTORE_NO
    End Enum

    ''' <summary>
    ''' 同名ファイルの扱い(ADD_NAME_NONE/ALWAYS/NECESSARYと同じ値)。NONEは上書き。
    ''' </summary>
    Public Enum ProvisionSameName
        ''' <summary>
        ''' OVERWRITE takes 0 from ADD_NAME_NONE, so appending no name means a same-named file is
        ''' overwritten; it is also the value of an unassigned variable of this type.
        ''' </summary>
        OVERWRITE = ADD_NAME_NONE
        ALWAYS = ADD_NAME_ALWAYS
        ''' <summary>
        ''' RENAME is 2 from ADD_NAME_NECESSARY, whose summary appends the name only when no folder
        ''' is being added.
        ''' </summary>
        RENAME = ADD_NAME_NECESSARY
    End Enum

    ''' <summary>
    ''' 圧縮前のサイズが0で圧縮率を出せないときのメッセージキー(SH_RATIO_VALUE_...)の末尾
    ''' </summary>
    Public Const COMPRESS_RATIO_NON_SIZE As String = "NON_SIZE"

#End Region

End Class
End Namespace
