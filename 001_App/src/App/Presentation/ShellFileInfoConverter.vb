' Turns a file name or path into the shell's description of its file type by calling
' SHGetFileInfo. Because UseFileAttributes is passed, the file need not exist, and the shell
' decides from the name and the Normal attribute alone. The answer is copied out of an unmanaged
' buffer shaped like ShFileInfo, and the buffer is freed after each conversion.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Windows.Data

Namespace App.Presentation
Partial Public NotInheritable Class ShellFileInfoConverter
    Implements System.Windows.Data.IValueConverter

    <DllImport("shell32.dll", EntryPoint:="SHGetFileInfo", CharSet:=CharSet.Auto)>
    Private Shared Function SHGetFileInfo(pszPath As String, dwFileAttributes As FileAttributeFlags, ByRef psfi As ShFileInfo, cbFileInfo As Integer, uFlags As FileInfoFlags) As IntPtr
    End Function

    ''' <summary>
    ''' This overload takes a raw buffer pointer instead of a ByRef structure, which is the form
    ''' Convert uses.
    ''' </summary>
    <DllImport("shell32.dll", EntryPoint:="SHGetFileInfo", CharSet:=CharSet.Auto)>
    Private Shared Function SHGetFileInfo(pszPath As String, dwFileAttributes As FileAttributeFlags, psfi As IntPtr, cbFileInfo As Integer, uFlags As FileInfoFlags) As IntPtr
    End Function

    Public Function Convert(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        If Not String.IsNullOrEmpty(CStr(value)) Then
            ' The buffer size and cbFileInfo both come from ShFileInfo so they agree. Finally
            ' frees the buffer even if marshalling throws.
            Dim infoBuffer As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(Of ShFileInfo)())
            Try
                SHGetFileInfo(CStr(value), FileAttributeFlags.Normal, infoBuffer, Marshal.SizeOf(Of ShFileInfo)(), FileInfoFlags.TypeName Or FileInfoFlags.UseFileAttributes)
                Return Marshal.PtrToStructure(Of ShFileInfo)(infoBuffer).TypeName
            Finally
                Marshal.FreeHGlobal(infoBuffer)
            End Try
        Else
            Return Nothing
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function

    ''' <summary>
    ''' The layout must match the native structure. Field order and the fixed 260- and 80-character
    ''' string lengths decide its size and where TypeName is read from.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Public Structure ShFileInfo
        Public IconHandle As IntPtr
        Public IconIndex As Integer
        Public Attributes As UInteger
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public DisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
        Public TypeName As String
    End Structure

End Class
End Namespace
