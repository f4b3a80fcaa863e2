' Lets the user pick one format by first choosing its compress group in FormatGrid and then a
' format of that group in CompressGroupBox. Window_Loaded copies the source tables into the
' dataGridDataSet resource that the controls bind to, and ContentRendered preselects the group
' that holds the initial format. Each group change rebuilds the resource's dtFormat from adapter4.
' Each format change records that format in GroupId and the group's password support in
' VisibleGroup, which callers read through the two getters.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Util

Namespace App.Presentation
Public NotInheritable Class SingleSelectOrgazitionDialog

  ''' <summary>
  ''' Holds a format ID (a dtFormat dcValue), not a group ID: it seeds the first selection and is
  ''' replaced whenever a format is chosen.
  ''' </summary>
  Private GroupId As Integer?
  ''' <summary>
  ''' Set only by the obsolete constructor; Window_Loaded checks whether it is Nothing to choose
  ''' which tables to copy.
  ''' </summary>
  Private ReadOnly dataset As DataGridDataSet
  Private ReadOnly adapter1 As DataGridDataSet.dtCompressGroupDataTable
  Private ReadOnly adapter2 As DataGridDataSet.dtCompressFeatureDataTable
  Private ReadOnly adapter3 As DataGridDataSet.dtSupportPasswordDataTable
  ''' <summary>
  ''' Formats of all groups, which are filtered per group into the resource dtFormat; the obsolete
  ''' constructor starts it empty and Window_Loaded fills it.
  ''' </summary>
  Private ReadOnly adapter4 As DataGridDataSet.dtFormatDataTable
  ''' <summary>
  ''' True when the chosen format's group has dcSupportPassword equal to 1.
  ''' </summary>
  Private VisibleGroup As Boolean
  Private resourceDataSet As DataGridDataSet
  ''' <summary>選択中のフォーマットID</summary>
  Public Function GetCompressGroupId() As Integer?
    Return Me.GroupId
  End Function

  ''' <summary>パスワード入力フラグ</summary>
  Public Function GetSupportsPassword() As Boolean
    Return Me.VisibleGroup
  End Function

  <Obsolete>
  Public Sub New(ByVal group As Integer?, ByVal ds As DataGridDataSet)
    ' この呼び出しはデザイナーで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加します。
    Me.GroupId = group
    ' adapter1 to adapter3 stay Nothing on this path, so Window_Loaded reads those tables from
    ' this dataset instead.
    Me.dataset = ds
    Me.adapter4 = New DataGridDataSet.dtFormatDataTable()
    VisibleGroup = False
  End Sub

  Public Sub New(ByVal group As Integer?, ByVal ds As DataGridDataSet.dtCompressGroupDataTable,
                 ByVal ds2 As DataGridDataSet.dtCompressFeatureDataTable, ByVal ds3 As DataGridDataSet.dtSupportPasswordDataTable, ByVal ds4 As DataGridDataSet.dtFormatDataTable)
    ' この呼び出しはデザイナーで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加します。
    Me.GroupId = group
    Me.adapter1 = ds
    Me.adapter2 = ds2
    Me.adapter3 = ds3
    Me.adapter4 = ds4
    Me.VisibleGroup = False
  End Sub

  Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
    ' FindResource throws if the key is missing, so the XAML must declare this resource.
    Me.resourceDataSet = CType(Me.FindResource("dataGridDataSet"), DataGridDataSet)
    If Me.dataset IsNot Nothing Then
      DataTableCopyUtil.CopyTable(Me.dataset.dtCompressGroup, Me.resourceDataSet.dtCompressGroup)
      DataTableCopyUtil.CopyTable(Me.dataset.dtCompressFeature, Me.resourceDataSet.dtCompressFeature)
      DataTableCopyUtil.CopyTable(Me.dataset.dtSupportPassword, Me.resourceDataSet.dtSupportPassword)
      ' Formats go into adapter4 rather than into the resource, because the resource's dtFormat
      ' holds only the current group's formats.
      DataTableCopyUtil.CopyTable(Me.dataset.dtFormat, Me.adapter4)
    Else
      DataTableCopyUtil.CopyTable(Me.adapter1, Me.resourceDataSet.dtCompressGroup)
      DataTableCopyUtil.CopyTable(Me.adapter2, Me.resourceDataSet.dtCompressFeature)
      DataTableCopyUtil.CopyTable(Me.adapter3, Me.resourceDataSet.dtSupportPassword)
    End If
  End Sub

  Private Sub Window_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
    Dim formatRow As dtFormatRow = Nothing
    ' Example: GroupId 5 whose format row has dcCompressGroup 2 selects the grid row with dcValue
    ' 2.
    If Me.GroupId.HasValue Then
      formatRow = Me.adapter4.FindBydcValue(Me.GroupId.Value)
    End If
    If formatRow IsNot Nothing Then
      Dim target As Integer = formatRow.dcCompressGroup
      For Each item As DataRowView In Me.FormatGrid.Items
        Dim row As dtCompressGroupRow = CType(item.Row, dtCompressGroupRow)
        If target.Equals(row.dcValue) Then
          ' Selecting the row raises FormatGrid_SelectionChanged, which fills CompressGroupBox and
          ' picks a format in it.
          Me.FormatGrid.SelectedItem = item
          Me.FormatGrid.ScrollIntoView(item)
          Exit For
        End If
      Next
    End If
    Me.FormatGrid.Focus()
  End Sub

  Private Sub FormatGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles FormatGrid.SelectionChanged
    Dim compressGroupId As Integer? = Nothing
    Dim introductionId As String = Nothing
    Dim defaultSelected As Integer? = Nothing
    Dim selected As DataRowView = CType(Me.FormatGrid.SelectedItem, DataRowView)
    If selected IsNot Nothing Then
      Dim row As dtCompressGroupRow = CType(selected.Row, dtCompressGroupRow)
      compressGroupId = row.dcValue
      introductionId = row.dcIntroductionId
      defaultSelected = row.dcDefaultSelected
    End If
    ' When a format was selected, clearing the selection sends a null item to
    ' CompressGroupBox_SelectionChanged, which disables OK and Cancel until a format is picked
    ' again.
    Me.CompressGroupBox.SelectedItem = Nothing
    Me.resourceDataSet.dtFormat.Clear()
    If compressGroupId.HasValue Then
      ' dtFormat is rebuilt from copies of this group's format rows. A group with no formats leaves
      ' dtFormat empty.
      For Each formatRow As dtFormatRow In Me.adapter4.Rows
        If compressGroupId.Value = formatRow.dcCompressGroup Then
          Dim newRow As dtFormatRow = Me.resourceDataSet.dtFormat.NewdtFormatRow()
          newRow.dcValue = formatRow.dcValue
          newRow.dcName = formatRow.dcName
          newRow.dcCompressGroup = formatRow.dcCompressGroup
          Me.resourceDataSet.dtFormat.AdddtFormatRow(newRow)
        End If
      Next
      ' Prefers the current GroupId if this group has it, then the group's dcDefaultSelected, then
      ' -1. A format choice overwrites GroupId, so a group picked later starts from its default
      ' unless it holds that chosen format.
      If Me.GroupId.HasValue Then
        If Me.resourceDataSet.dtFormat.FindBydcValue(Me.GroupId.Value) IsNot Nothing Then
          Dim currentRow As dtFormatRow = Me.resourceDataSet.dtFormat.FindBydcValue(Me.GroupId.Value)
          Me.CompressGroupBox.SelectedValue = currentRow.dcValue
        ElseIf defaultSelected.HasValue Then
          Dim defaultRow As dtFormatRow = Me.resourceDataSet.dtFormat.FindBydcValue(defaultSelected.Value)
          Me.CompressGroupBox.SelectedValue = defaultRow.dcValue
        Else
          Me.CompressGroupBox.SelectedValue = -1
        End If
      ElseIf defaultSelected.HasValue Then
        Dim defaultRow As dtFormatRow = Me.resourceDataSet.dtFormat.FindBydcValue(defaultSelected.Value)
        Me.CompressGroupBox.SelectedValue = defaultRow.dcValue
      Else
        Me.CompressGroupBox.SelectedValue = -1
      End If
    End If
    ' The intro text is looked up by the row's dcIntroductionId; with no row or no ID the box is
    ' emptied.
    If Not String.IsNullOrEmpty(introductionId) Then
      Me.IntroductionBox.Text = XmlMessageUtil.GetMessageAsAid(introductionId)
    Else
      Me.IntroductionBox.Text = String.Empty
    End If
  End Sub

  Private Sub CompressGroupBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles CompressGroupBox.SelectionChanged
    Dim selected As DataRowView = CType(Me.CompressGroupBox.SelectedItem, DataRowView)
    If selected IsNot Nothing Then
      Dim formatRow As dtFormatRow = CType(selected.Row, dtFormatRow)
      Dim compressGroupRow As dtCompressGroupRow = Me.resourceDataSet.dtCompressGroup.FindBydcValue(formatRow.dcCompressGroup)
      ' Only a non-null selection updates GroupId and VisibleGroup, so a cleared selection keeps
      ' the last values while the buttons are disabled.
      Me.GroupId = formatRow.dcValue
      Me.OkButton.IsEnabled = True
      Me.CancelButton.IsEnabled = True
      If 1 = compressGroupRow.dcSupportPassword Then
        Me.VisibleGroup = True
      Else
        Me.VisibleGroup = False
      End If
    Else
      Me.OkButton.IsEnabled = False
      Me.CancelButton.IsEnabled = False
    End If
  End Sub

  Private Sub OkButton_Click(sender As Object, e As RoutedEventArgs) Handles OkButton.Click
    Me.DialogResult = True
    Me.Close()
  End Sub

  Private Sub CancelButton_Click(sender As Object, e As RoutedEventArgs) Handles CancelButton.Click
    Me.DialogResult = False
    Me.Close()
  End Sub


End Class
End Namespace
