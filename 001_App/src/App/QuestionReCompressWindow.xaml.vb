Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports RalroRixUtil.DataSet

Namespace App
''' <summary>
''' The editor of one include/exclude entry; its view model (DataContext) is ExtractExcludeEditorViewModel.
''' </summary>
Public NotInheritable Class StartupWindow

    Sub New()

        InitializeComponent()

    End Sub

    Private ReadOnly Property ViewModel As RalroRix.ViewModel.ExtractExcludeEditorViewModel
        Get
            ' DirectCast throws if DataContext holds another type and returns Nothing when it is
            ' unset, so the handlers below need DataContext assigned before the window loads.
            Return DirectCast(DataContext, RalroRix.ViewModel.ExtractExcludeEditorViewModel)
        End Get
    End Property

    Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' Loaded fires before ContentRendered, so Initialize always runs before the
        ' ContentRendered command, each receiving its event args as parameter.
        ViewModel.Initialize.Execute(e)
    End Sub

    Private Sub Window_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
        ViewModel.ContentRendered.Execute(e)
    End Sub

End Class
End Namespace
