Imports System.Windows.Controls
Imports RalroRix.ViewModel

Namespace App.Resources
    ''' <summary>
    ''' The include/exclude filter asked before extracting; its view model (DataContext) is ExtractExcludeFilterViewModel.
    ''' </summary>
    Partial Public NotInheritable Class ExtractExcludeFilterDialog

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Every handler depends on DataContext holding an ExtractExcludeFilterViewModel. Any other
        ''' type throws InvalidCastException, and Nothing makes the command access throw.
        ''' </summary>
        Private ReadOnly Property ViewModel As ExtractExcludeFilterViewModel
            Get
                Return DirectCast(DataContext, ExtractExcludeFilterViewModel)
            End Get
        End Property

        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            ' Runs on Loaded, once the window's elements exist, and passes the RoutedEventArgs as
            ' the command parameter.
            ViewModel.Initialize.Execute(e)
        End Sub

        Private Sub ExcludeGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ' Only stores a fresh snapshot of the selection on the view model; no command runs.
            ' Items that are not DataRowView are dropped.
            ViewModel.ExcludeGridSelectedRowViews = ExcludeGrid.SelectedItems.OfType(Of DataRowView)().ToList()
        End Sub
    End Class
End Namespace
