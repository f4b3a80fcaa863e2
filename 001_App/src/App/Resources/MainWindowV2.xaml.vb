Imports System.Windows.Controls
Imports System.Windows.Documents
Imports System.Windows.Input
Imports RalroRix.View
Imports RalroRix.ViewModel

Namespace App.Resources
    ''' <summary>
    ''' The main window. Its view model (DataContext) is MainWindowV2ViewModel; WindowEventHandler opens the windows and
    ''' dialogs that the business logic asks for and feeds the window messages to it. The handlers below hand the events
    ''' that buttons cannot bind to the view models' commands of the same names.
    ''' </summary>
    Partial Public NotInheritable Class MainWindowV2

        ''' <summary>
        ''' Kept for the window's whole lifetime, so the business logic's requests for windows and
        ''' dialogs have a receiver while the window exists.
        ''' </summary>
        Private ReadOnly _handler As WindowEventHandler

        Public Sub New()
            InitializeComponent()
            ' Created after InitializeComponent, when the window's content exists, and before
            ' Initialize, so any window or dialog requested during Initialize already has a
            ' handler.
            _handler = New WindowEventHandler(Me)
            ' Runs in the constructor, before Loaded, so the restored size, selected tab and
            ' ribbon state are on the view model before the first layout. It needs DataContext to
            ' be set by InitializeComponent, or the ViewModel cast fails.
            ViewModel.Initialize.Execute(Nothing)
        End Sub

        Private ReadOnly Property ViewModel As MainWindowV2ViewModel
            Get
                Return DirectCast(DataContext, MainWindowV2ViewModel)
            End Get
        End Property

        Private Shared Function SelectedRows(grid As DataGrid) As List(Of DataRowView)
            ' Each grid handler below stores a new snapshot list rather than the live
            ' SelectedItems collection. Any item that is not a DataRowView is dropped.
            Return grid.SelectedItems.OfType(Of DataRowView)().ToList()
        End Function

#Region "Window"
        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            ViewModel.Loaded.Execute(e)
        End Sub

        ''' <summary>The association page reads the registry when it is shown, not at the start.</summary>
        Private Sub AssociationPage_Loaded(sender As Object, e As RoutedEventArgs)
            ' The command sits on the Association sub-view-model, not the main one. It runs each
            ' time the page raises Loaded, which WPF can do more than once.
            ViewModel.Association.AssociationInitialize.Execute(e)
        End Sub

        Private Sub Window_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
            ViewModel.ContentRendered.Execute(e)
        End Sub

        Private Sub Window_Closed(sender As Object, e As EventArgs) Handles Me.Closed
            ViewModel.Closed.Execute(e)
        End Sub

        Private Sub Window_ValidationError(sender As Object, e As ValidationErrorEventArgs)
            ' The args go to FileNameError, which shows a warning only for Added errors, so an
            ' error being cleared shows nothing.
            ViewModel.FileNameError.Execute(e)
        End Sub

        Private Sub Ribbon_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ' SelectionChanged is a bubbling routed event, so selectors inside the ribbon raise it
            ' too. Only changes whose OriginalSource is the Ribbon itself count as a tab change.
            If e.OriginalSource Is Ribbon Then
                ViewModel.SelectedTabChanged.Execute(e)
            End If
        End Sub

        Private Sub Tabs_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ' Same guard as the ribbon: without it, a SelectionChanged bubbling up from any
            ' selector nested inside Tabs, such as a grid, would also run TabSelectionChanged.
            If e.OriginalSource Is Tabs Then
                ViewModel.TabSelectionChanged.Execute(e)
            End If
        End Sub

        Private Sub AboutExpander_Expanded(sender As Object, e As RoutedEventArgs)
            ' Version details are filled on each expand, not at start-up. VersionInitialize
            ' assigns a new component collection each time, so expanding again does not duplicate
            ' entries.
            ViewModel.VersionInitialize.Execute(e)
        End Sub

        Private Sub HintExpander_Changed(sender As Object, e As RoutedEventArgs)
            ' ExpandedStatusChange copies the view model's IsExpandedHint into the settings; the
            ' expander's own state is not read here.
            ViewModel.ExpandedStatusChange.Execute(e)
        End Sub
#End Region

