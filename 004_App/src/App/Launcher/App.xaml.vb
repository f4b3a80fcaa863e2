' Entry point for the WPF launcher: Main constructs the app, whose constructor hands the launcher
' assembly name to ThreadUtil.EnableMulticoreJit, loads its XAML, then runs.
Imports System.Reflection
Imports System.Windows
Imports Microsoft.VisualBasic.ApplicationServices
Imports RalroRixUtil.Util

Namespace App.Launcher
Public NotInheritable Class LauncherApp
    Inherits Application

    Private _contentLoaded As Boolean

    Sub New()
        ThreadUtil.EnableMulticoreJit(AppInfo.GetLauncherApp().GetAssemblyInfo().AssemblyName)
    End Sub

    <DebuggerHidden>
    Friend Function GetAssemblyInfo() As AssemblyInfo
        Return New AssemblyInfo(Assembly.GetExecutingAssembly())
    End Function

    <DebuggerNonUserCode>
    Public Sub InitializeComponent()
        If Not _contentLoaded Then
            _contentLoaded = True
            StartupUri = New Uri(StringDecoder.bk(-1373892741), UriKind.Relative)
            Dim resourceLocator As New Uri(StringDecoder.bk(-1373892763), UriKind.Relative)
            Application.LoadComponent(Me, resourceLocator)
        End If
    End Sub

    <DebuggerNonUserCode>
    <STAThread>
    Public Shared Sub Main()
        Dim app As New LauncherApp()
        ' Must precede Run so StartupUri and the XAML resources are set; the _contentLoaded flag
        ' makes later calls do nothing.
        app.InitializeComponent()
        app.Run()
    End Sub

End Class
End Namespace
