Imports System.Windows.Controls
Imports RalroRix.ViewModel

Namespace App.Resources
    ''' <summary>
    ''' The log viewer; its view model (DataContext) is LogViewerV2ViewModel.
    ''' </summary>
    Partial Public NotInheritable Class ViewerWindow

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Every handler depends on DataContext holding a LogViewerV2ViewModel. Any other type
        ''' throws InvalidCastException, and Nothing makes the command access throw.
        ''' </summary>
        Private ReadOnly Property ViewModel As LogViewerV2ViewModel
            Get
                Return DirectCast(DataContext, LogViewerV2ViewModel)
            End Get
        End Property

        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            ' Initialize runs on Loaded, and ContentRendered later, after the window's first
            ' render. The view model can rely on that order.
            ViewModel.Initialize.Execute(e)
        End Sub

        Private Sub Window_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
            ViewModel.ContentRendered.Execute(e)
        End Sub

        Private Sub LogGrid_LoadingRow(sender As Object, e As DataGridRowEventArgs)
            ' DataGrid raises LoadingRow as row containers are created or reused during
            ' virtualized scrolling, so the command can see the same row more than once.
            ViewModel.LoadingRow.Execute(e)
        End Sub
    End Class
End Namespace
