' Lists and extracts entries of a cabinet through SetupIterateCabinet, which reports each entry to
' a callback. GetFileList builds a GetCabListHelper, whose constructor iterates the cabinet and
' turns each entry report into a CabExtractItemInfo keyed by name, skipping every file so nothing
' is written. Extract runs a second iteration with ExtractUtilHelper, which points the entry whose
' name matches target.NameInCabinet at target.ExtractPath and skips the rest. A caller takes an
' item from the list, sets its ExtractPath, then passes the item to Extract.
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Util
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Archiver.Util


    'CAB展開情報格納用クラス
    Public Class CabExtractItemInfo

        'Cab内ネームファイル
        Public Property NameInCabinet As String
        'Cab内ファイル名(バイト列)
        Public Property NameInCabinetBytes As Byte()
        'ファイルサイズ
        Public Property FileSize As Long
        'Win32Error
        Public Property Win32ErrorInfo As UInteger?
        ''' <summary>
        ''' Set during Extract from the extraction report whose target path equals ExtractPath;
        ''' stays Nothing when no such report arrives.
        ''' </summary>
        Public Property Win32ErrorData As UInteger?
        'ファイル更新日時
        Public Property Modified As DateTime
        'ファイル属性
        Public Property Attribute As FileAttribute


        ''' <summary>
        ''' Empty in items from GetFileList; Extract throws unless it has been set to the
        ''' destination path.
        ''' </summary>
        Public Property ExtractPath As String
    End Class

    Partial Public Class CabExtractUtil

        ''' <summary>
        ''' The whole cabinet is read while the helper is constructed, so failures surface here as
        ''' CabExtractException.
        ''' </summary>
        Public Shared Function GetFileList(cabFile As String) As Dictionary(Of String, CabExtractItemInfo)

            Return (New GetCabListHelper(cabFile)).getList

        End Function

        ''' <summary>
        ''' cabファイル内のファイル1つを展開する（現状ファイル）
        ''' </summary>
        ''' <param name="cabFile">Cabファイルパス</param>
        ''' <param name="target">展開情報</param>
        ''' <remarks></remarks>
        Public Shared Sub Extract(cabFile As String, target As CabExtractItemInfo)

            With New ExtractUtilHelper(cabFile)
                .extract(target)
            End With

        End Sub

