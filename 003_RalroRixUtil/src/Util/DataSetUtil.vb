Imports RalroRixUtil.DataSet
Imports RalroRixUtil.DataSet.DataGridDataSetTableAdapters
Imports RalroRixUtil.DataSet.DataGridDataSet

Namespace Util
    ''' <summary>
    ''' Fills the lookup tables of a DataGridDataSet with fixed rows and keeps that set in a shared
    ''' field for later calls to GetDataSet.
    ''' </summary>
    Public Class DataSetUtil
        ''' <summary>すべてのコードに付与された値</summary>
        Public Const CODE_EMPTY As Integer = -1
        ''' <summary>
        ''' Message ids. Each value equals the constant name without its leading "ID_".
        ''' </summary>
        Public Const ID_COMP_ZIP0 As String = "COMP_ZIP0"
        ''' <summary>
        ''' ID_COMP_ZIP0 to ID_COMP_ZIP9 form a run of ten ids that differ only in the trailing
        ''' digit. A level number therefore gives the same text as the matching constant when it is
        ''' appended to "COMP_ZIP": level 3 gives "COMP_ZIP3".
        ''' </summary>
        Public Const ID_COMP_ZIP1 As String = "COMP_ZIP1"
        Public Const ID_COMP_ZIP2 As String = "COMP_ZIP2"
        Public Const ID_COMP_ZIP3 As String = "COMP_ZIP3"
        Public Const ID_COMP_ZIP4 As String = "COMP_ZIP4"
        Public Const ID_COMP_ZIP5 As String = "COMP_ZIP5"
        Public Const ID_COMP_ZIP6 As String = "COMP_ZIP6"
        Public Const ID_COMP_ZIP7 As String = "COMP_ZIP7"
        Public Const ID_COMP_ZIP8 As String = "COMP_ZIP8"
        Public Const ID_COMP_ZIP9 As String = "COMP_ZIP9"
        ''' <summary>最大圧縮 （BZIP2）</summary>
        Public Const ID_COMP_BZIP2 As String = "COMP_BZIP2"
        ''' <summary>最大圧縮</summary>
        Public Const ID_COMP_ZIPPPMD As String = "COMP_ZIPPPMD"
        ''' <summary>最大圧縮 （WinZip11以降）</summary>
        Public Const ID_COMP_ZIPLZMA As String = "COMP_ZIPLZMA"
        ''' <summary>最大圧縮 （WinZip11以降）</summary>
        Public Const ID_COMP_ZIPLZMA2 As String = "COMP_ZIPLZMA2"
        ''' <summary>
        ''' The TAR ids start a run that pairs TAR with a compressor name. Their values share no
        ''' numeric part, so each one has to be referenced by its constant or spelled exactly as
        ''' written here.
        ''' </summary>
        Public Const ID_COMP_TAR As String = "COMP_TAR"
        Public Const ID_COMP_TARGZ As String = "COMP_TARGZ"
        Public Const ID_COMP_TARLZ4 As String = "COMP_TARLZ4"
        Public Const ID_COMP_TARSNAP As String = "COMP_TARSNAP"
        Public Const ID_COMP_TARLZHAM As String = "COMP_TARLZHAM"
        Public Const ID_COMP_TARXZ As String = "COMP_TARXZ"
        Public Const ID_COMP_TARLZMA As String = "COMP_TARLZMA"
        Public Const ID_COMP_TARBZ2 As String = "COMP_TARBZ2"
        ''' <summary>
        ''' UNKNOWN sits between the TAR pairs and the short forms TGZ to TLZ. It is a plain string
        ''' constant, so its place in the list has no effect on its value or on any ordering at run
        ''' time.
        ''' </summary>
        Public Const ID_COMP_UNKNOWN As String = "COMP_UNKNOWN"
        ''' <summary>
        ''' TGZ, TXZ, TB2, TBZ, TBZ2 and TLZ are separate ids from TARGZ, TARXZ, TARBZ2 and the
        ''' rest. A lookup keyed on one spelling will not find text stored under the other.
        ''' </summary>
        Public Const ID_COMP_TGZ As String = "COMP_TGZ"
        Public Const ID_COMP_TXZ As String = "COMP_TXZ"
        Public Const ID_COMP_TB2 As String = "COMP_TB2"
        Public Const ID_COMP_TBZ As String = "COMP_TBZ"
        Public Const ID_COMP_TBZ2 As String = "COMP_TBZ2"
        Public Const ID_COMP_TLZ As String = "COMP_TLZ"
        Public Const ID_COMP_TARLZ As String = "COMP_TARLZ"
        ''' <summary>
        ''' The trailing number of the TARBR ids runs from 0 to 11 without gaps, twelve values in
        ''' all. Only that number tells them apart.
        ''' </summary>
        Public Const ID_COMP_TARBR0 As String = "COMP_TARBR0"
        Public Const ID_COMP_TARBR1 As String = "COMP_TARBR1"
        Public Const ID_COMP_TARBR2 As String = "COMP_TARBR2"
        Public Const ID_COMP_TARBR3 As String = "COMP_TARBR3"
        Public Const ID_COMP_TARBR4 As String = "COMP_TARBR4"
        Public Const ID_COMP_TARBR5 As String = "COMP_TARBR5"
        Public Const ID_COMP_TARBR6 As String = "COMP_TARBR6"
        Public Const ID_COMP_TARBR7 As String = "COMP_TARBR7"
        Public Const ID_COMP_TARBR8 As String = "COMP_TARBR8"
        Public Const ID_COMP_TARBR9 As String = "COMP_TARBR9"
        Public Const ID_COMP_TARBR10 As String = "COMP_TARBR10"
        Public Const ID_COMP_TARBR11 As String = "COMP_TARBR11"
        ''' <summary>
        ''' TARZSTD0 to TARZSTD22 run without gaps, twenty-three ids that differ only in the
        ''' trailing number. The highest is 22, so anything that builds these names from a level
        ''' must stop at 22 inclusive.
        ''' </summary>
        Public Const ID_COMP_TARZSTD0 As String = "COMP_TARZSTD0"
        Public Const ID_COMP_TARZSTD1 As String = "COMP_TARZSTD1"
        Public Const ID_COMP_TARZSTD2 As String = "COMP_TARZSTD2"
        Public Const ID_COMP_TARZSTD3 As String = "COMP_TARZSTD3"
        Public Const ID_COMP_TARZSTD4 As String = "COMP_TARZSTD4"
        Public Const ID_COMP_TARZSTD5 As String = "COMP_TARZSTD5"
        Public Const ID_COMP_TARZSTD6 As String = "COMP_TARZSTD6"
        Public Const ID_COMP_TARZSTD7 As String = "COMP_TARZSTD7"
        Public Const ID_COMP_TARZSTD8 As String = "COMP_TARZSTD8"
        Public Const ID_COMP_TARZSTD9 As String = "COMP_TARZSTD9"
        Public Const ID_COMP_TARZSTD10 As String = "COMP_TARZSTD10"
        Public Const ID_COMP_TARZSTD11 As String = "COMP_TARZSTD11"
        Public Const ID_COMP_TARZSTD12 As String = "COMP_TARZSTD12"
        Public Const ID_COMP_TARZSTD13 As String = "COMP_TARZSTD13"
        Public Const ID_COMP_TARZSTD14 As String = "COMP_TARZSTD14"
        Public Const ID_COMP_TARZSTD15 As String = "COMP_TARZSTD15"
        Public Const ID_COMP_TARZSTD16 As String = "COMP_TARZSTD16"
        Public Const ID_COMP_TARZSTD17 As String = "COMP_TARZSTD17"
        Public Const ID_COMP_TARZSTD18 As String = "COMP_TARZSTD18"
        Public Const ID_COMP_TARZSTD19 As String = "COMP_TARZSTD19"
        Public Const ID_COMP_TARZSTD20 As String = "COMP_TARZSTD20"
        Public Const ID_COMP_TARZSTD21 As String = "COMP_TARZSTD21"
        Public Const ID_COMP_TARZSTD22 As String = "COMP_TARZSTD22"
        ''' <summary>
        ''' The CAB group does not count from zero. NOCOMP and MSZIP come first, then LZX15 to
        ''' LZX21, where the number is part of the name rather than an index, giving nine ids in
        ''' all.
        ''' </summary>
        Public Const ID_COMP_CABNOCOMP As String = "COMP_CABNOCOMP"
        Public Const ID_COMP_CABMSZIP As String = "COMP_CABMSZIP"
        Public Const ID_COMP_CABLZX15 As String = "COMP_CABLZX15"
        Public Const ID_COMP_CABLZX16 As String = "COMP_CABLZX16"
        Public Const ID_COMP_CABLZX17 As String = "COMP_CABLZX17"
        Public Const ID_COMP_CABLZX18 As String = "COMP_CABLZX18"
        Public Const ID_COMP_CABLZX19 As String = "COMP_CABLZX19"
        Public Const ID_COMP_CABLZX20 As String = "COMP_CABLZX20"
        Public Const ID_COMP_CABLZX21 As String = "COMP_CABLZX21"
        ''' <summary>
        ''' The same naming rule as the COMP_ ids above, with a FILECOMP_ prefix and per-file format
        ''' names.
        ''' </summary>
        Public Const ID_FILECOMP_ZIP0 As String = "FILECOMP_ZIP0"
        ''' <summary>
        ''' Like the COMP_ZIP run, FILECOMP_ZIP0 to FILECOMP_ZIP9 differ only in the final digit. A
        ''' FILECOMP_ id and the COMP_ id with the same suffix are different strings and are looked
        ''' up separately.
        ''' </summary>
        Public Const ID_FILECOMP_ZIP1 As String = "FILECOMP_ZIP1"
        Public Const ID_FILECOMP_ZIP2 As String = "FILECOMP_ZIP2"
        Public Const ID_FILECOMP_ZIP3 As String = "FILECOMP_ZIP3"
        Public Const ID_FILECOMP_ZIP4 As String = "FILECOMP_ZIP4"
        Public Const ID_FILECOMP_ZIP5 As String = "FILECOMP_ZIP5"
        Public Const ID_FILECOMP_ZIP6 As String = "FILECOMP_ZIP6"
        Public Const ID_FILECOMP_ZIP7 As String = "FILECOMP_ZIP7"
        Public Const ID_FILECOMP_ZIP8 As String = "FILECOMP_ZIP8"
        Public Const ID_FILECOMP_ZIP9 As String = "FILECOMP_ZIP9"
        ''' <summary>最大圧縮 （BZIP2）</summary>
        Public Const ID_FILECOMP_BZIP2 As String = "FILECOMP_BZIP2"
        ''' <summary>最大圧縮</summary>
        Public Const ID_FILECOMP_ZIPPPMD As String = "FILECOMP_ZIPPPMD"
        ''' <summary>最大圧縮 （WinZip11以降）</summary>
        Public Const ID_FILECOMP_ZIPLZMA As String = "FILECOMP_ZIPLZMA"
        ''' <summary>最大圧縮 （WinZip11以降）</summary>
        Public Const ID_FILECOMP_ZIPLZMA2 As String = "FILECOMP_ZIPLZMA2"
        ''' <summary>
        ''' From TAR on, each FILECOMP_ id names a single format (GZ, LZ4, XZ and so on) with no TAR
        ''' prefix, whereas the COMP_ ids above pair TAR with a compressor. No FILECOMP_ id is
        ''' spelled like TGZ, TXZ or the other short forms.
        ''' </summary>
        Public Const ID_FILECOMP_TAR As String = "FILECOMP_TAR"
        Public Const ID_FILECOMP_GZ As String = "FILECOMP_GZ"
        Public Const ID_FILECOMP_LZ4 As String = "FILECOMP_LZ4"
        Public Const ID_FILECOMP_SNAP As String = "FILECOMP_SNAP"
        Public Const ID_FILECOMP_LZHAM As String = "FILECOMP_LZHAM"
        Public Const ID_FILECOMP_XZ As String = "FILECOMP_XZ"
        Public Const ID_FILECOMP_LZMA As String = "FILECOMP_LZMA"
        Public Const ID_FILECOMP_BZ2 As String = "FILECOMP_BZ2"
        Public Const ID_FILECOMP_LZ As String = "FILECOMP_LZ"
        ''' <summary>
        ''' FILECOMP_BR0 to FILECOMP_BR11 correspond one to one with COMP_TARBR0 to COMP_TARBR11,
        ''' twelve ids on each side, with only the prefix changed.
        ''' </summary>
        Public Const ID_FILECOMP_BR0 As String = "FILECOMP_BR0"
        Public Const ID_FILECOMP_BR1 As String = "FILECOMP_BR1"
        Public Const ID_FILECOMP_BR2 As String = "FILECOMP_BR2"
        Public Const ID_FILECOMP_BR3 As String = "FILECOMP_BR3"
        Public Const ID_FILECOMP_BR4 As String = "FILECOMP_BR4"
        Public Const ID_FILECOMP_BR5 As String = "FILECOMP_BR5"
        Public Const ID_FILECOMP_BR6 As String = "FILECOMP_BR6"
        Public Const ID_FILECOMP_BR7 As String = "FILECOMP_BR7"
        Public Const ID_FILECOMP_BR8 As String = "FILECOMP_BR8"
        Public Const ID_FILECOMP_BR9 As String = "FILECOMP_BR9"
        Public Const ID_FILECOMP_BR10 As String = "FILECOMP_BR10"
        Public Const ID_FILECOMP_BR11 As String = "FILECOMP_BR11"
        ''' <summary>
        ''' FILECOMP_ZSTD0 to FILECOMP_ZSTD22 likewise correspond to the twenty-three COMP_TARZSTD
        ''' ids, with the same trailing numbers.
        ''' </summary>
        Public Const ID_FILECOMP_ZSTD0 As String = "FILECOMP_ZSTD0"
        Public Const ID_FILECOMP_ZSTD1 As String = "FILECOMP_ZSTD1"
        Public Const ID_FILECOMP_ZSTD2 As String = "FILECOMP_ZSTD2"
        Public Const ID_FILECOMP_ZSTD3 As String = "FILECOMP_ZSTD3"
        Public Const ID_FILECOMP_ZSTD4 As String = "FILECOMP_ZSTD4"
        Public Const ID_FILECOMP_ZSTD5 As String = "FILECOMP_ZSTD5"
        Public Const ID_FILECOMP_ZSTD6 As String = "FILECOMP_ZSTD6"
        Public Const ID_FILECOMP_ZSTD7 As String = "FILECOMP_ZSTD7"
        Public Const ID_FILECOMP_ZSTD8 As String = "FILECOMP_ZSTD8"
        Public Const ID_FILECOMP_ZSTD9 As String = "FILECOMP_ZSTD9"
        Public Const ID_FILECOMP_ZSTD10 As String = "FILECOMP_ZSTD10"
        Public Const ID_FILECOMP_ZSTD11 As String = "FILECOMP_ZSTD11"
        Public Const ID_FILECOMP_ZSTD12 As String = "FILECOMP_ZSTD12"
        Public Const ID_FILECOMP_ZSTD13 As String = "FILECOMP_ZSTD13"
        Public Const ID_FILECOMP_ZSTD14 As String = "FILECOMP_ZSTD14"
        Public Const ID_FILECOMP_ZSTD15 As String = "FILECOMP_ZSTD15"
        Public Const ID_FILECOMP_ZSTD16 As String = "FILECOMP_ZSTD16"
        Public Const ID_FILECOMP_ZSTD17 As String = "FILECOMP_ZSTD17"
        Public Const ID_FILECOMP_ZSTD18 As String = "FILECOMP_ZSTD18"
        Public Const ID_FILECOMP_ZSTD19 As String = "FILECOMP_ZSTD19"
        Public Const ID_FILECOMP_ZSTD20 As String = "FILECOMP_ZSTD20"
        Public Const ID_FILECOMP_ZSTD21 As String = "FILECOMP_ZSTD21"
        Public Const ID_FILECOMP_ZSTD22 As String = "FILECOMP_ZSTD22"
        ''' <summary>
        ''' The nine CAB ids repeat the COMP_CAB names with the FILECOMP_ prefix: NOCOMP and MSZIP
        ''' followed by LZX15 to LZX21.
        ''' </summary>
        Public Const ID_FILECOMP_CABNOCOMP As String = "FILECOMP_CABNOCOMP"
        Public Const ID_FILECOMP_CABMSZIP As String = "FILECOMP_CABMSZIP"
        Public Const ID_FILECOMP_CABLZX15 As String = "FILECOMP_CABLZX15"
        Public Const ID_FILECOMP_CABLZX16 As String = "FILECOMP_CABLZX16"
        Public Const ID_FILECOMP_CABLZX17 As String = "FILECOMP_CABLZX17"
        Public Const ID_FILECOMP_CABLZX18 As String = "FILECOMP_CABLZX18"
        Public Const ID_FILECOMP_CABLZX19 As String = "FILECOMP_CABLZX19"
        Public Const ID_FILECOMP_CABLZX20 As String = "FILECOMP_CABLZX20"
        Public Const ID_FILECOMP_CABLZX21 As String = "FILECOMP_CABLZX21"
        ''' <summary>
        ''' UNKNOWN is the last FILECOMP_ id, whereas in the COMP_ run it sits in the middle. Only
        ''' the value matters to a lookup, not the position.
        ''' </summary>
        Public Const ID_FILECOMP_UNKNOWN As String = "FILECOMP_UNKNOWN"


        ''' <summary>
        ''' Used only for the blank dtFormat row; it lies far outside the 0 to 20 range of real
        ''' format codes.
        ''' </summary>
        Public Const CODE_FORMAT_UNDEFINED As Integer = Integer.MinValue
        ''' <summary>
        ''' Format codes run 0 to 20 without gaps. Each one is the first argument of exactly one
        ''' compress group row.
        ''' </summary>
        Public Const CODE_FORMAT_ZIP As Integer = 0
        ''' <summary>
        ''' Format codes are the first argument of each dtCompressGroup row and the third argument
        ''' of each dtFormat row. For the thirteen group rows that name a real dtFormat key, that
        ''' key carries the same format code as the group row. For example, group BZIP2 (7) names
        ''' key 46, whose format code is also 7.
        ''' </summary>
        Public Const CODE_FORMAT_TAR As Integer = 1
        Public Const CODE_FORMAT_GZ As Integer = 2
        Public Const CODE_FORMAT_LZ4 As Integer = 3
        Public Const CODE_FORMAT_SNAPPY As Integer = 4
        Public Const CODE_FORMAT_LZHAM As Integer = 5
        Public Const CODE_FORMAT_XZ As Integer = 6
        Public Const CODE_FORMAT_BZIP2 As Integer = 7
        Public Const CODE_FORMAT_LZMA As Integer = 8
        Public Const CODE_FORMAT_BROTLI As Integer = 9
        Public Const CODE_FORMAT_ZSTANDARD As Integer = 10
        Public Const CODE_FORMAT_LZ As Integer = 11
        Public Const CODE_FORMAT_CAB As Integer = 12
        ''' <summary>
        ''' Codes 13 to 20 (RAR to VMDK) appear only in dtCompressGroup, in the rows that pass
        ''' Integer.MaxValue as the dtFormat key. No dtFormat row in this class uses any of these
        ''' eight codes.
        ''' </summary>
        Public Const CODE_FORMAT_RAR As Integer = 13
        Public Const CODE_FORMAT_7Z As Integer = 14
        Public Const CODE_FORMAT_ISO As Integer = 15
        Public Const CODE_FORMAT_DMG As Integer = 16
        Public Const CODE_FORMAT_VHD As Integer = 17
        Public Const CODE_FORMAT_VHDX As Integer = 18
        Public Const CODE_FORMAT_WIM As Integer = 19
        Public Const CODE_FORMAT_VMDK As Integer = 20

        ''' <summary>
        ''' Message ids; dtFileFormat uses the ZIP, TAR, GZ and SNAPPY values as its third argument.
        ''' </summary>
        Public Const ID_FORMAT_ZIP As String = "FORMAT_ZIP"
        ''' <summary>
        ''' The stored value is the string itself, for example "FORMAT_TAR". Changing a value here
        ''' changes what dtFileFormat rows hold and what any comparison against them must use.
        ''' </summary>
        Public Const ID_FORMAT_TAR As String = "FORMAT_TAR"
        Public Const ID_FORMAT_GZ As String = "FORMAT_GZ"
        Public Const ID_FORMAT_LZ4 As String = "FORMAT_LZ4"
        Public Const ID_FORMAT_SNAPPY As String = "FORMAT_SNAPPY"
        Public Const ID_FORMAT_LZHAM As String = "FORMAT_LZHAM"
        Public Const ID_FORMAT_XZ As String = "FORMAT_XZ"
        Public Const ID_FORMAT_BZIP2 As String = "FORMAT_BZIP2"
        Public Const ID_FORMAT_LZMA As String = "FORMAT_LZMA"
        Public Const ID_FORMAT_BROTLI As String = "FORMAT_BROTLI"
        Public Const ID_FORMAT_ZSTANDARD As String = "FORMAT_ZSTANDARD"
        Public Const ID_FORMAT_LZ As String = "FORMAT_LZ"
        Public Const ID_FORMAT_CAB As String = "FORMAT_CAB"
        Public Const ID_FORMAT_RAR As String = "FORMAT_RAR"
        ''' <summary>
        ''' The constant name ends in a lower-case z, while the value is "FORMAT_7Z". Code must use
        ''' the name as written, and the stored text is upper case.
        ''' </summary>
        Public Const ID_FORMAT_7z As String = "FORMAT_7Z"
        Public Const ID_FORMAT_ISO As String = "FORMAT_ISO"
        Public Const ID_FORMAT_DMG As String = "FORMAT_DMG"
        Public Const ID_FORMAT_VHD As String = "FORMAT_VHD"
        Public Const ID_FORMAT_VHDX As String = "FORMAT_VHDX"
        Public Const ID_FORMAT_WIM As String = "FORMAT_WIM"
        Public Const ID_FORMAT_VMDK As String = "FORMAT_VMDK"

        ''' <summary>
        ''' The string value, not the constant name, is the lookup key. For LZ and ISO through VMDK
        ''' the value itself begins with "ID_".
        ''' </summary>
        Public Const ID_DESCRIPTION_FORMAT_ZIP As String = "DESCRIPTION_FORMAT_ZIP"
        ''' <summary>
        ''' Each of these values goes with the dtFileFormat rows of the format it names. For
        ''' example, ID_DESCRIPTION_FORMAT_GZ is passed by the GZ rows 10002, 10082, 10102, 10112
        ''' and 10132.
        ''' </summary>
        Public Const ID_DESCRIPTION_FORMAT_TAR As String = "DESCRIPTION_FORMAT_TAR"
        Public Const ID_DESCRIPTION_FORMAT_GZ As String = "DESCRIPTION_FORMAT_GZ"
        Public Const ID_DESCRIPTION_FORMAT_LZ4 As String = "DESCRIPTION_FORMAT_LZ4"
        Public Const ID_DESCRIPTION_FORMAT_SNAPPY As String = "DESCRIPTION_FORMAT_SNAPPY"
        Public Const ID_DESCRIPTION_FORMAT_LZHAM As String = "DESCRIPTION_FORMAT_LZHAM"
        Public Const ID_DESCRIPTION_FORMAT_XZ As String = "DESCRIPTION_FORMAT_XZ"
        Public Const ID_DESCRIPTION_FORMAT_BZIP2 As String = "DESCRIPTION_FORMAT_BZIP2"
        Public Const ID_DESCRIPTION_FORMAT_LZMA As String = "DESCRIPTION_FORMAT_LZMA"
        Public Const ID_DESCRIPTION_FORMAT_BROTLI As String = "DESCRIPTION_FORMAT_BROTLI"
        Public Const ID_DESCRIPTION_FORMAT_ZSTANDARD As String = "DESCRIPTION_FORMAT_ZSTANDARD"
        Public Const ID_DESCRIPTION_FORMAT_LZ As String = "ID_DESCRIPTION_FORMAT_LZ"
        Public Const ID_DESCRIPTION_FORMAT_CAB As String = "DESCRIPTION_FORMAT_CAB"
        Public Const ID_DESCRIPTION_FORMAT_ISO As String = "ID_DESCRIPTION_FORMAT_ISO"
        Public Const ID_DESCRIPTION_FORMAT_DMG As String = "ID_DESCRIPTION_FORMAT_DMG"
        Public Const ID_DESCRIPTION_FORMAT_VHD As String = "ID_DESCRIPTION_FORMAT_VHD"
        Public Const ID_DESCRIPTION_FORMAT_VHDX As String = "ID_DESCRIPTION_FORMAT_VHDX"
        Public Const ID_DESCRIPTION_FORMAT_WIM As String = "ID_DESCRIPTION_FORMAT_WIM"
        Public Const ID_DESCRIPTION_FORMAT_VMDK As String = "ID_DESCRIPTION_FORMAT_VMDK"

        ''' <summary>
        ''' One supplementary text id per format code, passed through GetMessage as the last
        ''' argument of the matching compress group row.
        ''' </summary>
        Public Const ID_FORMAT_BROTLI_SUPLI As String = "FORMAT_BROTLI_SUPLI"
        ''' <summary>
        ''' Each _SUPLI id goes through GetMessage when its compress group row is built. The row
        ''' therefore stores whatever GetMessage returns, not the id. The list is alphabetical from
        ''' BROTLI to ZSTANDARD, then runs by format from LZ to VMDK.
        ''' </summary>
        Public Const ID_FORMAT_BZIP2_SUPLI As String = "FORMAT_BZIP2_SUPLI"
        Public Const ID_FORMAT_GZ_SUPLI As String = "FORMAT_GZ_SUPLI"
        Public Const ID_FORMAT_LZ4_SUPLI As String = "FORMAT_LZ4_SUPLI"
        Public Const ID_FORMAT_LZHAM_SUPLI As String = "FORMAT_LZHAM_SUPLI"
        Public Const ID_FORMAT_LZMA_SUPLI As String = "FORMAT_LZMA_SUPLI"
        Public Const ID_FORMAT_SNAPPY_SUPLI As String = "FORMAT_SNAPPY_SUPLI"
        Public Const ID_FORMAT_TAR_SUPLI As String = "FORMAT_TAR_SUPLI"
        Public Const ID_FORMAT_XZ_SUPLI As String = "FORMAT_XZ_SUPLI"
        Public Const ID_FORMAT_ZIP_SUPLI As String = "FORMAT_ZIP_SUPLI"
        Public Const ID_FORMAT_ZSTANDARD_SUPLI As String = "FORMAT_ZSTANDARD_SUPLI"
        Public Const ID_FORMAT_LZ_SUPLI As String = "FORMAT_LZ_SUPLI"
        Public Const ID_FORMAT_CAB_SUPLI As String = "FORMAT_CAB_SUPLI"
        Public Const ID_FORMAT_RAR_SUPLI As String = "FORMAT_RAR_SUPLI"
        ''' <summary>
        ''' As with ID_FORMAT_7z, the name ends in a lower-case z and the value in an upper-case Z.
        ''' </summary>
        Public Const ID_FORMAT_7z_SUPLI As String = "FORMAT_7Z_SUPLI"
        Public Const ID_FORMAT_ISO_SUPLI As String = "FORMAT_ISO_SUPLI"
        Public Const ID_FORMAT_DMG_SUPLI As String = "FORMAT_DMG_SUPLI"
        Public Const ID_FORMAT_VHD_SUPLI As String = "FORMAT_VHD_SUPLI"
        Public Const ID_FORMAT_VHDX_SUPLI As String = "FORMAT_VHDX_SUPLI"
        Public Const ID_FORMAT_WIM_SUPLI As String = "FORMAT_WIM_SUPLI"
        Public Const ID_FORMAT_VMDK_SUPLI As String = "FORMAT_VMDK_SUPLI"

        ''' <summary>
        ''' Codes 1 to 4 serve as the keys of dtCompressFeature and as the third argument of
        ''' compress group rows.
        ''' </summary>
        Public Const CODE_COMPTYPE_OTHER As Integer = 1
        ''' <summary>
        ''' Codes start at 1, so 0 is not a key of dtCompressFeature. The four rows there are added
        ''' in the same 1 to 4 order.
        ''' </summary>
        Public Const CODE_COMPTYPE_NOCOMP As Integer = 2
        Public Const CODE_COMPTYPE_SPEED As Integer = 3
        Public Const CODE_COMPTYPE_COMPRESSION As Integer = 4

        ''' <summary>
        ''' Used as the fifth argument of compress group rows. The RAR to VMDK rows pass an empty
        ''' string instead.
        ''' </summary>
        Public Const ID_COMPTYPE_OTHER As String = "COMPTYPE_OTHER"
        ''' <summary>
        ''' Unlike the CODE_COMPTYPE_ number in the third argument, these ids are stored in compress
        ''' group rows as raw strings and are not passed through GetMessage in this class.
        ''' </summary>
        Public Const ID_COMPTYPE_NOCOMP As String = "COMPTYPE_NOCOMP"
        Public Const ID_COMPTYPE_SPEED As String = "COMPTYPE_SPEED"
        Public Const ID_COMPTYPE_COMPRESSION As String = "COMPTYPE_COMPRESSION"


        ''' <summary>
        ''' Keys of dtSupportPassword, and the eighth argument of compress group rows.
        ''' </summary>
        Public Const CODE_SUPPORTED As Integer = 1
        ''' <summary>
        ''' With only these two values defined, a compress group row matches exactly one
        ''' dtSupportPassword row. A value of 0 or any other number has no label there.
        ''' </summary>
        Public Const CODE_NOTSUPPORTED As Integer = 2

        ''' <summary>
        ''' The dtSupportPassword labels in this class come from the plain texts "Support password"
        ''' and "Not support password" through GetMessage, not from these two ids.
        ''' </summary>
        Public Const ID_PASSWORD_OK As String = "PASSWORD_OK"
        Public Const ID_PASSWORD_NO As String = "PASSWORD_NO"

        ''' <summary>
        ''' Each value is "CodePage_" followed by the dtCodePage key it labels.
        ''' </summary>
        Public Const ID_CodePage_2147483647 As String = "CodePage_2147483647"
        ''' <summary>
        ''' The constants run in the same order as the rows from 37 to 65001 in CreateMastaerData,
        ''' so the two lists can be compared line by line.
        ''' </summary>
        Public Const ID_CodePage_37 As String = "CodePage_37"
        Public Const ID_CodePage_437 As String = "CodePage_437"
        Public Const ID_CodePage_500 As String = "CodePage_500"
        Public Const ID_CodePage_708 As String = "CodePage_708"
        Public Const ID_CodePage_720 As String = "CodePage_720"
        Public Const ID_CodePage_737 As String = "CodePage_737"
        Public Const ID_CodePage_775 As String = "CodePage_775"
        Public Const ID_CodePage_850 As String = "CodePage_850"
        Public Const ID_CodePage_852 As String = "CodePage_852"
        Public Const ID_CodePage_855 As String = "CodePage_855"
        Public Const ID_CodePage_857 As String = "CodePage_857"
        Public Const ID_CodePage_858 As String = "CodePage_858"
        Public Const ID_CodePage_860 As String = "CodePage_860"
        Public Const ID_CodePage_861 As String = "CodePage_861"
        Public Const ID_CodePage_862 As String = "CodePage_862"
        Public Const ID_CodePage_863 As String = "CodePage_863"
        Public Const ID_CodePage_864 As String = "CodePage_864"
        Public Const ID_CodePage_865 As String = "CodePage_865"
        Public Const ID_CodePage_866 As String = "CodePage_866"
        Public Const ID_CodePage_869 As String = "CodePage_869"
        Public Const ID_CodePage_870 As String = "CodePage_870"
        Public Const ID_CodePage_874 As String = "CodePage_874"
        Public Const ID_CodePage_875 As String = "CodePage_875"
        Public Const ID_CodePage_932 As String = "CodePage_932"
        Public Const ID_CodePage_936 As String = "CodePage_936"
        Public Const ID_CodePage_949 As String = "CodePage_949"
        Public Const ID_CodePage_950 As String = "CodePage_950"
        Public Const ID_CodePage_1026 As String = "CodePage_1026"
        Public Const ID_CodePage_1047 As String = "CodePage_1047"
        Public Const ID_CodePage_1140 As String = "CodePage_1140"
        Public Const ID_CodePage_1141 As String = "CodePage_1141"
        Public Const ID_CodePage_1142 As String = "CodePage_1142"
        Public Const ID_CodePage_1143 As String = "CodePage_1143"
        Public Const ID_CodePage_1144 As String = "CodePage_1144"
        Public Const ID_CodePage_1145 As String = "CodePage_1145"
        Public Const ID_CodePage_1146 As String = "CodePage_1146"
        Public Const ID_CodePage_1147 As String = "CodePage_1147"
        Public Const ID_CodePage_1148 As String = "CodePage_1148"
        Public Const ID_CodePage_1149 As String = "CodePage_1149"
        Public Const ID_CodePage_1200 As String = "CodePage_1200"
        Public Const ID_CodePage_1201 As String = "CodePage_1201"
        Public Const ID_CodePage_1250 As String = "CodePage_1250"
        Public Const ID_CodePage_1251 As String = "CodePage_1251"
        Public Const ID_CodePage_1252 As String = "CodePage_1252"
        Public Const ID_CodePage_1253 As String = "CodePage_1253"
        Public Const ID_CodePage_1254 As String = "CodePage_1254"
        Public Const ID_CodePage_1255 As String = "CodePage_1255"
        Public Const ID_CodePage_1256 As String = "CodePage_1256"
        Public Const ID_CodePage_1257 As String = "CodePage_1257"
        Public Const ID_CodePage_1258 As String = "CodePage_1258"
        Public Const ID_CodePage_1361 As String = "CodePage_1361"
        ''' <summary>
        ''' The numbers jump from 1361 to 10000 here. Gaps between keys are expected, because only
        ''' listed numbers get a constant and a row.
        ''' </summary>
        Public Const ID_CodePage_10000 As String = "CodePage_10000"
        Public Const ID_CodePage_10001 As String = "CodePage_10001"
        Public Const ID_CodePage_10002 As String = "CodePage_10002"
        Public Const ID_CodePage_10003 As String = "CodePage_10003"
        Public Const ID_CodePage_10004 As String = "CodePage_10004"
        Public Const ID_CodePage_10005 As String = "CodePage_10005"
        Public Const ID_CodePage_10006 As String = "CodePage_10006"
        Public Const ID_CodePage_10007 As String = "CodePage_10007"
        Public Const ID_CodePage_10008 As String = "CodePage_10008"
        Public Const ID_CodePage_10010 As String = "CodePage_10010"
        Public Const ID_CodePage_10017 As String = "CodePage_10017"
        Public Const ID_CodePage_10021 As String = "CodePage_10021"
        Public Const ID_CodePage_10029 As String = "CodePage_10029"
        Public Const ID_CodePage_10079 As String = "CodePage_10079"
        Public Const ID_CodePage_10081 As String = "CodePage_10081"
        Public Const ID_CodePage_10082 As String = "CodePage_10082"
        Public Const ID_CodePage_12000 As String = "CodePage_12000"
        Public Const ID_CodePage_12001 As String = "CodePage_12001"
        Public Const ID_CodePage_20000 As String = "CodePage_20000"
        Public Const ID_CodePage_20001 As String = "CodePage_20001"
        Public Const ID_CodePage_20002 As String = "CodePage_20002"
        Public Const ID_CodePage_20003 As String = "CodePage_20003"
        Public Const ID_CodePage_20004 As String = "CodePage_20004"
        Public Const ID_CodePage_20005 As String = "CodePage_20005"
        Public Const ID_CodePage_20105 As String = "CodePage_20105"
        Public Const ID_CodePage_20106 As String = "CodePage_20106"
        Public Const ID_CodePage_20107 As String = "CodePage_20107"
        Public Const ID_CodePage_20108 As String = "CodePage_20108"
        Public Const ID_CodePage_20127 As String = "CodePage_20127"
        Public Const ID_CodePage_20261 As String = "CodePage_20261"
        Public Const ID_CodePage_20269 As String = "CodePage_20269"
        Public Const ID_CodePage_20273 As String = "CodePage_20273"
        Public Const ID_CodePage_20277 As String = "CodePage_20277"
        Public Const ID_CodePage_20278 As String = "CodePage_20278"
        Public Const ID_CodePage_20280 As String = "CodePage_20280"
        Public Const ID_CodePage_20284 As String = "CodePage_20284"
        Public Const ID_CodePage_20285 As String = "CodePage_20285"
        Public Const ID_CodePage_20290 As String = "CodePage_20290"
        Public Const ID_CodePage_20297 As String = "CodePage_20297"
        Public Const ID_CodePage_20420 As String = "CodePage_20420"
        Public Const ID_CodePage_20423 As String = "CodePage_20423"
        Public Const ID_CodePage_20424 As String = "CodePage_20424"
        Public Const ID_CodePage_20833 As String = "CodePage_20833"
        Public Const ID_CodePage_20838 As String = "CodePage_20838"
        Public Const ID_CodePage_20866 As String = "CodePage_20866"
        Public Const ID_CodePage_20871 As String = "CodePage_20871"
        Public Const ID_CodePage_20880 As String = "CodePage_20880"
        Public Const ID_CodePage_20905 As String = "CodePage_20905"
        Public Const ID_CodePage_20924 As String = "CodePage_20924"
        Public Const ID_CodePage_20932 As String = "CodePage_20932"
        Public Const ID_CodePage_20936 As String = "CodePage_20936"
        Public Const ID_CodePage_20949 As String = "CodePage_20949"
        Public Const ID_CodePage_21025 As String = "CodePage_21025"
        Public Const ID_CodePage_21866 As String = "CodePage_21866"
        Public Const ID_CodePage_28591 As String = "CodePage_28591"
        Public Const ID_CodePage_28592 As String = "CodePage_28592"
        Public Const ID_CodePage_28593 As String = "CodePage_28593"
        Public Const ID_CodePage_28594 As String = "CodePage_28594"
        Public Const ID_CodePage_28595 As String = "CodePage_28595"
        Public Const ID_CodePage_28596 As String = "CodePage_28596"
        Public Const ID_CodePage_28597 As String = "CodePage_28597"
        Public Const ID_CodePage_28598 As String = "CodePage_28598"
        Public Const ID_CodePage_28599 As String = "CodePage_28599"
        Public Const ID_CodePage_28603 As String = "CodePage_28603"
        Public Const ID_CodePage_28605 As String = "CodePage_28605"
        Public Const ID_CodePage_29001 As String = "CodePage_29001"
        Public Const ID_CodePage_38598 As String = "CodePage_38598"
        Public Const ID_CodePage_50220 As String = "CodePage_50220"
        Public Const ID_CodePage_50221 As String = "CodePage_50221"
        Public Const ID_CodePage_50222 As String = "CodePage_50222"
        Public Const ID_CodePage_50225 As String = "CodePage_50225"
        Public Const ID_CodePage_50227 As String = "CodePage_50227"
        Public Const ID_CodePage_51932 As String = "CodePage_51932"
        Public Const ID_CodePage_51936 As String = "CodePage_51936"
        Public Const ID_CodePage_51949 As String = "CodePage_51949"
        Public Const ID_CodePage_52936 As String = "CodePage_52936"
        Public Const ID_CodePage_54936 As String = "CodePage_54936"
        Public Const ID_CodePage_57002 As String = "CodePage_57002"
        Public Const ID_CodePage_57003 As String = "CodePage_57003"
        Public Const ID_CodePage_57004 As String = "CodePage_57004"
        Public Const ID_CodePage_57005 As String = "CodePage_57005"
        Public Const ID_CodePage_57006 As String = "CodePage_57006"
        Public Const ID_CodePage_57007 As String = "CodePage_57007"
        Public Const ID_CodePage_57008 As String = "CodePage_57008"
        Public Const ID_CodePage_57009 As String = "CodePage_57009"
        Public Const ID_CodePage_57010 As String = "CodePage_57010"
        Public Const ID_CodePage_57011 As String = "CodePage_57011"
        Public Const ID_CodePage_65000 As String = "CodePage_65000"
        ''' <summary>
        ''' 65001 is the largest code page number listed. Only Integer.MaxValue, which has its own
        ''' constant at the top, is higher.
        ''' </summary>
        Public Const ID_CodePage_65001 As String = "CodePage_65001"

        ''' <summary>
        ''' Holds the last set passed to CreateMastaerData. It stays Nothing until that method
        ''' completes.
        ''' </summary>
        Private Shared masterDataSet As DataGridDataSet
        ''' <summary>マスターデータ生成</summary>
        Public Shared Sub CreateMastaerData(dataSet As DataGridDataSet)

            'コンポーネント
            Dim dtComponents As dtComponentsDataTable = dataSet.dtComponents
            ' A Nothing dataSet fails at the first table access above, before masterDataSet is
            ' assigned. GetComponentsLicenses is enumerated once, and each model becomes one row
            ' in the order it is returned. An empty result leaves dtComponents without rows, and
            ' the rest of the method carries on.
            For Each lsml As Model.SoftwareLicenseModel In LicenseUtil.GetComponentsLicenses()
                dtComponents.AdddtComponentsRow(lsml.SoftwareName, lsml.LicenseType, lsml.CopyRight, lsml.LicenseText)
            Next

            '展開ステータス
            Dim dtES As dtExtractStatusDataTable = dataSet.dtExtractStatus
            ' Keys 0 to 3 are the values the status column is matched against. The labels come
            ' from resources and can change, but the numbers must stay fixed.
            dtES.AdddtExtractStatusRow(0, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusNoExtract))
            ' Each resource property yields a string that is passed to GetMessage as its message
            ' id. The label stored is whatever GetMessage returns for that string, not the
            ' resource text itself.
            dtES.AdddtExtractStatusRow(1, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusCancelExtract))
            dtES.AdddtExtractStatusRow(2, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusExtracted))
            dtES.AdddtExtractStatusRow(3, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusExtractedError))

            '展開名前付加
            Dim dtEAN As dtExtractAddNameDataTable = dataSet.dtExtractAddName
            ' Keys 0 to 2 only; a stored value outside that range has no label.
            dtEAN.AdddtExtractAddNameRow(0, GetMessage(My.Resources.ApplicationResource.DataSetUtilAddNameNone))
            ' The order of these three calls fixes the row order of the table: key 0, then 1, then
            ' 2.
            dtEAN.AdddtExtractAddNameRow(1, GetMessage(My.Resources.ApplicationResource.DataSetUtilAddNameAlways))
            dtEAN.AdddtExtractAddNameRow(2, GetMessage(My.Resources.ApplicationResource.DataSetUtilAddNameNecessary))

            '展開フォルダ作成
            Dim dtECA As dtExtractCreateFolderDataTable = dataSet.dtExtractCreateFolder
            ' The third argument is True for keys 0 and 1 whatever the licence result. Only the
            ' optional key 2 row below can carry False.
            dtECA.AdddtExtractCreateFolderRow(0, GetMessage(My.Resources.ApplicationResource.DataSetUtilCreateFolderNo), True)
            ' Only keys 0 and 1 are added unconditionally. A key 2 row follows only for the two
            ' licence results tested next, so with any other result this table ends with these two
            ' rows.
            dtECA.AdddtExtractCreateFolderRow(1, GetMessage(My.Resources.ApplicationResource.DataSetUtilCreateFolderYes), True)

            'ライセンスをチェック
            Dim st As StoreLicenseUtil.AppType = StoreLicenseUtil.GetHasLicense()
            ' Both branches add key 2; only the label id and the Boolean differ. It is True when
            ' the licence is OK and False for StoreApppLicenseNg, and every other create-folder
            ' row gets True.
            If st = StoreLicenseUtil.AppType.StoreAppLicenseOk Then
                '特定のアーカイブファイルからすべてのファイル解凍をする場合
                dtECA.AdddtExtractCreateFolderRow(2, GetMessage(My.Resources.ApplicationResource.DataSetUtilCreateFolderSpecial), True)
            ElseIf st = StoreLicenseUtil.AppType.StoreApppLicenseNg Then
                '特定のアーカイブファイルからすべてのファイル解凍をする場合
                dtECA.AdddtExtractCreateFolderRow(2, GetMessage(My.Resources.ApplicationResource.DataSetUtilCreateFolderSpecial1Try), False)
            End If

            '展開フォルダ復元
            Dim dtEFR As dtExtractFolderRestoreDataTable = dataSet.dtExtractFolderRestore
            ' Here key 0 is the Yes label and key 1 is No, the reverse of dtExtractCreateFolder,
            ' where key 0 is No. Stored values are therefore not interchangeable between the two.
            dtEFR.AdddtExtractFolderRestoreRow(0, GetMessage(My.Resources.ApplicationResource.DataSetUtilFolderRestoreYes))
            ' These rows take only a key and a label, with no Boolean column argument, unlike the
            ' create-folder rows just above.
            dtEFR.AdddtExtractFolderRestoreRow(1, GetMessage(My.Resources.ApplicationResource.DataSetUtilFolderRestoreNo))

            '取込除外ファイルタイプ
            Dim dtEET As dtExtractExcludeTypeDataTable = dataSet.dtExtractExcludeType
            '無料版のみ
            dtEET.AdddtExtractExcludeTypeRow(0, GetMessage("Executable file"), True, 0)
            ' Rows 0 to 2 here and 10 to 12 below are added whatever the licence result, always
            ' with True and 0 as the last two arguments.
            dtEET.AdddtExtractExcludeTypeRow(1, GetMessage("Dynamic link library"), True, 0)
            ' Keys 0 to 2 are added before the licence check, so they come first in insertion
            ' order whatever the result.
            dtEET.AdddtExtractExcludeTypeRow(2, GetMessage("OCX module"), True, 0)
            '有料版
            If st = StoreLicenseUtil.AppType.StoreAppLicenseOk Then

                ' The two branches must add the same keys (3 to 8 and 20 to 23) with the same
                ' labels. Only the third argument differs: True here, False in the
                ' StoreApppLicenseNg branch. Keys 9 and 13 to 19 are never added.
                dtEET.AdddtExtractExcludeTypeRow(3, GetMessage("EXE3BIN Utility Packed Executable"), True, 1)
                ' The licence result st, read once above, drives both the create-folder key 2 row
                ' and these rows, so both tables reflect the same answer. If st matches neither
                ' tested value, neither branch runs and the table ends with six rows: 0 to 2 and
                ' 10 to 12.
                dtEET.AdddtExtractExcludeTypeRow(4, GetMessage("Windows 3.x driver"), True, 1)
                dtEET.AdddtExtractExcludeTypeRow(5, GetMessage("Dynamic link library 3.x"), True, 1)
                dtEET.AdddtExtractExcludeTypeRow(6, GetMessage("16bit OCX module"), True, 1)
                dtEET.AdddtExtractExcludeTypeRow(7, GetMessage("16bit Device driver"), True, 1)
                ' Key 8 ends the contiguous paid run. The next key added in this branch is 20.
                dtEET.AdddtExtractExcludeTypeRow(8, GetMessage("Compiled HTML"), True, 1)
                ' Plain texts and message ids such as "EXCLUDETYPE_20" are both passed through
                ' GetMessage in the same way; the string given is the lookup key.
                dtEET.AdddtExtractExcludeTypeRow(20, GetMessage("EXCLUDETYPE_20"), True, 1)
                ' Plain-text labels with spaces and parentheses are still passed as the lookup
                ' key. Any edit to the text therefore changes the key GetMessage receives.
                dtEET.AdddtExtractExcludeTypeRow(21, GetMessage("16 bit OS/2 Dynamic Link Library Library (DLL)"), True, 1)
                dtEET.AdddtExtractExcludeTypeRow(22, GetMessage("16 bit terminate-and-stay-resident program (TSR)"), True, 1)
                dtEET.AdddtExtractExcludeTypeRow(23, GetMessage("MS-DOS Device Driver (DVA)"), True, 1)

            ElseIf st = StoreLicenseUtil.AppType.StoreApppLicenseNg Then
                '無料期間をすぎてる

                dtEET.AdddtExtractExcludeTypeRow(3, GetMessage("EXE3BIN Utility Packed Executable"), False, 1)
                ' A mirror of the licensed branch key for key, with False as the third argument.
                ' The fourth argument stays 1, which marks these rows apart from the 0 rows that
                ' are added regardless of licence.
                dtEET.AdddtExtractExcludeTypeRow(4, GetMessage("Windows 3.x driver"), False, 1)
                ' Because the labels are identical in both branches, GetMessage receives the same
                ' keys whichever branch runs.
                dtEET.AdddtExtractExcludeTypeRow(5, GetMessage("Dynamic link library 3.x"), False, 1)
                dtEET.AdddtExtractExcludeTypeRow(6, GetMessage("16bit OCX module"), False, 1)
                dtEET.AdddtExtractExcludeTypeRow(7, GetMessage("16bit Device driver"), False, 1)
                dtEET.AdddtExtractExcludeTypeRow(8, GetMessage("Compiled HTML"), False, 1)
                dtEET.AdddtExtractExcludeTypeRow(20, GetMessage("EXCLUDETYPE_20"), False, 1)
                dtEET.AdddtExtractExcludeTypeRow(21, GetMessage("16 bit OS/2 Dynamic Link Library Library (DLL)"), False, 1)
                dtEET.AdddtExtractExcludeTypeRow(22, GetMessage("16 bit terminate-and-stay-resident program (TSR)"), False, 1)
                ' After either branch, insertion order is 0, 1, 2, then 3 to 8, then 20 to 23, and
                ' finally 10 to 12, so the table is not in key order.
                dtEET.AdddtExtractExcludeTypeRow(23, GetMessage("MS-DOS Device Driver (DVA)"), False, 1)
            End If

            '無料版のみ
            dtEET.AdddtExtractExcludeTypeRow(10, GetMessage("Windows Virtual Device Drivers"), True, 0)
            ' Rows 10 to 12 are appended after the licence-dependent rows, so in either licensed
            ' case they follow key 23. The labels mix Japanese and English text, and each string
            ' is the lookup key exactly as given.
            dtEET.AdddtExtractExcludeTypeRow(11, GetMessage("macオーサリング"), True, 0)
            dtEET.AdddtExtractExcludeTypeRow(12, GetMessage("windowsオーサリング"), True, 0)


            '文字コード
            Dim dtCodePage As dtCodePageDataTable = dataSet.dtCodePage
            ' The blank first entry uses -1 written out, which is the same value as CODE_EMPTY.
            ' Every other row uses its code page number as the key.
            dtCodePage.AdddtCodePageRow(-1, String.Empty)
            ' Integer.MaxValue is 2147483647, which is why its id ends in that number rather than
            ' in a normal code page value.
            dtCodePage.AdddtCodePageRow(Integer.MaxValue, GetMessage(ID_CodePage_2147483647))
            ' Each key has an ID_CodePage_ constant whose name ends in the same number, for
            ' example 932 and "CodePage_932". A new code page needs both, and the rows are kept in
            ' ascending key order.
            dtCodePage.AdddtCodePageRow(37, GetMessage(ID_CodePage_37))
            ' The label id comes from the constant, so for key 437 GetMessage is asked for
            ' "CodePage_437". The blank row and the Integer.MaxValue row are added before 37, so
            ' ascending order holds only from 37 on.
            dtCodePage.AdddtCodePageRow(437, GetMessage(ID_CodePage_437))
            dtCodePage.AdddtCodePageRow(500, GetMessage(ID_CodePage_500))
            dtCodePage.AdddtCodePageRow(708, GetMessage(ID_CodePage_708))
            dtCodePage.AdddtCodePageRow(720, GetMessage(ID_CodePage_720))
            dtCodePage.AdddtCodePageRow(737, GetMessage(ID_CodePage_737))
            dtCodePage.AdddtCodePageRow(775, GetMessage(ID_CodePage_775))
            dtCodePage.AdddtCodePageRow(850, GetMessage(ID_CodePage_850))
            dtCodePage.AdddtCodePageRow(852, GetMessage(ID_CodePage_852))
            dtCodePage.AdddtCodePageRow(855, GetMessage(ID_CodePage_855))
            dtCodePage.AdddtCodePageRow(857, GetMessage(ID_CodePage_857))
            dtCodePage.AdddtCodePageRow(858, GetMessage(ID_CodePage_858))
            dtCodePage.AdddtCodePageRow(860, GetMessage(ID_CodePage_860))
            dtCodePage.AdddtCodePageRow(861, GetMessage(ID_CodePage_861))
            dtCodePage.AdddtCodePageRow(862, GetMessage(ID_CodePage_862))
            dtCodePage.AdddtCodePageRow(863, GetMessage(ID_CodePage_863))
            dtCodePage.AdddtCodePageRow(864, GetMessage(ID_CodePage_864))
            dtCodePage.AdddtCodePageRow(865, GetMessage(ID_CodePage_865))
            dtCodePage.AdddtCodePageRow(866, GetMessage(ID_CodePage_866))
            dtCodePage.AdddtCodePageRow(869, GetMessage(ID_CodePage_869))
            dtCodePage.AdddtCodePageRow(870, GetMessage(ID_CodePage_870))
            dtCodePage.AdddtCodePageRow(874, GetMessage(ID_CodePage_874))
            dtCodePage.AdddtCodePageRow(875, GetMessage(ID_CodePage_875))
            dtCodePage.AdddtCodePageRow(932, GetMessage(ID_CodePage_932))
            dtCodePage.AdddtCodePageRow(936, GetMessage(ID_CodePage_936))
            dtCodePage.AdddtCodePageRow(949, GetMessage(ID_CodePage_949))
            dtCodePage.AdddtCodePageRow(950, GetMessage(ID_CodePage_950))
            dtCodePage.AdddtCodePageRow(1026, GetMessage(ID_CodePage_1026))
            dtCodePage.AdddtCodePageRow(1047, GetMessage(ID_CodePage_1047))
            dtCodePage.AdddtCodePageRow(1140, GetMessage(ID_CodePage_1140))
            dtCodePage.AdddtCodePageRow(1141, GetMessage(ID_CodePage_1141))
            dtCodePage.AdddtCodePageRow(1142, GetMessage(ID_CodePage_1142))
            dtCodePage.AdddtCodePageRow(1143, GetMessage(ID_CodePage_1143))
            dtCodePage.AdddtCodePageRow(1144, GetMessage(ID_CodePage_1144))
            dtCodePage.AdddtCodePageRow(1145, GetMessage(ID_CodePage_1145))
            dtCodePage.AdddtCodePageRow(1146, GetMessage(ID_CodePage_1146))
            dtCodePage.AdddtCodePageRow(1147, GetMessage(ID_CodePage_1147))
            dtCodePage.AdddtCodePageRow(1148, GetMessage(ID_CodePage_1148))
            dtCodePage.AdddtCodePageRow(1149, GetMessage(ID_CodePage_1149))
            dtCodePage.AdddtCodePageRow(1200, GetMessage(ID_CodePage_1200))
            dtCodePage.AdddtCodePageRow(1201, GetMessage(ID_CodePage_1201))
            dtCodePage.AdddtCodePageRow(1250, GetMessage(ID_CodePage_1250))
            dtCodePage.AdddtCodePageRow(1251, GetMessage(ID_CodePage_1251))
            dtCodePage.AdddtCodePageRow(1252, GetMessage(ID_CodePage_1252))
            dtCodePage.AdddtCodePageRow(1253, GetMessage(ID_CodePage_1253))
            dtCodePage.AdddtCodePageRow(1254, GetMessage(ID_CodePage_1254))
            dtCodePage.AdddtCodePageRow(1255, GetMessage(ID_CodePage_1255))
            dtCodePage.AdddtCodePageRow(1256, GetMessage(ID_CodePage_1256))
            dtCodePage.AdddtCodePageRow(1257, GetMessage(ID_CodePage_1257))
            dtCodePage.AdddtCodePageRow(1258, GetMessage(ID_CodePage_1258))
            dtCodePage.AdddtCodePageRow(1361, GetMessage(ID_CodePage_1361))
            ' Only numbers with an explicit row have a label, so a stored code page value that
            ' falls between listed keys, such as 9999, finds no match here.
            dtCodePage.AdddtCodePageRow(10000, GetMessage(ID_CodePage_10000))
            dtCodePage.AdddtCodePageRow(10001, GetMessage(ID_CodePage_10001))
            dtCodePage.AdddtCodePageRow(10002, GetMessage(ID_CodePage_10002))
            dtCodePage.AdddtCodePageRow(10003, GetMessage(ID_CodePage_10003))
            dtCodePage.AdddtCodePageRow(10004, GetMessage(ID_CodePage_10004))
            dtCodePage.AdddtCodePageRow(10005, GetMessage(ID_CodePage_10005))
            dtCodePage.AdddtCodePageRow(10006, GetMessage(ID_CodePage_10006))
            dtCodePage.AdddtCodePageRow(10007, GetMessage(ID_CodePage_10007))
            dtCodePage.AdddtCodePageRow(10008, GetMessage(ID_CodePage_10008))
            dtCodePage.AdddtCodePageRow(10010, GetMessage(ID_CodePage_10010))
            dtCodePage.AdddtCodePageRow(10017, GetMessage(ID_CodePage_10017))
            dtCodePage.AdddtCodePageRow(10021, GetMessage(ID_CodePage_10021))
            dtCodePage.AdddtCodePageRow(10029, GetMessage(ID_CodePage_10029))
            dtCodePage.AdddtCodePageRow(10079, GetMessage(ID_CodePage_10079))
            dtCodePage.AdddtCodePageRow(10081, GetMessage(ID_CodePage_10081))
            dtCodePage.AdddtCodePageRow(10082, GetMessage(ID_CodePage_10082))
            dtCodePage.AdddtCodePageRow(12000, GetMessage(ID_CodePage_12000))
            dtCodePage.AdddtCodePageRow(12001, GetMessage(ID_CodePage_12001))
            dtCodePage.AdddtCodePageRow(20000, GetMessage(ID_CodePage_20000))
            dtCodePage.AdddtCodePageRow(20001, GetMessage(ID_CodePage_20001))
            dtCodePage.AdddtCodePageRow(20002, GetMessage(ID_CodePage_20002))
            dtCodePage.AdddtCodePageRow(20003, GetMessage(ID_CodePage_20003))
            dtCodePage.AdddtCodePageRow(20004, GetMessage(ID_CodePage_20004))
            dtCodePage.AdddtCodePageRow(20005, GetMessage(ID_CodePage_20005))
            dtCodePage.AdddtCodePageRow(20105, GetMessage(ID_CodePage_20105))
            dtCodePage.AdddtCodePageRow(20106, GetMessage(ID_CodePage_20106))
            dtCodePage.AdddtCodePageRow(20107, GetMessage(ID_CodePage_20107))
            dtCodePage.AdddtCodePageRow(20108, GetMessage(ID_CodePage_20108))
            dtCodePage.AdddtCodePageRow(20127, GetMessage(ID_CodePage_20127))
            dtCodePage.AdddtCodePageRow(20261, GetMessage(ID_CodePage_20261))
            dtCodePage.AdddtCodePageRow(20269, GetMessage(ID_CodePage_20269))
            dtCodePage.AdddtCodePageRow(20273, GetMessage(ID_CodePage_20273))
            dtCodePage.AdddtCodePageRow(20277, GetMessage(ID_CodePage_20277))
            dtCodePage.AdddtCodePageRow(20278, GetMessage(ID_CodePage_20278))
            dtCodePage.AdddtCodePageRow(20280, GetMessage(ID_CodePage_20280))
            dtCodePage.AdddtCodePageRow(20284, GetMessage(ID_CodePage_20284))
            dtCodePage.AdddtCodePageRow(20285, GetMessage(ID_CodePage_20285))
            dtCodePage.AdddtCodePageRow(20290, GetMessage(ID_CodePage_20290))
            dtCodePage.AdddtCodePageRow(20297, GetMessage(ID_CodePage_20297))
            dtCodePage.AdddtCodePageRow(20420, GetMessage(ID_CodePage_20420))
            dtCodePage.AdddtCodePageRow(20423, GetMessage(ID_CodePage_20423))
            dtCodePage.AdddtCodePageRow(20424, GetMessage(ID_CodePage_20424))
            dtCodePage.AdddtCodePageRow(20833, GetMessage(ID_CodePage_20833))
            dtCodePage.AdddtCodePageRow(20838, GetMessage(ID_CodePage_20838))
            dtCodePage.AdddtCodePageRow(20866, GetMessage(ID_CodePage_20866))
            dtCodePage.AdddtCodePageRow(20871, GetMessage(ID_CodePage_20871))
            dtCodePage.AdddtCodePageRow(20880, GetMessage(ID_CodePage_20880))
            dtCodePage.AdddtCodePageRow(20905, GetMessage(ID_CodePage_20905))
            dtCodePage.AdddtCodePageRow(20924, GetMessage(ID_CodePage_20924))
            dtCodePage.AdddtCodePageRow(20932, GetMessage(ID_CodePage_20932))
            dtCodePage.AdddtCodePageRow(20936, GetMessage(ID_CodePage_20936))
            dtCodePage.AdddtCodePageRow(20949, GetMessage(ID_CodePage_20949))
            dtCodePage.AdddtCodePageRow(21025, GetMessage(ID_CodePage_21025))
            dtCodePage.AdddtCodePageRow(21866, GetMessage(ID_CodePage_21866))
            ' Keys 28591 to 28599 are nine consecutive rows, followed by 28603 and 28605. Each
            ' still has its own constant.
            dtCodePage.AdddtCodePageRow(28591, GetMessage(ID_CodePage_28591))
            dtCodePage.AdddtCodePageRow(28592, GetMessage(ID_CodePage_28592))
            dtCodePage.AdddtCodePageRow(28593, GetMessage(ID_CodePage_28593))
            dtCodePage.AdddtCodePageRow(28594, GetMessage(ID_CodePage_28594))
            dtCodePage.AdddtCodePageRow(28595, GetMessage(ID_CodePage_28595))
            dtCodePage.AdddtCodePageRow(28596, GetMessage(ID_CodePage_28596))
            dtCodePage.AdddtCodePageRow(28597, GetMessage(ID_CodePage_28597))
            dtCodePage.AdddtCodePageRow(28598, GetMessage(ID_CodePage_28598))
            dtCodePage.AdddtCodePageRow(28599, GetMessage(ID_CodePage_28599))
            dtCodePage.AdddtCodePageRow(28603, GetMessage(ID_CodePage_28603))
            dtCodePage.AdddtCodePageRow(28605, GetMessage(ID_CodePage_28605))
            dtCodePage.AdddtCodePageRow(29001, GetMessage(ID_CodePage_29001))
            dtCodePage.AdddtCodePageRow(38598, GetMessage(ID_CodePage_38598))
            dtCodePage.AdddtCodePageRow(50220, GetMessage(ID_CodePage_50220))
            dtCodePage.AdddtCodePageRow(50221, GetMessage(ID_CodePage_50221))
            dtCodePage.AdddtCodePageRow(50222, GetMessage(ID_CodePage_50222))
            dtCodePage.AdddtCodePageRow(50225, GetMessage(ID_CodePage_50225))
            dtCodePage.AdddtCodePageRow(50227, GetMessage(ID_CodePage_50227))
            dtCodePage.AdddtCodePageRow(51932, GetMessage(ID_CodePage_51932))
            dtCodePage.AdddtCodePageRow(51936, GetMessage(ID_CodePage_51936))
            dtCodePage.AdddtCodePageRow(51949, GetMessage(ID_CodePage_51949))
            dtCodePage.AdddtCodePageRow(52936, GetMessage(ID_CodePage_52936))
            dtCodePage.AdddtCodePageRow(54936, GetMessage(ID_CodePage_54936))
            dtCodePage.AdddtCodePageRow(57002, GetMessage(ID_CodePage_57002))
            dtCodePage.AdddtCodePageRow(57003, GetMessage(ID_CodePage_57003))
            dtCodePage.AdddtCodePageRow(57004, GetMessage(ID_CodePage_57004))
            dtCodePage.AdddtCodePageRow(57005, GetMessage(ID_CodePage_57005))
            dtCodePage.AdddtCodePageRow(57006, GetMessage(ID_CodePage_57006))
            dtCodePage.AdddtCodePageRow(57007, GetMessage(ID_CodePage_57007))
            dtCodePage.AdddtCodePageRow(57008, GetMessage(ID_CodePage_57008))
            dtCodePage.AdddtCodePageRow(57009, GetMessage(ID_CodePage_57009))
            dtCodePage.AdddtCodePageRow(57010, GetMessage(ID_CodePage_57010))
            dtCodePage.AdddtCodePageRow(57011, GetMessage(ID_CodePage_57011))
            dtCodePage.AdddtCodePageRow(65000, GetMessage(ID_CodePage_65000))
            ' 65001 is the last key added. Integer.MaxValue was added near the start, so the
            ' highest key is not the last row.
            dtCodePage.AdddtCodePageRow(65001, GetMessage(ID_CodePage_65001))

            '圧縮ステータス
            Dim dtCS As dtCompressStatusDataTable = dataSet.dtCompressStatus
            ' Uses the same four keys as the extract status table, in the same sense: none,
            ' cancelled, done and error.
            dtCS.AdddtCompressStatusRow(0, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusNoCompress))
            ' As with the extract status rows, each label is the resource string looked up through
            ' GetMessage.
            dtCS.AdddtCompressStatusRow(1, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusCancelCompress))
            dtCS.AdddtCompressStatusRow(2, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusCompressed))
            dtCS.AdddtCompressStatusRow(3, GetMessage(My.Resources.ApplicationResource.DataSetUtilStatusCompressError))

            '圧縮形式
            Dim dtF As dtFormatDataTable = dataSet.dtFormat
            ' The blank first row pairs CODE_EMPTY (-1) with CODE_FORMAT_UNDEFINED
            ' (Integer.MinValue). Neither value can collide with a real key or with format codes 0
            ' to 20.
            dtF.AdddtFormatRow(CODE_EMPTY, String.Empty, CODE_FORMAT_UNDEFINED)
            dtF.AdddtFormatRow(0, GetMessage("ZIP"), CODE_FORMAT_ZIP)
            ' Keys 1 to 10 all pass CODE_FORMAT_ZIP as the third argument, even with labels such
            ' as TAR or GZ. Selecting dtFormat rows by format code 0 therefore returns the eleven
            ' keys 0 to 10, while CODE_FORMAT_TAR (1) matches only key 30.
            dtF.AdddtFormatRow(1, GetMessage("TAR"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(2, GetMessage("GZ"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(3, GetMessage("LZ4"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(4, GetMessage("Snappy"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(5, GetMessage("LZHAM"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(6, GetMessage("XZ"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(7, GetMessage("BZIP2"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(8, GetMessage("LZMA"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(9, GetMessage("Brotli"), CODE_FORMAT_ZIP)
            dtF.AdddtFormatRow(10, GetMessage("Zstandard"), CODE_FORMAT_ZIP)
            ' Key 30 is labelled 7z but filed under CODE_FORMAT_TAR. It is the key named by the
            ' compress group row for CODE_FORMAT_TAR.
            dtF.AdddtFormatRow(30, GetMessage("7z"), CODE_FORMAT_TAR)
            ' Keys 40 to 46 each carry a different format code, and each is the key named by that
            ' format's compress group row. They are 40 for GZ, 41 for LZ4, 42 for Snappy, 43 for
            ' LZHAM, 44 for XZ, 45 for LZMA and 46 for BZIP2.
            dtF.AdddtFormatRow(40, GetMessage("GZ/Offline_Expl"), CODE_FORMAT_GZ)
            dtF.AdddtFormatRow(41, GetMessage("LZ4/Offline_Expl"), CODE_FORMAT_LZ4)
            dtF.AdddtFormatRow(42, GetMessage("Snappy(Red Hat)"), CODE_FORMAT_SNAPPY)
            dtF.AdddtFormatRow(43, GetMessage("LZHAM(Ver. 1.3)"), CODE_FORMAT_LZHAM)
            dtF.AdddtFormatRow(44, GetMessage("XZ/Offline_Expl"), CODE_FORMAT_XZ)
            dtF.AdddtFormatRow(45, GetMessage("LZMA(WinRAR)"), CODE_FORMAT_LZMA)
            dtF.AdddtFormatRow(46, GetMessage("BZIP2/Offline_Expl"), CODE_FORMAT_BZIP2)
            ' Keys 60 to 65 reuse format codes already given to keys 40 to 46, so a lookup by
            ' format code returns several rows. For example, CODE_FORMAT_BZIP2 (7) matches keys
            ' 46, 62, 63 and 64.
            dtF.AdddtFormatRow(60, GetMessage("GZ/TarArchiver"), CODE_FORMAT_GZ)
            dtF.AdddtFormatRow(61, GetMessage("XZ/TarArchiver"), CODE_FORMAT_XZ)
            dtF.AdddtFormatRow(62, GetMessage("BZIP2/TarArchiver"), CODE_FORMAT_BZIP2)
            ' Keys 62, 63 and 64 carry the same label, so only the key tells them apart.
            dtF.AdddtFormatRow(63, GetMessage("BZIP2/TarArchiver"), CODE_FORMAT_BZIP2)
            dtF.AdddtFormatRow(64, GetMessage("BZIP2/TarArchiver"), CODE_FORMAT_BZIP2)
            ' With key 65, the LZMA format code has two rows, 45 and 65. The compress group row
            ' for LZMA names 45.
            dtF.AdddtFormatRow(65, GetMessage("LZMA/TarArchiver"), CODE_FORMAT_LZMA)
            ' Key 47 is added after 65. The table keeps insertion order, so anything that lists
            ' rows in that order shows it out of numeric sequence.
            dtF.AdddtFormatRow(47, GetMessage("LZ/TarBalk"), CODE_FORMAT_LZ)
            ' Twelve rows, keys 80 to 91: as many as the Brotli constants BR0 to BR11.
            dtF.AdddtFormatRow(80, GetMessage("Brotli/Best"), CODE_FORMAT_BROTLI)
            ' Keys 81 and 84 to 91 share the plain label "Brotli". Keys 80, 82 and 83 carry
            ' distinct labels. The compress group row for Brotli names key 86.
            dtF.AdddtFormatRow(81, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(82, GetMessage("Brotli(提案版)"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(83, GetMessage("Brotli(現在版)"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(84, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(85, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(86, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(87, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(88, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(89, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(90, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            dtF.AdddtFormatRow(91, GetMessage("Brotli"), CODE_FORMAT_BROTLI)
            ' Twenty-three rows, keys 100 to 122: as many as the Zstandard constants 0 to 22.
            dtF.AdddtFormatRow(100, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            ' All twenty-three rows in this run have the same label. The compress group row for
            ' Zstandard names key 103, the fourth row of the run.
            dtF.AdddtFormatRow(101, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(102, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(103, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(104, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(105, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(106, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(107, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(108, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(109, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(110, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(111, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(112, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(113, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(114, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(115, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(116, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(117, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(118, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(119, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(120, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(121, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            dtF.AdddtFormatRow(122, GetMessage("Zstandard"), CODE_FORMAT_ZSTANDARD)
            ' Nine rows, keys 130 to 138: as many as the CAB constants (NOCOMP, MSZIP and LZX15 to
            ' LZX21). The labels are identical, so only the key distinguishes them.
            dtF.AdddtFormatRow(130, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            ' A lookup by CODE_FORMAT_CAB (12) returns these nine keys. The compress group row for
            ' CAB names 131, the second of them.
            dtF.AdddtFormatRow(131, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            dtF.AdddtFormatRow(132, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            dtF.AdddtFormatRow(133, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            dtF.AdddtFormatRow(134, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            dtF.AdddtFormatRow(135, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            dtF.AdddtFormatRow(136, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            dtF.AdddtFormatRow(137, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)
            dtF.AdddtFormatRow(138, GetMessage("CAB(MSINFZIP圧縮)"), CODE_FORMAT_CAB)

            '解凍 対応
            Dim dtFF As dtFileFormatDataTable = dataSet.dtFileFormat
            ' Only keys 10000 to 10010 have True as the fourth argument. Each row gives a key, a
            ' label id, an ID_FORMAT_ id, two Booleans and a description message id.
            dtFF.AdddtFileFormatRow(10000, GetMessage("ZIP"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_ZIP)
            ' Every row from 10000 to 10047 passes ID_FORMAT_ZIP as its third argument, whatever
            ' its label. Grouped by that string, they all fall together.
            dtFF.AdddtFileFormatRow(10001, GetMessage("TAR"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_TAR)
            dtFF.AdddtFileFormatRow(10002, GetMessage("GZ"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_GZ)
            dtFF.AdddtFileFormatRow(10003, GetMessage("LZ4"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_LZ4)
            dtFF.AdddtFileFormatRow(10004, GetMessage("SNAPPY"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_SNAPPY)
            dtFF.AdddtFileFormatRow(10005, GetMessage("LZHAM"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_LZHAM)
            dtFF.AdddtFileFormatRow(10006, GetMessage("XZ"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_XZ)
            dtFF.AdddtFileFormatRow(10007, GetMessage("BZIP2"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_BZIP2)
            dtFF.AdddtFileFormatRow(10008, GetMessage("LZMA"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_LZMA)
            dtFF.AdddtFileFormatRow(10009, GetMessage("BROTLI"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_BROTLI)
            dtFF.AdddtFileFormatRow(10010, GetMessage("ZSTANDARD"), ID_FORMAT_ZIP, True, True, ID_DESCRIPTION_FORMAT_ZSTANDARD)
            ' For keys 10000 to 10046, the label matches the dtFormat row whose key is 10000 less.
            ' For example, 10043 and 43 are both "LZHAM(Ver. 1.3)", and 10030 and 30 are both 7z.
            ' Rows from 10030 on have False as the fourth argument and an empty description id.
            dtFF.AdddtFileFormatRow(10030, GetMessage("7Z"), ID_FORMAT_ZIP, False, True, String.Empty)
            ' The fifth argument is True in every row of this table. Only the fourth argument and
            ' the description id change between the first eleven rows and the rest.
            dtFF.AdddtFileFormatRow(10040, GetMessage("GZ"), ID_FORMAT_ZIP, False, True, String.Empty)
            dtFF.AdddtFileFormatRow(10041, GetMessage("LZ4"), ID_FORMAT_ZIP, False, True, String.Empty)
            dtFF.AdddtFileFormatRow(10042, GetMessage("SNAPPY"), ID_FORMAT_ZIP, False, True, String.Empty)
            dtFF.AdddtFileFormatRow(10043, GetMessage("LZHAM(Ver. 1.3)"), ID_FORMAT_ZIP, False, True, String.Empty)
            dtFF.AdddtFileFormatRow(10044, GetMessage("XZ"), ID_FORMAT_ZIP, False, True, String.Empty)
            dtFF.AdddtFileFormatRow(10045, GetMessage("LZMA"), ID_FORMAT_ZIP, False, True, String.Empty)
            dtFF.AdddtFileFormatRow(10046, GetMessage("BZIP2"), ID_FORMAT_ZIP, False, True, String.Empty)
            ' 10047 ends the ID_FORMAT_ZIP block. No row uses keys 10048 to 10079, and the
            ' ID_FORMAT_TAR block begins at 10080.
            dtFF.AdddtFileFormatRow(10047, GetMessage("Zstandard"), ID_FORMAT_ZIP, False, True, String.Empty)

            ' The key blocks follow the third argument: 10080 to 10091 for ID_FORMAT_TAR, 10100 to
            ' 10122 for ID_FORMAT_GZ and 10130 to 10138 for ID_FORMAT_SNAPPY. A new row belongs
            ' inside its own block.
            dtFF.AdddtFileFormatRow(10080, GetMessage("ZIP"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_ZIP)
            ' Keys 10080 to 10090 repeat the eleven labels and description ids of 10000 to 10010
            ' in the same order, each key offset by 80.
            dtFF.AdddtFileFormatRow(10081, GetMessage("TAR"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_TAR)
            dtFF.AdddtFileFormatRow(10082, GetMessage("GZ"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_GZ)
            dtFF.AdddtFileFormatRow(10083, GetMessage("LZ4"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_LZ4)
            dtFF.AdddtFileFormatRow(10084, GetMessage("SNAPPY"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_SNAPPY)
            dtFF.AdddtFileFormatRow(10085, GetMessage("LZHAM"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_LZHAM)
            dtFF.AdddtFileFormatRow(10086, GetMessage("XZ"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_XZ)
            dtFF.AdddtFileFormatRow(10087, GetMessage("BZIP2"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_BZIP2)
            dtFF.AdddtFileFormatRow(10088, GetMessage("LZMA"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_LZMA)
            dtFF.AdddtFileFormatRow(10089, GetMessage("BROTLI"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_BROTLI)
            dtFF.AdddtFileFormatRow(10090, GetMessage("ZSTANDARD"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_ZSTANDARD)
            ' 10091 takes its label from the message id FILEFORMAT_10091 and reuses the TAR
            ' description id.
            dtFF.AdddtFileFormatRow(10091, GetMessage("FILEFORMAT_10091"), ID_FORMAT_TAR, False, True, ID_DESCRIPTION_FORMAT_TAR)

            ' The GZ block opens with the same eleven-label sequence at 10100 to 10110, offset by
            ' 100 from keys 10000 to 10010.
            dtFF.AdddtFileFormatRow(10100, GetMessage("ZIP"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_ZIP)
            dtFF.AdddtFileFormatRow(10101, GetMessage("TAR"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_TAR)
            dtFF.AdddtFileFormatRow(10102, GetMessage("GZ"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_GZ)
            dtFF.AdddtFileFormatRow(10103, GetMessage("LZ4"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_LZ4)
            dtFF.AdddtFileFormatRow(10104, GetMessage("SNAPPY"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_SNAPPY)
            dtFF.AdddtFileFormatRow(10105, GetMessage("LZHAM"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_LZHAM)
            dtFF.AdddtFileFormatRow(10106, GetMessage("XZ"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_XZ)
            dtFF.AdddtFileFormatRow(10107, GetMessage("BZIP2"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_BZIP2)
            dtFF.AdddtFileFormatRow(10108, GetMessage("LZMA"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_LZMA)
            dtFF.AdddtFileFormatRow(10109, GetMessage("BROTLI"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_BROTLI)
            dtFF.AdddtFileFormatRow(10110, GetMessage("ZSTANDARD"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_ZSTANDARD)
            ' Keys 10111 to 10120 repeat the TAR to ZSTANDARD labels and descriptions of 10101 to
            ' 10110, offset by 10. Each of those labels therefore appears under two keys in this
            ' block.
            dtFF.AdddtFileFormatRow(10111, GetMessage("TAR"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_TAR)
            dtFF.AdddtFileFormatRow(10112, GetMessage("GZ"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_GZ)
            dtFF.AdddtFileFormatRow(10113, GetMessage("LZ4"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_LZ4)
            dtFF.AdddtFileFormatRow(10114, GetMessage("SNAPPY"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_SNAPPY)
            dtFF.AdddtFileFormatRow(10115, GetMessage("LZHAM"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_LZHAM)
            dtFF.AdddtFileFormatRow(10116, GetMessage("XZ"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_XZ)
            dtFF.AdddtFileFormatRow(10117, GetMessage("BZIP2"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_BZIP2)
            dtFF.AdddtFileFormatRow(10118, GetMessage("LZMA"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_LZMA)
            dtFF.AdddtFileFormatRow(10119, GetMessage("BROTLI"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_BROTLI)
            dtFF.AdddtFileFormatRow(10120, GetMessage("ZSTANDARD"), ID_FORMAT_GZ, False, True, ID_DESCRIPTION_FORMAT_ZSTANDARD)
            ' These two description ids are written as literals rather than constants; the string
            ' itself is the key GetMessage looks up.
            dtFF.AdddtFileFormatRow(10121, GetMessage("FILEFORMAT_10121"), ID_FORMAT_GZ, False, True, "DESCRIPTION_FILEFORMAT_10121")
            ' 10121 and 10122 are the only rows whose label id and description id both contain
            ' their own key number.
            dtFF.AdddtFileFormatRow(10122, GetMessage("FILEFORMAT_10122"), ID_FORMAT_GZ, False, True, "DESCRIPTION_FILEFORMAT_10122")

            ' The SNAPPY block has nine keys, 10130 to 10138. They carry the ZIP to LZMA part of
            ' the eleven-label sequence, offset by 130, and no row here carries the BROTLI or
            ' ZSTANDARD label.
            dtFF.AdddtFileFormatRow(10130, GetMessage("ZIP"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_ZIP)
            dtFF.AdddtFileFormatRow(10131, GetMessage("TAR"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_TAR)
            dtFF.AdddtFileFormatRow(10132, GetMessage("GZ"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_GZ)
            dtFF.AdddtFileFormatRow(10133, GetMessage("LZ4"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_LZ4)
            dtFF.AdddtFileFormatRow(10134, GetMessage("SNAPPY"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_SNAPPY)
            dtFF.AdddtFileFormatRow(10135, GetMessage("LZHAM"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_LZHAM)
            dtFF.AdddtFileFormatRow(10136, GetMessage("XZ"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_XZ)
            dtFF.AdddtFileFormatRow(10137, GetMessage("BZIP2"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_BZIP2)
            dtFF.AdddtFileFormatRow(10138, GetMessage("LZMA"), ID_FORMAT_SNAPPY, False, True, ID_DESCRIPTION_FORMAT_LZMA)

            ''以上、すべての解凍を対応する。

            '圧縮 対応
            Dim dtCG As dtCompressGroupDataTable = dataSet.dtCompressGroup

            ' Each compress group row takes, in order: a CODE_FORMAT_ code, a label id, a
            ' CODE_COMPTYPE_ code, 1 or 2, an ID_COMPTYPE_ id or an empty string, a dtFormat key
            ' or Integer.MaxValue, 1, CODE_SUPPORTED or CODE_NOTSUPPORTED, 1 or 2, and the
            ' format's _SUPLI text. Every CODE_FORMAT_ code from 0 to 20 gets exactly one row, so
            ' the 21 rows line up one to one with those constants.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_BROTLI, GetMessage("bzip2 16 MB"), CODE_COMPTYPE_OTHER, 2, ID_COMPTYPE_COMPRESSION, 86, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_BROTLI_SUPLI))
            ' Group rows are added in alphabetical order of format name from BROTLI to ZSTANDARD,
            ' then LZ and CAB, then RAR to VMDK, not in format-code order. Lookups by code or key
            ' do not depend on this, but the table's row order does.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_BZIP2, GetMessage("Fast"), CODE_COMPTYPE_COMPRESSION, 2, ID_COMPTYPE_SPEED, 46, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_BZIP2_SUPLI))
            ' A worked row: CODE_FORMAT_GZ is 2 and CODE_COMPTYPE_COMPRESSION is 4.
            ' ID_COMPTYPE_SPEED is stored as the raw id. The key 40 names the dtFormat row
            ' labelled GZ/Offline_Expl, whose format code is also 2.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_GZ, GetMessage("Fast"), CODE_COMPTYPE_COMPRESSION, 2, ID_COMPTYPE_SPEED, 40, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_GZ_SUPLI))
            ' The third argument (here CODE_COMPTYPE_SPEED, 3) and the fifth (ID_COMPTYPE_OTHER)
            ' are set separately in each row. One cannot be derived from the other when rows are
            ' read back.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_LZ4, GetMessage("Standard(Deflate32K)"), CODE_COMPTYPE_SPEED, 2, ID_COMPTYPE_OTHER, 41, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_LZ4_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_LZHAM, GetMessage("Best(Deflate32K)"), CODE_COMPTYPE_OTHER, 2, ID_COMPTYPE_COMPRESSION, 43, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_LZHAM_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_LZMA, GetMessage("Zipack(PPMD)"), CODE_COMPTYPE_COMPRESSION, 2, ID_COMPTYPE_COMPRESSION, 45, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_LZMA_SUPLI))
            ' Snappy pairs code 3 with the NOCOMP id. Its dtFormat key 42 is the Snappy(Red Hat)
            ' row.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_SNAPPY, GetMessage("Nocompress"), CODE_COMPTYPE_SPEED, 2, ID_COMPTYPE_NOCOMP, 42, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_SNAPPY_SUPLI))
            ' TAR is the only group row whose third argument is CODE_COMPTYPE_NOCOMP (2).
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_TAR, GetMessage("Brotli"), CODE_COMPTYPE_NOCOMP, 2, ID_COMPTYPE_COMPRESSION, 30, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_TAR_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_XZ, GetMessage("Best(Deflate64)"), CODE_COMPTYPE_COMPRESSION, 2, ID_COMPTYPE_COMPRESSION, 44, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_XZ_SUPLI))
            ' ZIP is the only group row with 1 as the fourth argument and CODE_SUPPORTED as the
            ' eighth. Every other row has 2 and CODE_NOTSUPPORTED.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_ZIP, GetMessage("BZIP2"), CODE_COMPTYPE_OTHER, 1, ID_COMPTYPE_COMPRESSION, 6, 1, CODE_SUPPORTED, 1, GetMessage(ID_FORMAT_ZIP_SUPLI))
            ' Key 103 lies in the Zstandard run 100 to 122, so its format code, 10, equals this
            ' row's first argument.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_ZSTANDARD, GetMessage("Zstandard"), CODE_COMPTYPE_OTHER, 2, ID_COMPTYPE_COMPRESSION, 103, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_ZSTANDARD_SUPLI))
            ' Key 47 is the only dtFormat row with CODE_FORMAT_LZ, so this group row and that key
            ' pair one to one.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_LZ, GetMessage("LZMA"), CODE_COMPTYPE_COMPRESSION, 2, ID_COMPTYPE_COMPRESSION, 47, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_LZ_SUPLI))
            ' Key 131 is one of the nine CAB dtFormat rows. The label CAB(MSZIP) here is a
            ' separate lookup from the CAB(MSINFZIP圧縮) text used by those rows.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_CAB, GetMessage("CAB(MSZIP)"), CODE_COMPTYPE_OTHER, 2, ID_COMPTYPE_COMPRESSION, 131, 1, CODE_NOTSUPPORTED, 1, GetMessage(ID_FORMAT_CAB_SUPLI))
            ' RAR through VMDK all share one pattern: an empty fifth argument, Integer.MaxValue as
            ' the sixth (no dtFormat row uses that key), and 2 as the ninth, where the compression
            ' rows above have 1. A new row of the same kind should keep all three together.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_RAR, GetMessage("RAR"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_RAR_SUPLI))
            ' Integer.MaxValue is also a dtCodePage key, but the tables are separate. In this
            ' position the number is read against dtFormat keys.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_7Z, GetMessage("7Z"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_7z_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_ISO, GetMessage("ISO"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_ISO_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_DMG, GetMessage("DMG"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_DMG_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_VHD, GetMessage("VHD"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_VHD_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_VHDX, GetMessage("VHDX"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_VHDX_SUPLI))
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_WIM, GetMessage("WIM"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_WIM_SUPLI))
            ' VMDK, code 20, is the highest format code and the last group row added.
            dtCG.AdddtCompressGroupRow(CODE_FORMAT_VMDK, GetMessage("VMDK"), CODE_COMPTYPE_OTHER, 2, String.Empty, Integer.MaxValue, 1, CODE_NOTSUPPORTED, 2, GetMessage(ID_FORMAT_VMDK_SUPLI))

            ' dtCompressFeature and dtSupportPassword are filled after the group rows that use
            ' their keys. Rows are only ever added here, so this order affects only when each
            ' table becomes complete, not any value.
            Dim dtCF As dtCompressFeatureDataTable = dataSet.dtCompressFeature
            ' The keys are the CODE_COMPTYPE_ values 1 to 4, the same codes used as the third
            ' argument of the compress group rows.
            dtCF.AdddtCompressFeatureRow(CODE_COMPTYPE_OTHER, GetMessage("OTHER"))
            ' Each label is a plain text passed to GetMessage, as with the exclude type labels.
            dtCF.AdddtCompressFeatureRow(CODE_COMPTYPE_NOCOMP, GetMessage("NonCompression"))
            dtCF.AdddtCompressFeatureRow(CODE_COMPTYPE_SPEED, GetMessage("PriorityGiving_Creation"))
            dtCF.AdddtCompressFeatureRow(CODE_COMPTYPE_COMPRESSION, GetMessage("PriorityGiving_Compression"))

            Dim dtSP As dtSupportPasswordDataTable = dataSet.dtSupportPassword
            ' The keys are CODE_SUPPORTED and CODE_NOTSUPPORTED, the codes used as the eighth
            ' argument of the compress group rows.
            dtSP.AdddtSupportPasswordRow(CODE_SUPPORTED, GetMessage("Support password"))
            ' With this row every table has been filled, and the next step publishes the set to
            ' GetDataSet. The method only adds rows and never clears a table, so a second call
            ' with the same set appends every row again. Whether that fails depends on the key
            ' constraints of the typed tables.
            dtSP.AdddtSupportPasswordRow(CODE_NOTSUPPORTED, GetMessage("Not support password"))

            '値キャッシュ
            masterDataSet = dataSet

        End Sub

        ''' <summary>マスターデータ取得</summary>
        Public Shared Function GetDataSet() As DataGridDataSet

            ' Returns Nothing until CreateMastaerData has run to its end once, because the shared
            ' field is assigned only as the last step there. If that call throws part way, the
            ' field keeps whatever it held before. Callers get the same DataGridDataSet instance
            ' that was filled, not a copy, so a change made through one caller is seen by all.
            Return masterDataSet

        End Function

        ''' <summary>
        ''' Every label, message id and plain text in this class goes through this single call.
        ''' </summary>
        Private Shared Function GetMessage(ByVal msgId As String) As String

            ' msgId is passed unchanged to XmlMessageUtil.GetMessageAsAid, and its result is
            ' returned as is. How an unknown id, an empty string or Nothing is handled is decided
            ' by that method.
            Return XmlMessageUtil.GetMessageAsAid(msgId)

        End Function

    End Class
End Namespace
