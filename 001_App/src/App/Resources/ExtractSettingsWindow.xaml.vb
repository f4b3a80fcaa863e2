' Shows the extraction settings in this window and lets the user pick a destination folder. On
' load it copies four lookup tables from the data set passed to the constructor into a data set
' found in the window's resources. It then fills the folder box, three combo boxes and the recycle
' check box from the first row of dtExtractTable. ModifyExtractInfo does the reverse: it writes
' the current control values into a given row.
Imports System.Collections.Concurrent
Imports System.Windows
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Archiver.Extract

Namespace App.Resources
    Public NotInheritable Class ExtractSettingsWindow
        ''' <summary>
        ''' Caller-supplied data set, kept from the constructor for Loaded, which reads its lookup
        ''' tables and its settings row.
        ''' </summary>
        Private dtCollectively As DataGridDataSet
        Private dtExplainTopic As DataGridDataSet
        Private taAbstractArchiveModel As New ConcurrentDictionary(Of String, AbstractArchiveModel)

        ''' <summary>
        ''' ds holds the lookup tables and, in dtExtractTable, the settings row that Loaded shows.
        ''' </summary>
        Public Sub New(ds As DataGridDataSet)
            InitializeComponent()
            dtCollectively = ds
        End Sub

        Sub ExtractSettingsWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            ' With the close button disabled, the window is left through ExitButton, which ends
            ' the process.
            FormUtil.EnableCloseButton(Me, False)
            LogUtil.AddLog(New LogModel.LogEntryModel(LogModel.LogEntryModel.LogId.Form20100Detail, True))

            ' The lookup tables are copied into this resource data set instead of the caller's
            ' one.
            dtExplainTopic = FindResource(ResourceStrings.GetString(-315348848))
            '　複製
            DataTableCopyUtil.CopyTable(dtCollectively.dtExtractAddName, dtExplainTopic.dtExtractAddName)
            DataTableCopyUtil.CopyTable(dtCollectively.dtExtractCreateFolder, dtExplainTopic.dtExtractCreateFolder)
            DataTableCopyUtil.CopyTable(dtCollectively.dtCodePage, dtExplainTopic.dtCodePage)
            DataTableCopyUtil.CopyTable(dtCollectively.dtExtractFolderRestore, dtExplainTopic.dtExtractFolderRestore)
            ' Only the first settings row is shown, and Rows(0) throws if dtExtractTable has no
            ' rows.
            Dim dtExtractTable = CType(dtCollectively.dtExtractTable.Rows(0), dtExtractTableRow)
            SettingUtil.GetExtraxtSetting()

            With dtExtractTable
                FolderTextBox.Text = .dcExtractFolder
                AddNameComboBox.SelectedValue = .dcAddName
                CreateFolderComboBox.SelectedValue = .dcCreateFolder
                FolderRestoreComboBox.SelectedValue = .dcFolderRestore
                RecycleCheckBox.IsChecked = .dcRecycle
            End With
        End Sub

        '解凍先フォルダー点击事件
        Private Sub BrowseButton_Click(sender As Object, e As RoutedEventArgs) Handles BrowseButton.Click
            Dim strSelectedPath As String = String.Empty
            ' The current folder text is passed to the dialog, and strSelectedPath replaces it
            ' only on Ok, so cancelling keeps the old value.
            If DialogUtil.OpenFolderDialog(DialogUtil.OpenFolderDialogKind.Fo202, FolderTextBox.Text, strSelectedPath, Me) = DialogUtil.CommonDialogResult.Ok Then
                FolderTextBox.Text = strSelectedPath
            End If
        End Sub

        '閉じる
        Private Sub ExitButton_Click(sender As Object, e As RoutedEventArgs) Handles ExitButton.Click
            ' Environment.Exit ends the whole process with exit code 0, not just this window.
            Environment.Exit(0)
        End Sub

        Private Sub ModifyExtractInfo(dr As dtExtractTableRow)
            dr.dcExtractFolder = FolderTextBox.Text
            dr.dcAddName = AddNameComboBox.SelectedValue
            dr.dcCreateFolder = CreateFolderComboBox.SelectedValue
            dr.dcFolderRestore = FolderRestoreComboBox.SelectedValue
            ' IsChecked.Value throws if the check box is in its indeterminate (Nothing) state.
            dr.dcRecycle = RecycleCheckBox.IsChecked.Value
        End Sub

    End Class
End Namespace