#Region "Win32API"

        ''' <summary>
        ''' コールバック関数
        ''' </summary>
        ''' <param name="Context"></param>
        ''' <param name="Notification"></param>
        ''' <param name="Param1"></param>
        ''' <param name="Param2"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Delegate Function SetupIterateCabinet_Notification(Context As IntPtr, Notification As UInteger, Param1 As IntPtr, Param2 As IntPtr) As UInteger

        ''' <summary>
        ''' セットアップAPI
        ''' </summary>
        ''' <param name="CabinetFile"></param>
        ''' <param name="Flags"></param>
        ''' <param name="Callback"></param>
        ''' <param name="Context"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DllImport("SetupApi.dll", CharSet:=CharSet.Ansi, SetLastError:=True)> _
        Private Shared Function SetupIterateCabinet(CabinetFile As String, Flags As UInteger, Callback As SetupIterateCabinet_Notification, Context As IntPtr) As Boolean

        End Function

        ''' <summary>
        ''' Used by the listing to turn an entry's DOS date and time into a FILETIME that is still
        ''' local time.
        ''' </summary>
        <DllImport("kernel32.dll", SetLastError:=True)>
        Private Shared Function DosDateTimeToFileTime(DosDate As UInt16, DosTime As UInt16, ByRef FileTime As FILETIME) As Boolean
        End Function

        <DllImport("kernel32.dll", SetLastError:=True)>
        Private Shared Function LocalFileTimeToFileTime(<[In]> ByRef LocalFileTime As FILETIME, ByRef FileTime As FILETIME) As Boolean
        End Function

        ''' <summary>
        ''' 格納されているファイル情報
        ''' </summary>
        ''' <remarks></remarks>
        <StructLayout(LayoutKind.Sequential)>
        Private NotInheritable Class FILE_IN_CABINET_INFO_A

            'Cab内ネームファイル
            Public NameInCabinet As IntPtr
            'ファイルサイズ
            Public FileSize As UInteger
            'Win32Error
            Public Win32Error As UInteger
            '    WORD DosDate;
            Public DosDate As UInt16
            '    WORD DosTime;
            Public DosTime As UInt16
            '    WORD DosAttribs;
            Public DosAttribs As CabFileAttributes
            '    LPSTR FullTargetName;
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
            Public FullTargetName As String
        End Class

        ''' <summary>
        ''' Read from param1 of the notification handled as &amp;H13; the String fields are
        ''' marshalled from native string pointers.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Private NotInheritable Class FILEPATHS_A

            Public Target As String
            Public Source As String

            Public Win32Error As UInteger
            Public Flags As UInteger
        End Class

        ''' <summary>
        ''' Managed copy of the Win32 FILETIME; the listing joins HighTime and LowTime into one
        ''' 64-bit count.
        ''' </summary>
        Private Structure FILETIME
            Public LowTime As UInteger
            Public HighTime As UInteger
        End Structure

#End Region


#Region "Extract"

        ''' <summary>
        ''' Extract実行クラス
        ''' </summary>
        Private NotInheritable Class ExtractUtilHelper

            Private _cabFile As String


            Public Sub New(cabFile As String)

                _cabFile = cabFile

            End Sub


            ''' <summary>
            ''' Rejects an item with no ExtractPath before touching the cabinet, using a fixed error
            ''' code instead of a Win32 error.
            ''' </summary>
            Public Sub extract(target As CabExtractItemInfo)

                If String.IsNullOrEmpty(target.ExtractPath) Then

                    Throw New CabExtractException(target.NameInCabinet, CabExtractException.ProcessType.EXTRACT, &H10000000L)

                End If

                extractImpl(target)

            End Sub

            Private Sub extractImpl(target As CabExtractItemInfo)

                ' The lambda captures target, so the renaming callback and the error capture both
                ' see the same item. Every entry in the cabinet passes through this callback.
                Dim notify As New SetupIterateCabinet_Notification(
                    Function(context As IntPtr, notification As UInteger, param1 As IntPtr, param2 As IntPtr) As UInteger

                        Select Case notification

                            Case &H11
                                Return CUInt(ExtractCallbackImpl(context, notification, param1, param2, target))

                            Case &H13

                                Dim lParam = Marshal.PtrToStructure(Of FILEPATHS_A)(param1)

                                ' String.Equals is ordinal and case-sensitive, so Win32ErrorData
                                ' is set only when the reported target is exactly the string given
                                ' in ExtractPath.
                                If lParam.Target.Equals(target.ExtractPath) Then
                                    target.Win32ErrorData = lParam.Win32Error
                                End If

                                ' The reported Win32Error is handed back to SetupIterateCabinet as
                                ' the callback result.
                                Return lParam.Win32Error

                            Case Else

                                Return 0

                        End Select

                    End Function
                    )

                ' Called with flags 0 and a zero context; a False result throws with the thread's
                ' last Win32 error.
                If Not SetupIterateCabinet(_cabFile, 0, notify, IntPtr.Zero) Then

                    Throw New CabExtractException(target.NameInCabinet, CabExtractException.ProcessType.EXTRACT, Marshal.GetLastWin32Error)

                End If

            End Sub

            ''' <summary>
            ''' Decides for each entry. For the match it writes ExtractPath into FullTargetName and
            ''' returns KEEP; for all others it returns SKIP_FILE. Names are compared as the ANSI
            ''' string read from NameInCabinet, ordinal and case-sensitive, so several entries
            ''' sharing a name would all be written to the same path.
            ''' </summary>
            Private Function ExtractCallbackImpl(context As IntPtr, notification As UInteger, _
                                                 param1 As IntPtr, param2 As IntPtr,
                                                 target As CabExtractItemInfo) As CabPhase

                Dim targetFile = Marshal.PtrToStructure(Of FILE_IN_CABINET_INFO_A)(param1)

                If Marshal.PtrToStringAnsi(targetFile.NameInCabinet).Equals(target.NameInCabinet) Then

                    '展開パス挿入
                    targetFile.FullTargetName = target.ExtractPath.Clone

                    'Cab展開先書き換え
                    Marshal.StructureToPtr(targetFile, param1, True)

                    Return CabPhase.KEEP

                End If

                Return CabPhase.SKIP_FILE


            End Function

        End Class

        ''' <summary>
        ''' CabFileから展開可能ファイルリストを取得するクラス
        ''' </summary>
        Private NotInheritable Class GetCabListHelper

            Private _list As New Dictionary(Of String, CabExtractItemInfo)

            Private _cabfile As String


            ''' <summary>
            ''' Runs the iteration at once; getList only returns what was gathered here.
            ''' </summary>
            Public Sub New(cabFile As String)

                _cabfile = cabFile

                getImpl()

            End Sub



            Public Function getList() As Dictionary(Of String, CabExtractItemInfo)

                Return _list

            End Function


            Public Function getCabfile() As String

                Return _cabfile

            End Function


            Private Sub getImpl()


                Dim notify As New SetupIterateCabinet_Notification(
                    Function(context As IntPtr, notification As UInteger, param1 As IntPtr, param2 As IntPtr) As UInteger


                        Select Case notification

                            Case &H11
                                ' Each entry report is recorded by getCabListImpl and then
                                ' skipped.
                                Return getCabListImpl(context, notification, param1, param2)
                            Case &H13

                                Dim lParam = Marshal.PtrToStructure(Of FILEPATHS_A)(param1)
                                Return lParam.Win32Error

                            Case Else

                                Return 0

                        End Select

                    End Function
                    )

                If Not SetupIterateCabinet(_cabfile, 0, notify, IntPtr.Zero) Then

                    Throw New CabExtractException(_cabfile, CabExtractException.ProcessType.GET_LIST, Marshal.GetLastWin32Error)

                End If


            End Sub

            ''' <summary>
            ''' Builds one item per entry. Every entry is answered SKIP_FILE, so listing never
            ''' writes files.
            ''' </summary>
            Private Function getCabListImpl(context As IntPtr, notification As UInteger, param1 As IntPtr, param2 As IntPtr) As CabPhase

                Dim targetMessage = Marshal.PtrToStructure(Of FILE_IN_CABINET_INFO_A)(param1)

                Dim target As New CabExtractItemInfo
                target.NameInCabinetBytes = copyByteArray(targetMessage.NameInCabinet)
                target.NameInCabinet = Marshal.PtrToStringAnsi(targetMessage.NameInCabinet)
                target.FileSize = targetMessage.FileSize
                target.Win32ErrorInfo = targetMessage.Win32Error
                target.ExtractPath = String.Empty

                Dim localDateTime As New FILETIME
                Dim utcDateTime As New FILETIME

                ' The DOS date/time is taken as local time, converted to a UTC FILETIME, then to a
                ' DateTime; if either conversion fails, Modified falls back to DateTime.Now.
                If DosDateTimeToFileTime(targetMessage.DosDate, targetMessage.DosTime, localDateTime) Then

                    If LocalFileTimeToFileTime(localDateTime, utcDateTime) Then

                        ' Example: HighTime 1 and LowTime 5 give 4294967296 + 5 = 4294967301
                        ' intervals of 100 ns.
                        Dim localUtc As Long = CLng((CULng(utcDateTime.HighTime) << 32) + utcDateTime.LowTime)

                        target.Modified = DateTime.FromFileTimeUtc(localUtc)

                    Else
                        target.Modified = DateTime.Now

                    End If

                Else
                    target.Modified = DateTime.Now

                End If


                ' Starts from Normal and ORs in one flag for each of the five DOS attribute bits
                ' tested below; other bits in DosAttribs are dropped.
                target.Attribute = FileAttribute.Normal

                If (targetMessage.DosAttribs And CabFileAttributes.FILE_ATTRIBUTE_ARCHIVE) = CabFileAttributes.FILE_ATTRIBUTE_ARCHIVE Then
                    target.Attribute = target.Attribute Or FileAttribute.Archive
                End If

                If (targetMessage.DosAttribs And CabFileAttributes.FILE_ATTRIBUTE_DIRECTORY) = CabFileAttributes.FILE_ATTRIBUTE_DIRECTORY Then
                    target.Attribute = target.Attribute Or FileAttribute.Directory
                End If

                If (targetMessage.DosAttribs And CabFileAttributes.FILE_ATTRIBUTE_HIDDEN) = CabFileAttributes.FILE_ATTRIBUTE_HIDDEN Then
                    target.Attribute = target.Attribute Or FileAttribute.Hidden
                End If

                If (targetMessage.DosAttribs And CabFileAttributes.FILE_ATTRIBUTE_READONLY) = CabFileAttributes.FILE_ATTRIBUTE_READONLY Then
                    target.Attribute = target.Attribute Or FileAttribute.ReadOnly
                End If

                If (targetMessage.DosAttribs And CabFileAttributes.FILE_ATTRIBUTE_SYSTEM) = CabFileAttributes.FILE_ATTRIBUTE_SYSTEM Then
                    target.Attribute = target.Attribute Or FileAttribute.System
                End If


                ' Throws ArgumentException if an earlier entry had the same name.
                _list.Add(target.NameInCabinet, target)

                Return CabPhase.SKIP_FILE

            End Function


            ''' <summary>
            ''' Reads a NUL-terminated name byte by byte. The (i + 1) &lt; MAX_PATH test stops after
            ''' index 258, so at most 259 bytes are kept. Example: bytes 65, 66, 0 give {65, 66},
            ''' and the terminator is never included.
            ''' </summary>
            Private Shared Function copyByteArray(ptr As IntPtr) As Byte()

                Const MAX_PATH As Integer = 260

                Dim byteList As New List(Of Byte)

                For i = 0 To MAX_PATH - 1

                    If (i + 1) < MAX_PATH Then

                        Dim targetByte = Marshal.ReadByte(IntPtr.Add(ptr, i))

                        If targetByte = CType(0, Byte) Then
                            Exit For
                        End If

                        byteList.Add(targetByte)

                    End If


                Next

                Return byteList.ToArray

            End Function

            ''' <summary>
            ''' Copies exactly len bytes with no terminator check; len 0 gives an empty array.
            ''' </summary>
            Private Shared Function copyByteArray(ptr As IntPtr, len As Int32) As Byte()

                Dim byteArray(len - 1) As Byte

                Marshal.Copy(ptr, byteArray, 0, byteArray.Length)

                Return byteArray


            End Function


        End Class

#End Region

    End Class


End Namespace
