' Sets up the application, keeps its settings in sync and handles crashes. The constructor turns
' on multicore JIT. Startup reads the common settings file under local application data, may
' override the current language, then copies the current settings into the shared
' ExecuteFileConfig instance. Exit saves the settings and releases the log file. An unhandled
' UI-thread exception is shown in a modal dialog before the process ends.
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model.Setting
Imports RalroRixSingle.ViewModel
Imports System.Windows

Namespace RalroRixSingle
Partial Public Class App
  Inherits Application

  Public Sub New()
    ThreadUtil.EnableMulticoreJit("MulticoreJit")
  End Sub

  Private Sub App_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
    Dim commonSettings As CommonSettings = SettingUtil.LoadSetting(Of CommonSettings)(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), My.Application.Info.CompanyName, AppContext.ApplicationName, ExecuteFileConfig.CommonFileName))
    ' A null or empty saved language leaves the current language as it is.
    If Not String.IsNullOrEmpty(commonSettings.Language) Then
      CurrentSetting.Language = commonSettings.Language
    End If

    ' This block runs after the language override, so the config instance gets the overridden
    ' language.
    With ExecuteFileConfig.GetInstance
      .EnableMultithread = CurrentSetting.EnableMultithread
      .MaximumThreadCount = CurrentSetting.MaximumThreadCount
      .Language = CurrentSetting.Language
      .StoragePeriodOfTheLog = CurrentSetting.StoragePeriodOfTheLog
      .IsStoreApp = CurrentSetting.IsStoreApp
      .TemporaryLanguage = Language
    End With
  End Sub
  Private Sub App_Exit(sender As Object, e As ExitEventArgs) Handles Me.Exit
    CurrentSetting.Save()
    LogUtil.ReleaseLogFile()
  End Sub

  Private Sub OnDispatcherUnhandledException(sender As Object, e As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException
    Dim dialog As New UnhandledErrorDialog()
    DirectCast(dialog.DataContext, UnhandledErrorViewModel).SetInitializeData(e.Exception)
    dialog.Owner = MainWindowViewModel.GetInstance
    dialog.ShowDialog()

    ' Marking the exception handled stops the dispatcher's default crash handling; the process
    ' then ends with exit code -1 once the dialog closes.
    e.Handled = True

    Environment.Exit(-1)
  End Sub

End Class
End Namespace
