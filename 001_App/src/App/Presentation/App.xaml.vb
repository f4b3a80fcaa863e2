' Prepares the application at startup, releases the log on exit, and ends the process on any
' unhandled UI-thread exception. Startup runs in a fixed order. It enables multicore JIT first. It
' then migrates user settings if needed and copies them into the shared ExecuteFileConfig
' instance. Last, it merges a theme dictionary into the application resources. An unhandled
' exception is logged, shown in a modal error window and followed by exit code -1.
Imports System.Configuration
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Threading
Imports RalroRixUtil.Model
Imports RalroRixUtil.Util

Namespace App.Presentation
    Partial Public NotInheritable Class MainApplication
        Inherits System.Windows.Application

        Private Sub Application_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
            ThreadUtil.EnableMulticoreJit(Nothing)

            ' Upgrade runs only when the per-user roaming-and-local config file does not exist
            ' yet, and it runs before the values below are read, so they come from the upgraded
            ' settings.
            Dim config As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            If Not File.Exists(config.FilePath) Then
                AppSettings.are().Upgrade()
            End If

            ' The singleton is read later by other windows; for example, LanguageSelectionWindow
            ' checks its Language when it loads.
            Dim settings = Setting.ExecuteFileConfig.GetInstance()
            settings.EnableMultithread = AppSettings.are().EnableMultithread
            settings.Language = AppSettings.are().Language
            settings.StoragePeriodOfTheLog = AppSettings.are().StoragePeriodOfTheLog
            ' LanguageSelectionWindow also selects this same resource string when no language is
            ' saved and the UI culture does not match.
            settings.TemporaryLanguage = ResourceStrings.anv(780183473)

            Dim runtimeDirectory As String = RuntimeEnvironment.GetRuntimeDirectory()
            ' The theme assembly is loaded from the runtime directory; its full name plus a
            ' resource-string suffix forms the relative URI that LoadComponent resolves.
            Dim themeAssembly As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(Path.Combine(runtimeDirectory, ResourceStrings.anv(780183463), ResourceStrings.anv(780183465)))
            Dim themeUri As New Uri(String.Concat(New Object() {themeAssembly.FullName, ResourceStrings.anv(780183536)}), UriKind.Relative)
            Resources.MergedDictionaries.Add(DirectCast(LoadComponent(themeUri), ResourceDictionary))

        End Sub

        Private Sub Application_Exit(ByVal sender As Object, ByVal e As ExitEventArgs) Handles Me.Exit
            '終了処理.
            LogUtil.ReleaseLogFile()
        End Sub

        Private Sub Application_DispatcherUnhandledException(sender As Object, e As DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException
            'Get information for crash.
            Dim crashInfo As String = e.Exception.ToString()

#Region ".NET Logging"

            ' Logging is wrapped so that a failure while writing the log cannot prevent the error
            ' window and the exit below.
            Try
                'Logging.
                LogUtil.AddLog(New LogModel.LogEntryModel(LogModel.LogEntryModel.LogId.CL20030, New String() {e.Exception.Message}, New String() {crashInfo}, True))
            Catch
                'ignore
            End Try
#End Region

            'Show the screen for report.
            Dim errorReport As New ErrorWindow(crashInfo)
            ' The error window gets an owner only when arq returns a window; otherwise it is shown
            ' unowned.
            If WindowLocator.arq() IsNot Nothing Then
                errorReport.Owner = WindowLocator.arq()
            End If
            errorReport.ShowDialog()

            ' The exception is marked handled, and then the process is ended with exit code -1
            ' once the dialog has been closed.
            e.Handled = True
            Environment.Exit(-1)
        End Sub

        <DebuggerHidden()>
        Friend ReadOnly Property Info() As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
            Get
                ' A new AssemblyInfo is built on each access.
                Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
            End Get
        End Property
    End Class
End Namespace
