Imports System.Windows
Imports RalroRix.ViewModel

Namespace App
    ''' <summary>
    ''' App.xaml opens this window through StartupUri; it hands its view model's commands the
    ''' window's start and Loaded, and closes when the business logic asks.
    ''' </summary>
    Public NotInheritable Class MainWindow

        Public Sub New()
            Me.InitializeComponent()

            Dim viewModel As MainWindowViewModel = CType(Me.DataContext, MainWindowViewModel)
            viewModel.WindowInstance = Me
            AddHandler viewModel.BusinessLogic.CloseWindowEvent, Sub(s, e) Me.Close()
            viewModel.InitializeCommand.Execute(Nothing)
            AddHandler Me.Loaded, Sub(s, e) viewModel.LoadedCommand.Execute(Nothing)
        End Sub
    End Class
End Namespace
