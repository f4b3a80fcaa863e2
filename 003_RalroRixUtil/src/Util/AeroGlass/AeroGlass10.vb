' Turns on blur-behind for a window through user32's SetWindowCompositionAttribute. SetAeroGlass
' fills an AccentPolicy and copies it into an unmanaged buffer. It then points a
' WindowCompositionAttributeData at that buffer under the accent-policy attribute, and frees the
' buffer after the call. The nested structures mirror native layouts, so their field order
' matters.
Imports System.Runtime.InteropServices

Namespace Util.AeroGlass
Public Class AeroGlass10
    Inherits AbstractAeroGlass

    Public Overrides Sub SetAeroGlass(hwnd As IntPtr)
        Dim accentStructSize As Integer
        Dim accent As AccentPolicy

        accent = New AccentPolicy
        ' The size comes from the type layout, so measuring before the fields are set gives the
        ' same 16 bytes (four 32-bit fields) used for both the allocation and SizeOfData.
        accentStructSize = Marshal.SizeOf(accent)
        accent.AccentState = AccentPolcyType.ACCENT_ENABLE_BLURBEHIND
        accent.GradientColor = 0

        Dim pAccent As IntPtr = Marshal.AllocHGlobal(accentStructSize)
        Try
            ' False because the freshly allocated buffer holds no earlier structure whose contents
            ' would need releasing.
            Marshal.StructureToPtr(accent, pAccent, False)

            Dim data As WindowCompositionAttributeData = New WindowCompositionAttributeData()
            data.Attribute = WindowCompositionAttribute.WCA_ACCENT_POLICY
            data.SizeOfData = accentStructSize
            data.Data = pAccent
            SetWindowCompositionAttribute(hwnd, data)
        Finally
            ' Runs even if the native call throws, so the unmanaged buffer is released on every
            ' path.
            Marshal.FreeHGlobal(pAccent)
        End Try
    End Sub

    ''' <summary>
    ''' Sequential layout keeps the fields in declared order; reordering or resizing them changes
    ''' what the native side reads.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Friend Structure AccentPolicy
        Public AccentState As AccentPolcyType
        Public AccentFlag As Integer
        Public GradientColor As Integer
        Public AnimationId As Integer
    End Structure

    Friend Enum AccentPolcyType As Integer
        ACCENT_ENABLE_BLURBEHIND = 3
    End Enum

    <StructLayout(LayoutKind.Sequential)>
    Friend Structure WindowCompositionAttributeData
        Public Attribute As WindowCompositionAttribute
        Public Data As IntPtr
        Public SizeOfData As Integer
    End Structure

    Friend Enum WindowCompositionAttribute As Integer
        WCA_ACCENT_POLICY = 19
    End Enum

    <DllImport("user32.dll", EntryPoint:="SetWindowCompositionAttribute", SetLastError:=True)>
    Friend Shared Function SetWindowCompositionAttribute(hWnd As IntPtr, ByRef data As WindowCompositionAttributeData) As Integer
    End Function
End Class
End Namespace
