' Builds a cabinet file through the native FCI API, with the file and memory operations FCI needs
' supplied as managed callbacks. The constructor calls createFCI, which passes FCICreate the
' delegate fields and a control block naming the target cabinet. AddFiles passes each item to
' FCIAddFile, Flush writes the cabinet out, and Dispose tears the context down through destroyFCI.
' FCI refers to open files by handles from fciOpen and fciOnHTGetOpenInfo; each handle is a random
' number keyed into _streams, and fciRead, fciWrite, fciSeek and fciClose look the stream up by
' that key. The calls are meant to run in this order: construct, AddFiles, Flush, Dispose.
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Util
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices

Namespace Archiver.Util

    Partial Public Class CabCompressUtil
        Implements IDisposable

#Region "Win32API"

        ''' <summary>
        ''' FILETIME構造体
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Private Structure FILETIME

            ''' <summary>
            ''' 下位の値
            ''' </summary>
            Friend LowTime As UInteger

            ''' <summary>
            ''' 上位の値
            ''' </summary>
            Friend HighTime As UInteger

        End Structure

        ''' <summary>
        ''' ファイルの日時を取得する関数
        ''' </summary>
        ''' <param name="hFile">ファイルハンドル</param>
        ''' <param name="lpCreationTime">作成日のFileTime構造体</param>
        ''' <param name="lpLastAccessTime">最終アクセス日のFileTime構造体</param>
        ''' <param name="lpLastWriteTime">最終更新日のFileTime構造体</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
        Private Shared Function GetFileTime(hFile As Microsoft.Win32.SafeHandles.SafeFileHandle, <Out> ByRef lpCreationTime As FILETIME, <Out> ByRef lpLastAccessTime As FILETIME, <Out> ByRef lpLastWriteTime As FILETIME) As Boolean
        End Function

        ''' <summary>
        ''' FILETIME構造体の日時を現地日時に変換する関数
        ''' </summary>
        ''' <param name="lpFileTime">変換するFileTime構造体</param>
        ''' <param name="lpLocalFileTime">変換後のFileTime構造体</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("kernel32.dll", SetLastError:=True)>
        Private Shared Function FileTimeToLocalFileTime(ByRef lpFileTime As FILETIME,
                                                        ByRef lpLocalFileTime As FILETIME) As Boolean
        End Function

        ''' <summary>
        ''' FILETIME構造体の変換
        ''' </summary>
        ''' <param name="lpFileTime">変換するFileTime構造体</param>
        ''' <param name="lpFatDate">変換後のDos日付</param>
        ''' <param name="lpFatTime">変換後のDos時間</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("kernel32.dll", SetLastError:=True)>
        Private Shared Function FileTimeToDosDateTime(ByRef lpFileTime As FILETIME, ByRef lpFatDate As UShort,
                                                      ByRef lpFatTime As UShort) As Boolean
        End Function

        ''' <summary>
        ''' ファイル属性を取得する関数
        ''' </summary>
        ''' <param name="lpFileName">ファイルパス</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("kernel32.dll", SetLastError:=True)>
        Private Shared Function GetFileAttributes(lpFileName As String) As Integer
        End Function

        ''' <summary>
        ''' テンポラリファイル名を作成して取得する関数
        ''' </summary>
        ''' <param name="lpPathName">テンポラリファイル作成パス</param>
        ''' <param name="lpPrefixString">ファイル名に使用するプレフィックス</param>
        ''' <param name="uUnique">一意の数値を指定する場合0</param>
        ''' <param name="lpTempFileName">戻る文字列</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("kernel32.dll")>
        Private Shared Function GetTempFileName(lpPathName As String, lpPrefixString As String,
                                                uUnique As UInteger, lpTempFileName As IntPtr) As UInteger
        End Function

        ''' <summary>
        ''' FCIコンテキストを作成する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("Cabinet.dll", SetLastError:=True, CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function FCICreate(
                                        perf As IntPtr,
                                        pfnFilePlaced As FCIFilePlace,
                                        pfnMemAlloc As FCIMemAlloc,
                                        pfnMemFree As FCIMemFree,
                                        pfnFileOpen As FCIFileOpen,
                                        pfnFileRead As FCIFileRead,
                                        pfnFileWrite As FCIFileWrite,
                                        pfnFileClose As FCIFileClose,
                                        pfnFileSeek As FCIFileSeek,
                                        pfnFileDelete As FCIFileDelete,
                                        pfnGetTempFile As FCIGetTempFile,
                                        ByRef pccab As CabinetControl,
                                        pContext As IntPtr) As IntPtr
        End Function

        ''' <summary>
        ''' FCIコンテキストを破棄する
        ''' </summary>
        ''' <param name="hfci"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("Cabinet.dll", SetLastError:=True, CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function FCIDestroy(hfci As IntPtr) As Boolean
            '成功すれば TRUE、失敗した場合はFALSEを返す
        End Function

        ''' <summary>
        ''' ファイルを追加する
        ''' </summary>
        ''' <param name="hfci"></param>
        ''' <param name="pszSourceFile"></param>
        ''' <param name="pszFileName"></param>
        ''' <param name="fExecute"></param>
        ''' <param name="pfnGetNextCabinet"></param>
        ''' <param name="pfnStatus"></param>
        ''' <param name="pfnGetOpenInfo"></param>
        ''' <param name="typeCompress"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("Cabinet.dll", SetLastError:=True, CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function FCIAddFile(
                                        hfci As IntPtr,
                                        pszSourceFile As String,
                                        pszFileName As String,
                                        fExecute As Boolean,
                                        pfnGetNextCabinet As FCIGetNextCabinet,
                                        pfnStatus As FCIStatus,
                                        pfnGetOpenInfo As FCIGetOpenInfo,
                                        typeCompress As Integer) As Boolean
            '成功すれば TRUE、失敗した場合はFALSEを返す
        End Function

        ''' <summary>
        ''' キャビネットを書き出す
        ''' </summary>
        ''' <param name="hfci"></param>
        ''' <param name="fGetNextCab"></param>
        ''' <param name="pfnGetNextCabinet"></param>
        ''' <param name="pfnStatus"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("Cabinet.dll", SetLastError:=True, CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function FCIFlushCabinet(hfci As IntPtr,
                                                fGetNextCab As Boolean,
                                                pfnGetNextCabinet As FCIGetNextCabinet,
                                                pfnStatus As FCIStatus) As Boolean
            '成功すれば TRUE、失敗した場合はFALSEを返す
        End Function

#Region "FCI Structure"

        ''' <summary>
        ''' Receives FCI's error report. createFCI copies it into unmanaged memory before FCICreate
        ''' and reads it back afterwards, and only fError is checked.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Private Structure FCI_Constructor
            Friend cbStruct As Integer
            Friend erfOK As Integer
            Friend fError As Boolean
        End Structure

        ''' <summary>
        ''' Control block passed ByRef to FCICreate. Its sequential layout includes three fixed
        ''' 256-character string buffers, so field order and sizes must match what FCI reads.
        ''' createFCI fills szDisk, szCab and szCabPath and leaves every numeric field at zero.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Private Structure CabinetControl
            Friend cb As UInteger
            Friend cbFolderThresh As UInteger
            Friend cbReserveCFHeader As UInteger
            Friend cbReserveCFFolder As UInteger
            Friend cbReserveCFData As UInteger
            Friend iCab As Integer
            Friend iDisk As Integer
            Friend fFailOnIncompressible As Integer
            Friend setID As UInt16

            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
            Friend szDisk As String

            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
            Friend szCab As String

            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
            Friend szCabPath As String
        End Structure

        ''' <summary>
        ''' ファイル配置の通知
        ''' </summary>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIFilePlace(pccab As IntPtr,
                                               pszFile As String,
                                               cbFile As Integer,
                                               fContinuation As Boolean,
                                               pv As IntPtr) As Integer

        'メモリを確保する
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIMemAlloc(cb As UInteger) As IntPtr

        'メモリを解放する
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Sub FCIMemFree(memory As IntPtr)

        'テンポラリファイル名を取得する
        <UnmanagedFunctionPointer(CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Delegate Function FCIGetTempFile(pszTempName As IntPtr,
                                                 cbTempName As Int32,
                                                 pv As IntPtr) As Boolean

        ''' <summary>
        ''' FCI calls this through _onHTGetOpenCallbackMethod to open a source file. The returned
        ''' IntPtr is a key into _streams, and date, time and attribs are filled for the cabinet
        ''' entry.
        ''' </summary>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Delegate Function FCIGetOpenInfo(pszName As System.Text.StringBuilder,
                                                 ByRef [date] As UShort,
                                                 ByRef time As UShort,
                                                 ByRef attribs As UShort,
                                                 err As IntPtr,
                                                 pv As IntPtr) As IntPtr

        ''' <summary>
        ''' Progress callback; fciOnHTStatus answers every report with 0.
        ''' </summary>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIStatus(typeStatus As UInteger,
                                            cb1 As ULong,
                                            cb2 As ULong,
                                            pv As IntPtr) As Long

        ''' <summary>
        ''' Supplies the next cabinet when FCI asks for one; Flush passes _nxt, while AddFiles
        ''' passes Nothing.
        ''' </summary>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIGetNextCabinet(pccab As IntPtr,
                                                    cbPrevCab As ULong,
                                                    pv As IntPtr) As Boolean

        ''' <summary>
        ''' ターゲットのファイルを開く Open target file.
        ''' </summary>
        ''' <remarks></remarks>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Delegate Function FCIFileOpen(pszFile As StringBuilder,
                                              oflag As OpenFlags,
                                              pmode As Int32,
                                              err As IntPtr,
                                              pv As IntPtr) As IntPtr

        ''' <summary>
        ''' ターゲットのファイルから読み込む
        ''' </summary>
        ''' <remarks></remarks>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIFileRead(hf As IntPtr,
                                              memory As IntPtr,
                                              cb As UInteger,
                                              err As IntPtr,
                                              pv As IntPtr) As <MarshalAs(UnmanagedType.I4)> UInteger

        ''' <summary>
        ''' ターゲットのファイルに書き込む
        ''' </summary>
        ''' <remarks></remarks>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIFileWrite(hf As IntPtr,
                                               memory As IntPtr,
                                               cb As UInteger,
                                               err As IntPtr,
                                               pv As IntPtr) As <MarshalAs(UnmanagedType.I4)> UInteger

        ''' <summary>
        ''' ターゲットのファイルを閉じる
        ''' </summary>
        ''' <remarks></remarks>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIFileClose(hf As IntPtr,
                                               ByRef err As Int32,
                                               pv As IntPtr) As Int32

        ''' <summary>
        ''' ターゲットのファイルでシークする
        ''' </summary>
        ''' <remarks></remarks>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIFileSeek(hf As IntPtr,
                                              dist As Int32,
                                              origin As SeekType,
                                              ByRef err As Int32,
                                              pv As IntPtr) As Int32

        ''' <summary>
        ''' ターゲットのファイルを削除する
        ''' </summary>
        ''' <remarks></remarks>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Private Delegate Function FCIFileDelete(taskFileName As StringBuilder,
                                                ByRef err As Int32,
                                                pv As IntPtr) As Int32

#End Region

#End Region

#Region "Define Field/Property"

        ''' <summary>
        ''' Copy of the error state that FCICreate writes into _erfPtr.
        ''' </summary>
        Private _erf As New FCI_Constructor

        ' FCI keeps this error buffer until FCIDestroy, so it is freed there.
        Private _erfPtr As IntPtr

        'Define delegate instance
        Private _fp As New FCIFilePlace(Function(pccab As IntPtr, pszFile As String, cbFile As Integer, fContinuation As Boolean, pv As IntPtr) 0)
        ''' <summary>
        ''' These delegates are instance fields so they live as long as the object. FCICreate,
        ''' FCIAddFile and FCIFlushCabinet hand their function pointers to native code, which keeps
        ''' calling them, and a delegate held only in a local could be collected in the meantime.
        ''' </summary>
        Private _ap As New FCIMemAlloc(AddressOf allocateCB)
        Private _fp2 As New FCIMemFree(AddressOf freeCB)
        Private _op As New FCIFileOpen(AddressOf fciOpen)
        Private _gp As New FCIFileRead(AddressOf fciRead)
        Private _wp As New FCIFileWrite(AddressOf fciWrite)
        Private _cp As New FCIFileClose(AddressOf fciClose)
        Private _sp As New FCIFileSeek(AddressOf fciSeek)
        Private _dp As New FCIFileDelete(AddressOf fciDelete)
        Private _tfp As New FCIGetTempFile(AddressOf fciGetTempFileName)
        Private _nxt As New FCIGetNextCabinet(AddressOf fciGetNextCab)
        Private _onHTStatusCallbackMethod As New FCIStatus(AddressOf fciOnHTStatus)
        Private _onHTGetOpenCallbackMethod As New FCIGetOpenInfo(AddressOf fciOnHTGetOpenInfo)


        ''' <summary>
        ''' Shared by all instances and seeded with a constant, so each run draws the same sequence
        ''' of handle values. The SyncLock in fciOpen and fciOnHTGetOpenInfo serializes the draws
        ''' because Random is not thread-safe.
        ''' </summary>
        Private Shared _rnd As New Random(1000)
        ''' <summary>
        ''' Context handle from FCICreate; every FCI call passes it, and Dispose sets it back to
        ''' IntPtr.Zero.
        ''' </summary>
        Private _fciInstance As IntPtr
        ''' <summary>
        ''' Maps the handle values FCI holds to the streams they stand for. Entries are added on
        ''' open and looked up by each read, write, seek and close. Add throws if a newly drawn
        ''' value is already a key.
        ''' </summary>
        Private _streams As New Dictionary(Of IntPtr, Stream)
        ''' <summary>
        ''' Read only when building a CabCompressException.
        ''' </summary>
        Private _cabFullPath As String

#End Region


        ''' <summary>
        ''' The FCI context is created here, so a failure throws from the constructor and leaves no
        ''' object to dispose.
        ''' </summary>
        Public Sub New(cabFullPath As String)

            ' Must be set before createFCI runs, because createFCI reports its failure with
            ' _cabFullPath.
            _cabFullPath = cabFullPath

            _fciInstance = createFCI(cabFullPath)

        End Sub

#Region "FCI Callback"

        ''' <summary>
        ''' Builds the compression type word from a level: the level goes into bits 8 and above, and
        ''' the low bits are set to 3. Example: level 21 gives 21 &lt;&lt; 8 = &amp;H1500, then Or
        ''' &amp;H3 gives &amp;H1503. Because &lt;&lt; binds tighter than Or, no parentheses are
        ''' needed.
        ''' </summary>
        Private Shared Function createTypeValue(level As Integer) As Integer

            Dim freeSpaceValue As Integer = 0

            '圧縮形式の設定値を作成する
            freeSpaceValue = level << 8 Or &H3

            Return freeSpaceValue

        End Function

        ''' <summary>
        ''' Serves FCI's memory requests from the unmanaged heap, and freeCB releases them. The
        ''' conversion to Int32 throws OverflowException for a request above Integer.MaxValue.
        ''' </summary>
        Private Function allocateCB(c As UInteger) As IntPtr

            Return Marshal.AllocHGlobal(CType(c, Int32))

        End Function

        ''' <summary>
        ''' Only pointers obtained from allocateCB may arrive here.
        ''' </summary>
        Private Sub freeCB(memory As IntPtr)

            Marshal.FreeHGlobal(memory)

        End Sub

        ''' <summary>
        ''' pmode is ignored, and oflag is used only for truncation. Every file is opened read/write,
        ''' created when missing, truncated when _O_TRUNC is set, and not shared.
        ''' </summary>
        Private Function fciOpen(pszFile As StringBuilder, oflag As OpenFlags, pmode As Integer, lpErr As IntPtr, lpContext As IntPtr) As IntPtr

            ' The handle is just a random number, not an OS handle; it only identifies the
            ' FileStream in _streams.
            Dim ret = IntPtr.Zero

            SyncLock _rnd
                ret = New IntPtr(_rnd.Next(Integer.MinValue, Integer.MaxValue))
            End SyncLock

            Dim fs As New FileStream(pszFile.ToString, If((oflag And OpenFlags._O_TRUNC) <> 0, FileMode.Create, FileMode.OpenOrCreate), FileAccess.ReadWrite, FileShare.None)
            ' Registered before returning so that later callbacks with this handle find the
            ' stream, which stays open until fciClose.
            _streams.Add(ret, fs)

            Return ret
        End Function

        ''' <summary>
        ''' Reads at most cb bytes into a temporary array and copies that array into FCI's buffer.
        ''' The return value is the count Stream.Read actually delivered, which can be less than cb
        ''' and is 0 at end of file.
        ''' </summary>
        Private Function fciRead(fp As IntPtr, memory As IntPtr, cb As UInteger, lpErr As IntPtr, lpContext As IntPtr) As UInteger

            ' Indexing throws KeyNotFoundException for a handle not issued by fciOpen or
            ' fciOnHTGetOpenInfo.
            Dim targetStream As Stream = _streams(fp)
            ' For cb = 0 the upper bound is -1, which gives an empty array.
            Dim _byte(CInt(cb) - 1) As Byte
            Dim length As Integer = targetStream.Read(_byte, 0, _byte.Length)
            Marshal.Copy(_byte, 0, memory, _byte.Length)

            Return CType(length, UInteger)
        End Function

        ''' <summary>
        ''' Copies exactly cb bytes out of FCI's buffer and writes all of them, so the reported
        ''' count is always cb; a failing write raises an exception instead of returning a short
        ''' count.
        ''' </summary>
        Private Function fciWrite(fp As IntPtr, memory As IntPtr, cb As UInteger, lpErr As IntPtr, lpContext As IntPtr) As UInteger

            Dim targetStream As Stream = _streams(fp)
            Dim _byte(CInt(cb) - 1) As Byte

            Marshal.Copy(memory, _byte, 0, CType(cb, Int32))
            targetStream.Write(_byte, 0, CType(cb, Int32))

            Return cb
        End Function

        ''' <summary>
        ''' After this call the handle's stream is closed, so a later read, write or seek on the
        ''' same handle would fail. pResult is left as FCI passed it.
        ''' </summary>
        Private Function fciClose(fp As IntPtr, ByRef pResult As Int32, lpContext As IntPtr) As Int32

            _streams(fp).Close()

            Return 0 '成功時は0を返す
        End Function

        ''' <summary>
        ''' Maps C seek origins onto Position and returns the new position. Example: on a 100-byte
        ''' stream, distance -10 from the end gives 90; SEEK_CUR from 40 by 5 gives 45. Any origin
        ''' other than SEEK_SET and SEEK_CUR is measured from the end.
        ''' </summary>
        Private Function fciSeek(fp As IntPtr, distance As Int32, origin As SeekType, ByRef pResult As Int32, lpContext As IntPtr) As Int32

            Dim s = _streams(fp)

            Select Case origin
                Case SeekType.SEEK_SET
                    s.Position = distance
                Case SeekType.SEEK_CUR
                    s.Position += distance
                Case Else
                    s.Position = s.Length + distance
            End Select

            ' The Int32 return limits offsets to Integer.MaxValue, and CInt throws beyond that.
            Return CInt(s.Position)
        End Function

        ''' <summary>
        ''' File.Delete does nothing when the file does not exist, and cbName is never set.
        ''' </summary>
        Private Function fciDelete(taskFileName As StringBuilder, ByRef cbName As Integer, lpContext As IntPtr) As Integer

            System.IO.File.Delete(taskFileName.ToString)

            Return 0
        End Function

        ''' <summary>
        ''' GetTempFileName writes the name straight into FCI's buffer. With uUnique 0 the API also
        ''' creates the empty file. True is returned in every case, and size is not consulted.
        ''' </summary>
        Private Function fciGetTempFileName(buffer As IntPtr, size As Integer, context As IntPtr) As Boolean

            '一時ファイル取得( 戻り値が一時ファイル名)
            GetTempFileName(Path.GetTempPath, "shin", 0,
                            buffer)

            Return True

        End Function

        ''' <summary>
        ''' Returns 0 for every status report, so the reports are ignored.
        ''' </summary>
        Private Function fciOnHTStatus(typeStatus As UInteger, cb1 As ULong, cb2 As ULong, pv As IntPtr) As Long
            Return 0
        End Function

        ''' <summary>
        ''' FCI calls this for each file being added. It opens the source for reading, registers it
        ''' under a random handle the same way fciOpen does, and fills in the entry's DOS date, time
        ''' and attributes from that file.
        ''' </summary>
        Private Function fciOnHTGetOpenInfo(pszName As StringBuilder,
                                     ByRef [date] As UShort,
                                     ByRef time As UShort,
                                     ByRef attribs As UShort,
                                     err As IntPtr,
                                     pv As IntPtr) As IntPtr

            Dim hf = IntPtr.Zero

            SyncLock _rnd
                hf = New IntPtr(_rnd.Next(Integer.MinValue, Integer.MaxValue))
            End SyncLock

            ' FileMode.Open throws if the source is missing. FileShare.Read lets other readers
            ' open it but blocks writers while FCI holds it.
            Dim fs As New FileStream(pszName.ToString, FileMode.Open, FileAccess.Read, FileShare.Read)
            _streams.Add(hf, fs)

            Dim lastWriteTime As New FILETIME
            Dim fileHandle = fs.SafeFileHandle
            Dim localTime As New FILETIME
            Dim creationTime As New FILETIME
            Dim accessTime As New FILETIME

            '最終更新日時を現地日時のDos日付・時刻に変換する
            GetFileTime(fileHandle, creationTime, accessTime, lastWriteTime)
            ' The last-write time is moved to local time before the DOS conversion because DOS
            ' date/time fields carry no time zone. CabExtractUtil's listing reverses this with
            ' LocalFileTimeToFileTime.
            FileTimeToLocalFileTime(lastWriteTime, localTime)
            FileTimeToDosDateTime(localTime, [date], time)

            ' Keeps only the attribute bits that fall within &H27. A failing GetFileAttributes
            ' returns -1, and -1 And &H27 is &H27.
            attribs = CUShort(GetFileAttributes(pszName.ToString) And &H27)
            Return hf
        End Function

#End Region


        ''' <summary>
        ''' Fills a control block, allocates the error buffer and calls FCICreate with all the
        ''' delegate fields. The error struct is copied in before the call and read back after it,
        ''' so fError reflects what FCI reported.
        ''' </summary>
        Private Function createFCI(cabFile As String) As IntPtr

            Dim _cabCtl As New CabinetControl

            _cabCtl.iCab = 0
            _cabCtl.cbFolderThresh = 0
            _cabCtl.cbReserveCFHeader = 0
            _cabCtl.cbReserveCFFolder = 0
            _cabCtl.cbReserveCFData = 0
            _cabCtl.cb = 0
            _cabCtl.szDisk = String.Empty

            ' FCI joins szCabPath and szCab, so the path must end with a separator. Example:
            ' "C:\out\a.cab" gives "C:\out\" and "a.cab"; a bare "a.cab" gives an empty path.
            Dim cabDir = Path.GetDirectoryName(cabFile)
            _cabCtl.szCabPath = If(String.IsNullOrEmpty(cabDir), String.Empty, cabDir + CType(Path.DirectorySeparatorChar, String))

            _cabCtl.szCab = Path.GetFileName(cabFile)

            _erfPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(FCI_Constructor)))
            ' Copying _erf in starts FCI with a zeroed error record. fDeleteOld is False because
            ' the fresh buffer holds nothing to release.
            Marshal.StructureToPtr(_erf, _erfPtr, False)

            Dim ctxInstance = FCICreate(_erfPtr, _fp,
              _ap, _fp2, _op, _gp, _wp, _cp,
              _sp, _dp, _tfp, _cabCtl, IntPtr.Zero)
            _erf = CType(Marshal.PtrToStructure(_erfPtr, GetType(FCI_Constructor)), FCI_Constructor)

            ' On failure the buffer is freed here and the constructor throws, so destroyFCI never
            ' runs for this object and ctxInstance is discarded.
            If _erf.fError Then
                Marshal.FreeHGlobal(_erfPtr)
                _erfPtr = IntPtr.Zero
                Throw New CabCompressException(_cabFullPath, [CabCompressException].ProcessType.CREATE_HFCI)
            End If

            Return ctxInstance

        End Function

        ''' <summary>
        ''' When FCIDestroy fails this throws before clearing the handle or freeing the error
        ''' buffer, so both are released only after a successful destroy.
        ''' </summary>
        Private Sub destroyFCI()

            If Not FCIDestroy(_fciInstance) Then
                Throw New CabCompressException(_cabFullPath, [CabCompressException].ProcessType.Destroy)
            End If

            _fciInstance = IntPtr.Zero
            Marshal.FreeHGlobal(_erfPtr)
            _erfPtr = IntPtr.Zero

        End Sub

        ''' <summary>
        ''' For each item, picks the type word and calls FCIAddFile with AbstractPath as the source
        ''' and CabinetPath as the stored name. The first failure throws, and items added before it
        ''' stay in the context; an empty list adds nothing.
        ''' </summary>
        Public Sub AddFiles(filePaths As List(Of CabCompressItemInfo))

            For Each fpath In filePaths

                '圧縮タイプ毎のフラグ付与
                Dim flags As Integer = 0

                Select Case fpath.CompressionType

                    ' NoCompress and MsZip pass the enum value itself as the type. Any other value
                    ' is treated as a level and encoded by createTypeValue, so that enum's numeric
                    ' value must be the wanted level.
                    Case CabCompressItemInfo.CompType.NoCompress, CabCompressItemInfo.CompType.MsZip
                        flags = fpath.CompressionType

                    Case Else

                        flags = createTypeValue(CType(fpath.CompressionType, Integer))

                End Select

                'ファイルの追加
                If Not FCIAddFile(_fciInstance, fpath.AbstractPath, fpath.CabinetPath, False, Nothing, _onHTStatusCallbackMethod, _onHTGetOpenCallbackMethod, flags) Then
                    Throw New CabCompressException(_cabFullPath, [CabCompressException].ProcessType.ADD_FILE)
                End If

            Next

        End Sub

        ''' <summary>
        ''' Writes the pending cabinet with fGetNextCab False, so no further cabinet is started.
        ''' Call it after AddFiles and before Dispose.
        ''' </summary>
        Public Sub Flush()

            If Not FCIFlushCabinet(_fciInstance, False, _nxt, _onHTStatusCallbackMethod) Then
                Throw New CabCompressException(_cabFullPath, [CabCompressException].ProcessType.FLUSH)
            End If

        End Sub


#Region "IDisposable Support"

        ''' <summary>
        ''' Set after a completed Dispose so that later calls do nothing.
        ''' </summary>
        Private _disposedValue As Boolean ' 重複する呼び出しを検出するには

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' Only the disposing path destroys the FCI context; with disposing False the handle is
            ' merely zeroed. If destroyFCI throws, the flag below is never set, so a second
            ' Dispose tries again.
            If Not _disposedValue Then
                If disposing Then
                    destroyFCI()
                End If

                _fciInstance = IntPtr.Zero
            End If
            _disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
            Dispose(True)
        End Sub

#End Region

    End Class

End Namespace
