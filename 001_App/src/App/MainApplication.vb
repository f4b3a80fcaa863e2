' Hosts the WPF application's lifecycle. At Startup it upgrades settings when no per-user config
' file exists yet, takes the language from a global settings file, and copies thread, language,
' log and store options into the ExecuteFileConfig instance. Any exception left unhandled on the
' dispatcher is logged and shown in a modal dialog, after which the process exits. On Exit the log
' file is released.
Imports System.Windows
Imports System.Windows.Threading
Imports System.IO
Imports System.Configuration
Imports RalroRixUtil
Imports RalroRixUtil.Model
Imports RalroRixUtil.Util

Namespace App
Public NotInheritable Class MainApplication

    Inherits System.Windows.Application

    Public Sub New()

        ThreadUtil.EnableMulticoreJit(Nothing)
    End Sub

    <DebuggerHidden>
    Friend Function GetAssemblyInfo() As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
    End Function

    ''' <summary>
    ''' Unhandled dispatcher exceptions end the application: the exception is logged, shown to the
    ''' user, and the process exits with code -1 even though the event is marked handled.
    ''' </summary>
    Private Sub App_DispatcherUnhandledException(sender As Object, e As DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException

        Dim err As String
        err = e.Exception.ToString
        ' Logging errors are swallowed so that a failing logger cannot stop the error dialog from
        ' appearing.
        Try
            LogUtil.AddLog(New Model.LogModel.LogEntryModel(Model.LogModel.LogEntryModel.LogId.Connection_UnhandledException, _
                                        New String() {e.Exception.Message}, _
                                        New String() {err}, _
                                        True))
        Catch
        End Try


        Dim wdErr As New ExceptionDialog(err)

        ' The dialog gets an owner only when a main window exists, so an exception raised before
        ' any window opens still shows an unowned dialog.
        If MainWindowLocator.GetCurrentWindow() IsNot Nothing Then
            wdErr.Owner = MainWindowLocator.GetCurrentWindow()
        End If

        wdErr.ShowDialog()

        e.Handled = True

        Environment.Exit(-1)

    End Sub

    Private Sub app_Startup(ByVal sender As Object, ByVal e As StartupEventArgs) Handles Me.Startup

        ' Upgrade is called only when the per-user config file is missing, so later starts keep
        ' the values already saved.
        If Not File.Exists(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath) Then
            AppSettingsProvider.Settings.Upgrade()
        End If

        Dim configGlobal As Model.Setting.CommonSettings

        ' Reads the file at LocalApplicationData\<assembly company
        ' name>\GlobalAppName\ConfigFileName, whose last two parts are fixed literals.
        configGlobal = SettingUtil.LoadSetting(Of Model.Setting.CommonSettings) _
            (System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), _
                                    ApplicationContext.Application.GetAssemblyInfo().CompanyName, _
                                    "GlobalAppName", _
                                    "ConfigFileName"))

        ' A non-empty language in the global file overrides the language in the application
        ' settings before it is copied to configExe.
        If Not String.IsNullOrEmpty(configGlobal.Language) Then

            AppSettingsProvider.Settings.Language = configGlobal.Language

        End If


        ' 共通の Configuration 設定を作成
        Dim configExe As Model.Setting.ExecuteFileConfig = Model.Setting.ExecuteFileConfig.GetInstance()

        configExe.EnableMultithread = AppSettingsProvider.Settings.EnableMultithread
        ' High performance mode forces two threads whatever the setting holds; for example, a
        ' MaximumThreadCount of 8 with IsHighPerformance on still gives 2.
        If AppSettingsProvider.Settings.IsHighPerformance Then
            'パフォーマンス優先の場合、２スレッドの設定にする
            configExe.MaximumThreadCount = 2
        Else
            configExe.MaximumThreadCount = AppSettingsProvider.Settings.MaximumThreadCount
        End If
        configExe.Language = AppSettingsProvider.Settings.Language
        configExe.StoragePeriodOfTheLog = AppSettingsProvider.Settings.StoragePeriodOfTheLog
        configExe.IsStoreApp = AppSettingsProvider.Settings.IsStoreApp
        configExe.TemporaryLanguage = "Language"
        ' パフォーマンス優先チェックの値をConfigurationに保存する
        configExe.IsHighPerformance = AppSettingsProvider.Settings.IsHighPerformance
        ' Only the local reference is dropped; the values stay on the object returned by
        ' GetInstance.
        configExe = Nothing

    End Sub

    ''' <summary>
    ''' Releases the log file that LogUtil holds when the application shuts down normally.
    ''' </summary>
    Private Sub App_Exit(sender As Object, e As ExitEventArgs) Handles Me.Exit

        LogUtil.ReleaseLogFile()

    End Sub

End Class
End Namespace
