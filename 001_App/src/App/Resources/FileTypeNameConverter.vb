' Turns a file name or path from a binding into the Windows shell's description of its file type.
' Convert allocates an unmanaged buffer the size of ShellFileInfo and has SHGetFileInfo fill it.
' It then copies TypeName out and frees the buffer. A Nothing or empty value yields Nothing.
Imports System.Runtime.InteropServices
Imports System.Windows.Data
Imports System.Globalization
Imports System.Windows
Namespace App.Resources
Partial Public NotInheritable Class FileTypeNameConverter
    Implements IValueConverter


    ''' <summary>
    ''' Sequential layout with the Auto charset lays this out like the Win32 SHFILEINFO structure.
    ''' The fixed 260 and 80 character buffers must match that structure for marshalling to read
    ''' TypeName correctly.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential,CharSet:= CharSet.Auto)>
    Public Structure ShellFileInfo
        Public IconHandle As IntPtr ' : icon
        Public IconIndex As Integer
        Public Attributes As UInteger ' : SFGAO_参照のこと
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public DisplayName As String ' : 表示名
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
        Public TypeName As String ' : 種類 
    End Structure


    Public Function Convert(
        ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo
    ) As Object Implements IValueConverter.Convert

        ' CStr(Nothing) gives Nothing, so a null binding value also takes the Nothing branch.
        If (Not String.IsNullOrEmpty(CStr(value))) Then
            Dim fileInfoPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(
                System.Runtime.InteropServices.Marshal.SizeOf(
                    GetType(ShellFileInfo)))
            Try
                ' SHGFI_USEFILEATTRIBUTES makes the shell go by the passed attribute and the
                ' name's extension instead of reading the file, so the path need not exist.
                SHGetFileInfo(CStr(value), FileAttributeFlags.FILE_ATTRIBUTE_NORMAL, fileInfoPtr, _
                System.Runtime.InteropServices.Marshal.SizeOf(
                    GetType(ShellFileInfo)), _
                (FileInfoFlags.SHGFI_TYPENAME Or FileInfoFlags.SHGFI_USEFILEATTRIBUTES))
                Dim fi As ShellFileInfo = System.Runtime.InteropServices.Marshal.PtrToStructure(Of ShellFileInfo)(
                    fileInfoPtr)
                ' Returning from inside Try still runs Finally, so the buffer is freed after
                ' TypeName has been copied into a managed string.
                Return fi.TypeName
            Finally
                System.Runtime.InteropServices.Marshal.FreeHGlobal(fileInfoPtr)
            End Try
        Else
            Return Nothing
        End If

    End Function

    Public Function ConvertBack(
        ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo
    ) As Object Implements IValueConverter.ConvertBack
        Throw New System.NotSupportedException()
    End Function


    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" _
    (ByVal pszPath As String, ByVal dwFileAttributes As FileAttributeFlags, ByRef psfi As ShellFileInfo, _
    ByVal cbFileInfo As Integer, ByVal uFlags As FileInfoFlags) As IntPtr


    ''' <summary>
    ''' Convert calls this IntPtr overload, passing its own HGlobal buffer.
    ''' </summary>
    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" _
 (ByVal pszPath As String, ByVal dwFileAttributes As FileAttributeFlags,
    ByVal psfi As IntPtr, ByVal cbFileInfo As Integer, ByVal uFlags As FileInfoFlags) _
 As IntPtr


End Class
End Namespace
