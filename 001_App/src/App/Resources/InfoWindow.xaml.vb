Imports RalroRix.ViewModel

Namespace App.Resources
    ''' <summary>
    ''' The purchase prompt; its view model (DataContext) is AdvertisingViewModel.
    ''' </summary>
    Partial Public NotInheritable Class InfoWindow

        Public Sub New()
            InitializeComponent()
        End Sub

        Private ReadOnly Property ViewModel As AdvertisingViewModel
            Get
                ' Both handlers depend on DataContext holding an AdvertisingViewModel, or the cast
                ' throws.
                Return DirectCast(DataContext, AdvertisingViewModel)
            End Get
        End Property

        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            ViewModel.Loaded.Execute(e)
        End Sub

        Private Sub Window_Closed(sender As Object, e As EventArgs) Handles Me.Closed
            ' Runs after the window has closed. BusinessLogicHost.LicensePurchase then reads
            ' IsPurchase from this same view model to decide whether to re-read the license.
            ViewModel.Closed.Execute(e)
        End Sub
    End Class
End Namespace
