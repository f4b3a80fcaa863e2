Imports System.IO
Imports System.Runtime.InteropServices

Namespace Archiver.Util
    Partial Public Class CabCompressUtil

        ''' <summary>
        ''' FCIのファイルオープン時のフラグ(Cランタイムの_O_*)
        ''' </summary>
        <Flags>
        Private Enum OpenFlags As Integer
            ''' <summary>
            ''' These are bit flags combined with Or; for example write, create, truncate and binary
            ''' together give &amp;H8301.
            ''' </summary>
            _O_RDONLY = &H0
            _O_WRONLY = &H1
            _O_RDWR = &H2
            _O_APPEND = &H8
            _O_CREAT = &H100
            _O_TRUNC = &H200
            _O_EXCL = &H400
            _O_BINARY = &H8000
        End Enum

        ''' <summary>
        ''' FCIのシーク起点(Cランタイムの SEEK_*)
        ''' </summary>
        Private Enum SeekType As Integer
            ''' <summary>
            ''' The numbers must match the C runtime SEEK_* codes that FCI passes in.
            ''' </summary>
            SEEK_SET = 0
            SEEK_CUR = 1
            SEEK_END = 2
        End Enum

        ''' <summary>
        ''' 次のキャビネットの名前を決める。名前に通し番号(iCab)を付ける。
        ''' </summary>
        Private Function fciGetNextCab(pccab As IntPtr, cbPrevCab As ULong, pv As IntPtr) As Boolean
            ' The structure is copied out of unmanaged memory, changed, and then written back.
            Dim ctl = Marshal.PtrToStructure(Of CabinetControl)(pccab)
            ' The numbered name is built from the file name alone, so any folder part is dropped;
            ' "data.cab" with iCab 2 becomes "data2.cab".
            ctl.szCab = Path.GetFileNameWithoutExtension(ctl.szCab) & ctl.iCab.ToString() & Path.GetExtension(ctl.szCab)
            ' True frees the old unmanaged contents before writing the changed copy.
            Marshal.StructureToPtr(ctl, pccab, True)
            ' Returning True tells FCI to go on with the next cabinet.
            Return True
        End Function

    End Class
End Namespace
