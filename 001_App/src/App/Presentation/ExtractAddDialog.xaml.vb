' Shows the extraction settings in a window and lets the user change them. When the window loads,
' it links four tables of the source dataset to the working dataset held as a window resource. It
' then copies the first row of the extract table into the folder box, three combo boxes and a
' check box. CopyModelToData does the same copy in the other direction, from the controls into a
' row. The browse button only changes the folder text when the picker returns Ok. The exit button
' ends the whole process.
Imports System.Collections.Concurrent
Imports System.Windows
Imports RalroRix.DataSet
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Util

Namespace App.Presentation
Public NotInheritable Class ExtractSettingsWindow
    Inherits Window

    Private dtOriginExtract As DataGridDataSet
    Private dtWorkExtract As DataGridDataSet
    Private dicArchiveObject As New ConcurrentDictionary(Of String, AbstractArchiveModel)

    Private Sub ExtractSettingsWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        WindowBusyHelper.CursorBusy(Me, False)

        LogUtil.AddLog(New RalroRixUtil.Model.LogModel.LogEntryModel(RalroRixUtil.Model.LogModel.LogEntryModel.LogId.Id20100, True))
        ' FindResource throws if no resource named dtExtract is defined for this window, so the
        ' XAML must declare it before the bindings below can run.
        dtWorkExtract = Me.FindResource("dtExtract")
        BindingHelper.ApplyDataSetBinding(
            dtOriginExtract.Items,
            dtWorkExtract.Items
        )
        BindingHelper.ApplyDataSetBinding(
            dtOriginExtract.ItemGroups,
            dtWorkExtract.ItemGroups
        )
        BindingHelper.ApplyDataSetBinding(
            dtOriginExtract.GetOptionTable(),
            dtWorkExtract.GetOptionTable()
        )
        BindingHelper.ApplyDataSetBinding(
            dtOriginExtract.Lists,
            dtWorkExtract.Lists
        )


        ' Indexing row 0 assumes the extract table already holds at least one row; an empty table
        ' throws here.
        Dim currentData As DataGridDataSet.dtExtractTableRow = dtOriginExtract.GetExtractTable().Rows(0)
        SettingUtil.GetExtraxtSetting()

        With currentData
            ExtractFolderBox.Text = .dcExtractFolder
            AddNameCombo.SelectedValue = .dcAddName
            CreateFolderCombo.SelectedValue = .dcCreateFolder
            FolderRestoreCombo.SelectedValue = .dcFolderRestore
            RecycleCheck.IsChecked = .dcRecycle
        End With
    End Sub

    Private Sub CopyModelToData(row As DataGridDataSet.dtExtractTableRow)
        row.dcExtractFolder = ExtractFolderBox.Text
        ' CInt turns a Nothing SelectedValue into 0, so a combo with no selection stores 0 rather
        ' than failing.
        row.dcAddName = CInt(AddNameCombo.SelectedValue)
        row.dcCreateFolder = CInt(CreateFolderCombo.SelectedValue)
        row.dcFolderRestore = CInt(FolderRestoreCombo.SelectedValue)
        ' Reading .Value throws if the check box is in its indeterminate (Nothing) state.
        row.dcRecycle = RecycleCheck.IsChecked.Value
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As RoutedEventArgs) Handles BrowseButton.Click
        Dim selectedPath As String = String.Empty
        ' On cancel or any other picker result, the existing folder text is kept.
        If FolderPicker.SelectFolder(FolderPicker.FolderPickerMode.Folder, ExtractFolderBox.Text, selectedPath, Me) = FolderPicker.FolderPickerResult.Ok Then
            ExtractFolderBox.Text = selectedPath
        End If
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As RoutedEventArgs) Handles ExitButton.Click
        ' This ends the entire process with exit code 0, not only this window.
        Environment.Exit(0)
    End Sub

End Class
End Namespace
