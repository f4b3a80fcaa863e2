' Runs the application's lifecycle hooks: the constructor calls ThreadUtil.EnableMulticoreJit
' before any startup handler runs, Startup migrates user settings and copies them into the shared
' ExecuteFileConfig singleton, an unhandled dispatcher exception is logged, shown and ends the
' process, and Exit releases the log file. Inside Startup the order matters, because the settings
' upgrade and the language override must happen before My.Settings values are copied into the
' singleton.
Imports System.Windows.Threading
Imports System.Configuration
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model.Setting

Namespace App.Resources
    ''' <summary>
    ''' Application.xaml の相互作用ロジック
    ''' </summary>
    Public NotInheritable Class Application
        Inherits System.Windows.Application

        Sub New()

            '初回起動時のカレーを消せるやつの準備
            Call ThreadUtil.EnableMulticoreJit(Nothing)

        End Sub

        Private Sub ApplicationDispatcherUnhandledException(sender As Object, e As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException

            '例外のメッセージを取得
            Dim exceptionMessage As String = e.Exception.ToString()
            '今後アプリケーションの一貫性が保てないので強制終了

            Try
                ' Logging is best-effort: any failure here is swallowed so the error dialog below
                ' is still shown.
                LogUtil.AddLog(New RalroRixUtil.Model.LogModel.LogEntryModel(RalroRixUtil.Model.LogModel.LogEntryModel.LogId.BeforeApp, {e.Exception.Message}, {exceptionMessage}, True))
            Catch
            End Try

            Dim view As New CopyableMessageWindow(exceptionMessage)
            ' The dialog gets an owner only when a main window exists, so errors raised before
            ' that window is created still show a dialog.
            If MainWindowHolder.GetMainWindow() IsNot Nothing Then
                view.Owner = MainWindowHolder.GetMainWindow()
            End If
            view.ShowDialog()
            ' Marking the exception handled stops WPF's default crash path; the process is then
            ' ended explicitly with exit code -1 after the dialog closes.
            e.Handled = True
            System.Environment.Exit(-1)
        End Sub

        Private Sub ApplicationStartup(sender As Object, e As System.Windows.StartupEventArgs) Handles Me.Startup
            '旧ディレクトリがある場合コンフィグをアップグレード
            If Not IO.File.Exists(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath) Then
                My.Settings.Upgrade()
            End If
            Dim settings As RalroRixUtil.Model.Setting.CommonSettings = SettingUtil.LoadSetting(Of RalroRixUtil.Model.Setting.CommonSettings)(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), My.Application.Info.CompanyName, My.Application.Info.ProductName, RalroRixUtil.Util.SettingUtil.Settings))
            If Not String.IsNullOrEmpty(settings.Language) Then
                My.Settings.Language = settings.Language
            End If
            Dim execConfig = ExecuteFileConfig.GetInstance
            execConfig.EnableMultithread = My.Settings.EnableMultithread
            ' High-performance mode replaces the user's thread count with a fixed cap of 2.
            If My.Settings.IsHighPerformance Then
                execConfig.MaximumThreadCount = 2
            Else
                execConfig.MaximumThreadCount = My.Settings.MaximumThreadCount
            End If
            execConfig.Language = My.Settings.Language
            execConfig.StoragePeriodOfTheLog = My.Settings.StoragePeriodOfTheLog
            execConfig.IsStoreApp = My.Settings.IsStoreApp
            execConfig.TemporaryLanguage = RalroRixUtil.Util.StringConst.Undefined
            execConfig.IsHighPerformance = My.Settings.IsHighPerformance
            execConfig.IsWindowStatusMin = My.Settings.IsWindowStatusMin
            ' Only the local reference is cleared; the values set above remain in the
            ' ExecuteFileConfig instance.
            execConfig = Nothing
        End Sub

        Private Sub ApplicationExit(sender As Object, e As System.Windows.ExitEventArgs) Handles Me.Exit
            Call LogUtil.ReleaseLogFile()
        End Sub

    End Class
End Namespace
