' Chooses a glass implementation from the OS major/minor version and applies it to a WPF window's
' native handle.
Imports System.Windows

Imports RalroRixUtil.Util.AeroGlass

Namespace Util.AeroGlass
Public Class AeroGlassManager
    ''' <summary>
    ''' Set AeroGlass
    ''' </summary>
    ''' <param name="window">Window</param>
    Public Shared Sub SetAeroGlass(ByVal window As Window)
        Dim aero As AbstractAeroGlass = Nothing
        Dim ver As Version = Environment.OSVersion.Version

        ' Only 6.1 and 10.0 match; any other version leaves aero as Nothing, and the method
        ' returns without effect.
        If ver.Major = 6 AndAlso ver.Minor = 1 Then
            ' Windows 7
            aero = New AeroGlass61()
        ElseIf ver.Major = 10 AndAlso ver.Minor = 0 Then
            ' Windows 10
            aero = New AeroGlass10()
        Else
            aero = Nothing
        End If

        If aero IsNot Nothing Then
            ' WindowInteropHelper.Handle is zero until the window's native handle exists, so the
            ' effect applies only after that point.
            aero.SetAeroGlass(New System.Windows.Interop.WindowInteropHelper(window).Handle)
        End If
    End Sub
End Class
End Namespace
