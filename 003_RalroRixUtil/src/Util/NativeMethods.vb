Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Media
Imports System.Windows.Media.Imaging

Namespace Util
    ''' <summary>
    ''' Shell and GDI calls for icons and images (Windows).
    ''' </summary>
    Public Class NativeMethods

        ''' <summary>Shell stock icons (SHGetStockIconInfo); member names are matched by name.</summary>
        Public Enum SHSTOCKICONID As UInteger
            SIID_HELP = 23
            SIID_WARNING = 78
            SIID_INFO = 79
            SIID_ERROR = 80
        End Enum

        ''' <summary>SHGetStockIconInfo flags; GetSystemIcon always adds SHGSI_ICON.</summary>
        <Flags>
        Public Enum SHGSI As UInteger
            SHGSI_ICONLOCATION = 0
            SHGSI_LARGEICON = 0
            SHGSI_SMALLICON = &H1
            SHGSI_ICON = &H100
        End Enum

        ''' <summary>System image lists (SHGetImageList): 48 and 256 pixel icons.</summary>
        Public Enum SHIL_ICONSIZE
            SHIL_EXTRALARGE = 2
            SHIL_JUMBO = 4
        End Enum

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Private Structure SHSTOCKICONINFO
            Public cbSize As UInteger
            Public hIcon As IntPtr
            Public iSysIconIndex As Integer
            Public iIcon As Integer
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
            Public szPath As String
        End Structure

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Private Structure SHFILEINFO
            Public hIcon As IntPtr
            Public iIcon As Integer
            Public dwAttributes As UInteger
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
            Public szDisplayName As String
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
            Public szTypeName As String
        End Structure

        Private Const SHGFI_SYSICONINDEX As UInteger = &H4000
        Private Const SHGFI_USEFILEATTRIBUTES As UInteger = &H10
        Private Const FILE_ATTRIBUTE_NORMAL As UInteger = &H80
        Private Const ILD_TRANSPARENT As Integer = &H1
        Private Const LOGPIXELSY As Integer = 90
        ''' <summary>IID_IImageList</summary>
        Private Shared IID_IImageList As New Guid("46EB5926-582E-4017-9FDF-E8998DAA0950")

        <DllImport("shell32.dll")>
        Private Shared Function SHGetStockIconInfo(siid As SHSTOCKICONID, uFlags As SHGSI, ByRef psii As SHSTOCKICONINFO) As Integer
        End Function

        <DllImport("shell32.dll", CharSet:=CharSet.Unicode)>
        Private Shared Function SHGetFileInfo(pszPath As String, dwFileAttributes As UInteger, ByRef psfi As SHFILEINFO, cbFileInfo As UInteger, uFlags As UInteger) As IntPtr
        End Function

        <DllImport("shell32.dll")>
        Private Shared Function SHGetImageList(iImageList As Integer, ByRef riid As Guid, ByRef ppv As IntPtr) As Integer
        End Function

        <DllImport("comctl32.dll")>
        Private Shared Function ImageList_GetIcon(himl As IntPtr, i As Integer, flags As Integer) As IntPtr
        End Function

        <DllImport("user32.dll")>
        Private Shared Function DestroyIcon(hIcon As IntPtr) As Boolean
        End Function

        <DllImport("user32.dll")>
        Private Shared Function GetDC(hWnd As IntPtr) As IntPtr
        End Function

        <DllImport("user32.dll")>
        Private Shared Function ReleaseDC(hWnd As IntPtr, hDC As IntPtr) As Integer
        End Function

        <DllImport("gdi32.dll")>
        Private Shared Function GetDeviceCaps(hdc As IntPtr, nIndex As Integer) As Integer
        End Function

        <DllImport("gdi32.dll")>
        Private Shared Function DeleteObject(hObject As IntPtr) As Boolean
        End Function

        ''' <summary>
        ''' A shell stock icon (e.g. SIID_HELP). Throws ApplicationException when the shell has none.
        ''' </summary>
        Public Shared Function GetSystemIcon(id As SHSTOCKICONID, flags As SHGSI) As Icon
            Dim info As New SHSTOCKICONINFO()
            info.cbSize = CUInt(Marshal.SizeOf(GetType(SHSTOCKICONINFO)))
            Dim hr As Integer = SHGetStockIconInfo(id, flags Or SHGSI.SHGSI_ICON, info)
            If hr <> 0 OrElse info.hIcon = IntPtr.Zero Then
                Throw New ApplicationException("SHGetStockIconInfo 0x" & hr.ToString("X8"))
            End If
            Return TakeIcon(info.hIcon)
        End Function

        ''' <summary>
        ''' The shell's icon for the file name's type, from the 48 or 256 pixel system image list.
        ''' The file need not exist. Nothing when the shell gives none.
        ''' </summary>
        Public Shared Function GetIcon2(fileName As String, size As SHIL_ICONSIZE) As Icon
            Dim info As New SHFILEINFO()
            If SHGetFileInfo(fileName, FILE_ATTRIBUTE_NORMAL, info, CUInt(Marshal.SizeOf(GetType(SHFILEINFO))), SHGFI_SYSICONINDEX Or SHGFI_USEFILEATTRIBUTES) = IntPtr.Zero Then
                Return Nothing
            End If
            Dim imageList As IntPtr = IntPtr.Zero
            If SHGetImageList(size, IID_IImageList, imageList) <> 0 OrElse imageList = IntPtr.Zero Then
                Return Nothing
            End If
            ' The IImageList of the system image list also serves as its HIMAGELIST.
            Dim hIcon As IntPtr = ImageList_GetIcon(imageList, info.iIcon, ILD_TRANSPARENT)
            If hIcon = IntPtr.Zero Then
                Return Nothing
            End If
            Return TakeIcon(hIcon)
        End Function

        ''' <summary>
        ''' A frozen WPF image of the bitmap, usable from any thread.
        ''' </summary>
        Public Shared Function GetImageSource(bitmap As Bitmap) As ImageSource
            Dim hBitmap As IntPtr = bitmap.GetHbitmap()
            Try
                Dim source As BitmapSource = System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(hBitmap, IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())
                source.Freeze()
                Return source
            Finally
                DeleteObject(hBitmap)
            End Try
        End Function

        ''' <summary>
        ''' The display scaling of the screen (1 at 96 dpi, 1.5 at 144 dpi).
        ''' </summary>
        Public Shared Function GetScalingFactor() As Single
            Dim hdc As IntPtr = GetDC(IntPtr.Zero)
            Try
                Return CSng(GetDeviceCaps(hdc, LOGPIXELSY) / 96)
            Finally
                ReleaseDC(IntPtr.Zero, hdc)
            End Try
        End Function

        ''' <summary>A managed copy of the icon handle; the handle is destroyed.</summary>
        Private Shared Function TakeIcon(hIcon As IntPtr) As Icon
            Try
                Return DirectCast(Icon.FromHandle(hIcon).Clone(), Icon)
            Finally
                DestroyIcon(hIcon)
            End Try
        End Function
    End Class
End Namespace