#Region "Extract"
        Private Sub ExtractGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ' The extract tab keeps two separate selections, the archive list and the exclude
            ' list. Each is replaced on change, and no command runs.
            ViewModel.ExtractTab.GridSelectedRowViews = SelectedRows(ExtractGrid)
        End Sub

        Private Sub ExcludeGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ViewModel.ExtractTab.ExcludeGridSelectedRowViews = SelectedRows(ExcludeGrid)
        End Sub

        Private Sub ExtractGrid_PreviewDragOver(sender As Object, e As DragEventArgs)
            ' Preview (tunnelling) drag-over reaches the tab's command before the grid's own
            ' bubbling drag handling.
            ViewModel.ExtractTab.ExtractPreviewDragOver.Execute(e)
        End Sub

        Private Sub ExtractGrid_Drop(sender As Object, e As DragEventArgs)
            ViewModel.ExtractTab.ExtractDragDrop.Execute(e)
        End Sub

        Private Sub ExtractGrid_BeginningEdit(sender As Object, e As DataGridBeginningEditEventArgs)
            ViewModel.ExtractTab.ExtractBeginEdit.Execute(e)
        End Sub

        Private Sub ExtractGrid_RowEditEnding(sender As Object, e As DataGridRowEditEndingEventArgs)
            ViewModel.ExtractTab.ExtractEndEditing.Execute(e)
        End Sub

        Private Sub ExtractRow_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs)
            ' The parameter is the row's Item, not the event args. The sender must be a
            ' DataGridRow, so this handler only fits a row-level event such as a row style setter.
            ViewModel.ExtractTab.ExtractFileView.Execute(DirectCast(sender, DataGridRow).Item)
        End Sub

        Private Sub ExtractFolder_Click(sender As Object, e As RoutedEventArgs)
            ViewModel.ExtractTab.ExtractFolderSelect.Execute(e)
        End Sub

        Private Sub ExtractCodePage_Click(sender As Object, e As RoutedEventArgs)
            ' Click bubbles up from nested items, so only clicks that originate from a
            ' Fluent.MenuItem reach ExtractCodePage. Clicks on the surrounding control itself are
            ' ignored.
            If TypeOf e.OriginalSource Is Fluent.MenuItem Then
                ViewModel.ExtractTab.ExtractCodePage.Execute(e)
            End If
        End Sub
#End Region

#Region "Compress folders"
        Private Sub CompressGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ' The folder-compress handlers mirror the extract ones, without an exclude list,
            ' double-click or code page.
            ViewModel.CompressTab.GridSelectedRowViews = SelectedRows(CompressGrid)
        End Sub

        Private Sub CompressGrid_PreviewDragOver(sender As Object, e As DragEventArgs)
            ViewModel.CompressTab.CompressPreviewDragOver.Execute(e)
        End Sub

        Private Sub CompressGrid_Drop(sender As Object, e As DragEventArgs)
            ViewModel.CompressTab.CompressDragDrop.Execute(e)
        End Sub

        Private Sub CompressGrid_BeginningEdit(sender As Object, e As DataGridBeginningEditEventArgs)
            ViewModel.CompressTab.CompressBeginEdit.Execute(e)
        End Sub

        Private Sub CompressGrid_RowEditEnding(sender As Object, e As DataGridRowEditEndingEventArgs)
            ViewModel.CompressTab.CompressEndEditing.Execute(e)
        End Sub
#End Region

#Region "Compress files"
        Private Sub FileCompGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
            ' Uses the same command names as the folder tab but on FileCompTab, a separate view
            ' model. BusinessLogicHost routes it to its own logic, CompressTabLogic.
            ViewModel.FileCompTab.GridSelectedRowViews = SelectedRows(FileCompGrid)
        End Sub

        Private Sub FileCompGrid_PreviewDragOver(sender As Object, e As DragEventArgs)
            ViewModel.FileCompTab.CompressPreviewDragOver.Execute(e)
        End Sub

        Private Sub FileCompGrid_Drop(sender As Object, e As DragEventArgs)
            ViewModel.FileCompTab.CompressDragDrop.Execute(e)
        End Sub

        Private Sub FileCompGrid_BeginningEdit(sender As Object, e As DataGridBeginningEditEventArgs)
            ViewModel.FileCompTab.CompressBeginEdit.Execute(e)
        End Sub

        Private Sub FileCompGrid_RowEditEnding(sender As Object, e As DataGridRowEditEndingEventArgs)
            ViewModel.FileCompTab.CompressEndEditing.Execute(e)
        End Sub
#End Region
    End Class
End Namespace
