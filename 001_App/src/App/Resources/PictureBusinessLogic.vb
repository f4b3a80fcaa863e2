Namespace App.Resources
    ''' <summary>
    ''' The business logic paired with PictureViewModel; no window opens that view model, so its commands name no
    ''' method here.
    ''' </summary>
    Public NotInheritable Class PictureBusinessLogic
        Inherits RalroRixUtil.BusinessLogic.AbstractBusinessLogic

        Private ReadOnly _viewModel As PictureViewModel

        Public Sub New(viewModel As PictureViewModel)
            _viewModel = viewModel
        End Sub

        Public Overrides ReadOnly Property ViewModel As RalroRixUtil.ViewModel.AbstractViewModel
            Get
                Return _viewModel
            End Get
        End Property
    End Class
End Namespace
