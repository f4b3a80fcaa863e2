' Applies DWM blur-behind to a window by passing a DWM_BLURBEHIND, built in SetAeroGlass, to
' dwmapi's DwmEnableBlurBehindWindow. The returned HRESULT is not examined.
Imports System.Runtime.InteropServices

Namespace Util.AeroGlass
Public Class AeroGlass61
    Inherits AbstractAeroGlass

    <DllImport("dwmapi.dll", EntryPoint:="DwmEnableBlurBehindWindow")>
    Private Shared Function DwmEnableBlurBehindWindow(
                                hWnd As IntPtr,
                                ByRef pBlurBehind As DWM_BLURBEHIND
                             ) As Integer
    End Function

    Public Overrides Sub SetAeroGlass(hwnd As IntPtr)
        Dim bb = New DWM_BLURBEHIND()
        ' Only the Enable flag is set, so DWM reads fEnable and ignores hRgnBlur and
        ' fTransitionOnMaximized.
        bb.dwFlags = DWM_BB.Enable
        bb.fEnable = True
        bb.hRgnBlur = IntPtr.Zero
        DwmEnableBlurBehindWindow(hwnd, bb)
    End Sub

    Public Enum DWM_BB As Integer
        Enable = 1
        BlurRegion = 2
        TransitionMaximized = 4
    End Enum

    ''' <summary>
    ''' Boolean fields here marshal as 4-byte Win32 BOOL values, matching the native structure's
    ''' layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure DWM_BLURBEHIND
        Public dwFlags As DWM_BB
        Public fEnable As Boolean
        Public hRgnBlur As IntPtr
        Public fTransitionOnMaximized As Boolean
    End Structure
End Class
End Namespace
