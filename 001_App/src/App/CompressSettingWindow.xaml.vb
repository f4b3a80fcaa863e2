' Runs a modal picker in which the user chooses a compression group in GroupDataGrid and then a
' format of that group in FormatComboBox. The group, feature and password tables are copied on
' Loaded into the dgdsMain resource dataset the XAML binds to. The full format list is kept aside
' in _dtFormat. ContentRendered preselects the group of the incoming format, which triggers the
' group handler to refill dgdsMain.dtFormat and pick a format. The combo handler then records the
' chosen id and password support, which the caller reads through the two getters after the dialog
' closes.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports RalroRixUtil
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.Util

Namespace App
Public NotInheritable Class FormatSelectionDialog

    ''' <summary>
    ''' Whole source dataset from the obsolete constructor; when it is not Nothing, Loaded copies
    ''' from it and ignores the separate table fields.
    ''' </summary>
    Dim _window As DataGridDataSet

    ''' <summary>
    ''' Tables passed separately by the second constructor; Loaded copies the first three into
    ''' dgdsMain.
    ''' </summary>
    Dim _dtCompressGroup As DataGridDataSet.dtCompressGroupDataTable
    Dim _dtCompressFeature As DataGridDataSet.dtCompressFeatureDataTable
    Dim _dtSupportPassword As DataGridDataSet.dtSupportPasswordDataTable
    ''' <summary>
    ''' Full format list that is never bound directly; each group selection filters it into
    ''' dgdsMain.dtFormat, and ContentRendered looks up the starting format's group in it.
    ''' </summary>
    Dim _dtFormat As DataGridDataSet.dtFormatDataTable

    ''' <summary>
    ''' Dataset obtained in Loaded from the window resource "dgdsMain", so every handler that
    ''' touches it must run after Loaded.
    ''' </summary>
    Private _dgdsMain As DataGridDataSet

    ''' <summary>
    ''' Starts as the id passed in and is overwritten whenever a format is picked in the combo box;
    ''' Cancel does not restore it, so callers should check DialogResult first.
    ''' </summary>
    Private currentCompressFormat As Integer?

    ''' <summary>
    ''' Set by the combo handler from the chosen format's group, where a dcSupportPassword of 1
    ''' means true.
    ''' </summary>
    Private isSupportPassword As Boolean

    ''' <summary>
    ''' With this constructor, _dtFormat stays Nothing until Loaded builds a private copy from the
    ''' given dataset.
    ''' </summary>
    <Obsolete>
    Sub New(ByVal compressType As Integer?, ByVal window As DataGridDataSet)

        InitializeComponent()

        Me.currentCompressFormat = compressType
        _window = window
        isSupportPassword = False
    End Sub

    ''' <summary>
    ''' Only references are stored here; the caller's dtFormat table is read directly later, while
    ''' the other three are copied in Loaded.
    ''' </summary>
    Sub New(ByVal compressType As Integer?, _
            ByVal dtCompressGroup As DataGridDataSet.dtCompressGroupDataTable, _
            ByVal dtCompressFeature As DataGridDataSet.dtCompressFeatureDataTable, _
            ByVal dtSupportPassword As DataGridDataSet.dtSupportPasswordDataTable, _
            ByVal dtFormat As DataGridDataSet.dtFormatDataTable)

        InitializeComponent()

        Me.currentCompressFormat = compressType
        _dtCompressGroup = dtCompressGroup
        _dtCompressFeature = dtCompressFeature
        _dtSupportPassword = dtSupportPassword
        _dtFormat = dtFormat
        isSupportPassword = False
    End Sub

    ''' <summary>
    ''' Returns the last format picked in the combo box, or the id given to the constructor if none
    ''' was picked.
    ''' </summary>
    Public Function GetSelectedFormatId() As Integer?
        Return currentCompressFormat
    End Function

    Public Function GetRequiresPassword() As Boolean
        Return isSupportPassword
    End Function

    Private Sub loadedHandler(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded

        _dgdsMain = CType(Me.FindResource("dgdsMain"), DataGridDataSet)

        If _window IsNot Nothing Then
            DataTableCopyUtil.CopyTable(_window.dtCompressGroup, _dgdsMain.dtCompressGroup)
            DataTableCopyUtil.CopyTable(_window.dtCompressFeature, _dgdsMain.dtCompressFeature)
            DataTableCopyUtil.CopyTable(_window.dtSupportPassword, _dgdsMain.dtSupportPassword)
            ' A new table keeps this dialog's format list separate from the one held by the source
            ' dataset.
            _dtFormat = New DataGridDataSet.dtFormatDataTable()
            DataTableCopyUtil.CopyTable(_window.dtFormat, _dtFormat)
        Else
            DataTableCopyUtil.CopyTable(_dtCompressGroup, _dgdsMain.dtCompressGroup)
            DataTableCopyUtil.CopyTable(_dtCompressFeature, _dgdsMain.dtCompressFeature)
            DataTableCopyUtil.CopyTable(_dtSupportPassword, _dgdsMain.dtSupportPassword)
        End If

        ' Select returns a separate array, so rows can be removed afterwards without disturbing
        ' enumeration of Rows; groups without a dcValue could never be matched by id in the
        ' handlers.
        Dim removeRows As DataRow() = _dgdsMain.dtCompressGroup.Select("dcValue IS NULL")
        For index As Integer = 0 To removeRows.Count - 1
            _dgdsMain.dtCompressGroup.Rows.Remove(removeRows(index))
        Next

    End Sub

    Private Sub contentRenderHandler(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ContentRendered

        ' Runs after Loaded, so the grid is already filled. When currentCompressFormat has a value,
        ' it must exist in _dtFormat.
        If Not currentCompressFormat.HasValue Then
            GroupDataGrid.Focus()
            Return
        End If
        ' The format row's dcCompressGroup names the group to preselect; for example, a format
        ' stored with group 2 leads to the grid row whose dcValue is 2.
        Dim compressGroupId As Integer = _dtFormat.FindBydcValue(currentCompressFormat.Value).dcCompressGroup


        For Each view As DataRowView In GroupDataGrid.Items

            Dim record As DataGridDataSet.dtCompressGroupRow = view.Row
            If (compressGroupId.Equals(record.dcValue)) Then
                ' Setting SelectedItem raises GroupDataGrid_SelectionChanged, which fills the
                ' format list and selects the current format.
                GroupDataGrid.SelectedItem = view
                GroupDataGrid.ScrollIntoView(view)

                ' Group ids are matched one to one, so the search stops at the first hit.
                Exit For

            End If


        Next

        ' フォーカスを設定する(選択行のフォーカスを適切に取得するため)
        GroupDataGrid.Focus()

    End Sub


    Private Sub GroupDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs) _
                                                Handles GroupDataGrid.SelectionChanged

        Dim recordId As Integer?
        Dim record As DataGridDataSet.dtFormatRow
        Dim selectedMessageId As String = Nothing
        Dim selectedCompressDefault As Integer?
        selectedCompressDefault = Nothing

        ' SelectedItem is Nothing when the selection is cleared; recordId then stays Nothing, and
        ' the format list is only emptied.
        Dim selectedRecord As DataRowView = GroupDataGrid.SelectedItem

        ' 何が選択されたかにより、下位レコードを変える
        If selectedRecord IsNot Nothing Then
            Dim recordInMain As DataGridDataSet.dtCompressGroupRow = selectedRecord.Row
            recordId = recordInMain.dcValue
            selectedMessageId = recordInMain.dcIntroductionId
            selectedCompressDefault = recordInMain.dcDefaultSelected
        End If

        ' 他のControlsをクリア
        FormatComboBox.SelectedItem = Nothing

        ' Clearing the combo selection just above raises FormatComboBox_SelectionChanged with no
        ' item, which disables OK and Cancel until a format is picked again.
        _dgdsMain.dtFormat.Clear()
        If recordId.HasValue Then
            Dim toAddRecord As DataGridDataSet.dtFormatRow
            ' Only the three columns shown are copied, and only for rows of the chosen group; with
            ' group 2 selected, the combo lists just the formats whose dcCompressGroup is 2.
            For Each record In _dtFormat.Rows
                If recordId.Value = record.dcCompressGroup Then
                    toAddRecord = _dgdsMain.dtFormat.NewdtFormatRow

                    toAddRecord.dcValue = record.dcValue
                    toAddRecord.dcName = record.dcName
                    toAddRecord.dcCompressGroup = record.dcCompressGroup

                    _dgdsMain.dtFormat.AdddtFormatRow(toAddRecord)

                End If
            Next

            ' 最初に開いた時にデフォルト設定された圧縮形式を表示
            If currentCompressFormat.HasValue Then

                ' 個別設定に既に圧縮方法の設定がある場合
                If _dgdsMain.dtFormat.FindBydcValue(currentCompressFormat.Value) IsNot Nothing Then
                    ' The current format wins when it belongs to this group; otherwise the group's
                    ' default is used, and -1 is passed when neither applies.
                    Dim fr As DataGridDataSet.dtFormatRow = _dgdsMain.dtFormat.FindBydcValue(currentCompressFormat.Value)
                    FormatComboBox.SelectedValue = fr.dcValue
                ElseIf selectedCompressDefault.HasValue Then

                    ' The group's dcDefaultSelected must name a format of the same group, because
                    ' the row found here is dereferenced directly.
                    Dim frdefault As DataGridDataSet.dtFormatRow = _dgdsMain.dtFormat.FindBydcValue(selectedCompressDefault.Value)
                    FormatComboBox.SelectedValue = frdefault.dcValue

                Else
                    FormatComboBox.SelectedValue = -1
                End If
            ElseIf selectedCompressDefault.HasValue Then
                ' 個別設定にまだ圧縮方法の設定がない場合
                Dim frdefault As DataGridDataSet.dtFormatRow = _dgdsMain.dtFormat.FindBydcValue(selectedCompressDefault.Value)
                FormatComboBox.SelectedValue = frdefault.dcValue

            Else
                FormatComboBox.SelectedValue = -1
            End If

        End If

        ' The group's dcIntroductionId is resolved to display text; with no group or no id, the
        ' description is blank.
        If Not String.IsNullOrEmpty(selectedMessageId) Then
            DescriptionTextBox.Text = Util.XmlMessageUtil.GetMessageAsAid(selectedMessageId)
        Else
            DescriptionTextBox.Text = String.Empty
        End If

    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) _
                                                Handles CancelButton.Click

        Me.DialogResult = False

        Me.Close()

    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) _
                                                Handles OkButton.Click

        Me.DialogResult = True

        Me.Close()

    End Sub

    ''' <summary>
    ''' The id and password flag change only when an item is selected; when the selection is cleared
    ''' they keep their previous values and only the buttons are disabled.
    ''' </summary>
    Private Sub FormatComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles FormatComboBox.SelectionChanged
        Dim selectedRecord As DataRowView = FormatComboBox.SelectedItem
        Dim recordInMain As DataGridDataSet.dtFormatRow
        Dim recordInGroup As DataGridDataSet.dtCompressGroupRow

        If selectedRecord IsNot Nothing Then
            recordInMain = selectedRecord.Row
            ' The owning group is looked up in dgdsMain, so the format's group must be one of the
            ' rows kept by Loaded.
            recordInGroup = _dgdsMain.dtCompressGroup.FindBydcValue(recordInMain.dcCompressGroup)
            currentCompressFormat = recordInMain.dcValue
            OkButton.IsEnabled = True
            CancelButton.IsEnabled = True
            If (recordInGroup.dcSupportPassword = 1) Then
                isSupportPassword = True
            Else
                isSupportPassword = False
            End If
        Else
            OkButton.IsEnabled = False
            CancelButton.IsEnabled = False
        End If
    End Sub
End Class
End Namespace
