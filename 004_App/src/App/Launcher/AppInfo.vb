Imports System.Windows

''' <summary>
''' The running LauncherApp, as MyAccessors.GetApplication gives the running StartupApplication.
''' </summary>
Friend Module AppInfo
    Friend Function GetLauncherApp() As App.Launcher.LauncherApp
        Return CType(Application.Current, App.Launcher.LauncherApp)
    End Function
End Module

''' <summary>
''' The taskbar application id of the worker window: the same resource text that the other version
''' (MainBusinessLogic.LoadedCommand) gives the taskbar.
''' </summary>
Friend Module AppId
    Friend Function GetAppId() As String
        Return AppResources.GetResourceText()
    End Function
End Module
