Imports System.Windows.Controls
Imports RalroRix.ViewModel

Namespace App.Resources
    ''' <summary>
    ''' The compress-format list; its view model (DataContext) is CompressFormatsViewModel.
    ''' </summary>
    Partial Public NotInheritable Class AboutWindow

        ''' <summary>
        ''' Calls only InitializeComponent; the window gets its CompressFormatsViewModel through
        ''' DataContext, which the handlers below need.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Each handler depends on DataContext holding a CompressFormatsViewModel. Any other type
        ''' throws InvalidCastException, and Nothing makes the command access throw.
        ''' </summary>
        Private ReadOnly Property ViewModel As CompressFormatsViewModel
            Get
                Return DirectCast(DataContext, CompressFormatsViewModel)
            End Get
        End Property

        Private Sub Window_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
            ViewModel.ContentRendered.Execute(e)
        End Sub

        Private Sub FormatGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ' Copies the current selection into a new list before the command runs, so
            ' GridSelectionChanged reads this change's rows. Any item that is not a DataRowView is
            ' dropped.
            ViewModel.GridSelectedRowViews = FormatGrid.SelectedItems.OfType(Of DataRowView)().ToList()
            ViewModel.GridSelectionChanged.Execute(e)
        End Sub
    End Class
End Namespace
