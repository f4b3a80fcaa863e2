Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Interop

Namespace Util
    Public Class FormUtil
        Private Const SC_CLOSE As UInteger = &HF060
        Private Const MF_BYCOMMAND As UInteger = &H0
        Private Const MF_ENABLED As UInteger = &H0
        Private Const MF_GRAYED As UInteger = &H1

        <DllImport("user32.dll")>
        Private Shared Function GetSystemMenu(hWnd As IntPtr, bRevert As Boolean) As IntPtr
        End Function

        <DllImport("user32.dll")>
        Private Shared Function EnableMenuItem(hMenu As IntPtr, uIDEnableItem As UInteger, uEnable As UInteger) As Integer
        End Function

        ''' <summary>
        ''' Enables or greys out the close button (system menu Close) of a shown window.
        ''' </summary>
        Public Shared Sub EnableCloseButton(window As Window, enable As Boolean)
            ' With bRevert False this returns the window's own system menu; the handle is zero
            ' until the window has been shown.
            Dim hMenu As IntPtr = GetSystemMenu(New WindowInteropHelper(window).Handle, False)
            ' MF_BYCOMMAND makes SC_CLOSE a command ID, not a menu position; MF_ENABLED is 0, so
            ' the flag word is 0 or 1. Greying the menu's Close item also greys the title bar
            ' close button, and the return value is ignored.
            EnableMenuItem(hMenu, SC_CLOSE, MF_BYCOMMAND Or If(enable, MF_ENABLED, MF_GRAYED))
        End Sub
    End Class
End Namespace
