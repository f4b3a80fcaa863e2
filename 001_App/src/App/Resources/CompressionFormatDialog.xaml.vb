' Modal WPF dialog where the user picks a compression group in FormatGrid and then one of that
' group's formats in FormatComboBox; it exposes the chosen format code and whether the group
' supports passwords. Either constructor stores the initial code and the source tables, then hooks
' Loaded to fill the window's DataGridDataSet resource from them and ContentRendered to preselect
' the grid row of the initial code's group. A grid selection rebuilds that resource's dtFormat
' with the group's formats and picks a combo item. A combo selection updates the stored code and
' password flag and enables the buttons.
Imports RalroRixUtil.SystemMessage
Imports RalroRixUtil.CommonDataType.ComboItem

Imports RalroRixUtil
Imports RalroRixUtil.CommonDataType
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.Util


Namespace App.Resources
''' <summary>
''' 圧縮拡張子入力ダイアログ部分クラス
''' </summary>
''' <remarks></remarks>
Partial Public NotInheritable Class CompressionFormatDialog

#Region " メンバ "

    ''' <summary>圧縮形式追加・更新時の、処理対象圧縮拡張子コード</summary>
    Private mp_oCompressFormatCode As Integer?

    ''' <summary>
    ''' 【アプリケーションの設定】メニューの【詳細設定】ボタン押下で登録されるDBの構成を出来る限り変更せず登録する為、
    ''' ダイアログ内で編集された圧縮拡張子情報は一旦当クラス内で保持し、
    ''' ダイアログの返り値として渡す。
    ''' </summary>
    Private mp_aCompressGroupData As RalroRixUtil.DataSet.DataGridDataSet

    ''' <summary>圧縮拡張子テーブル</summary>
    Private mp_aDtCompress As RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupDataTable
    ''' <summary>圧縮機能テーブル</summary>
    Private mp_aDtCompressFeature As RalroRixUtil.DataSet.DataGridDataSet.dtCompressFeatureDataTable
    ''' <summary>CSパスワードサポートテーブル</summary>
    Private mp_aDtCSSupportPwd As RalroRixUtil.DataSet.DataGridDataSet.dtSupportPasswordDataTable
    ''' <summary>フォーマットテーブル</summary>
    Private mp_aDtFormat As RalroRixUtil.DataSet.DataGridDataSet.dtFormatDataTable

    ''' <summary>データグリッドデータセット</summary>
    Private mp_oDsDataGrid As RalroRixUtil.DataSet.DataGridDataSet

    ''' <summary>暗号化サポートフラグ</summary>
    Private mp_bIsSupportEncrypt As Boolean

#End Region

#Region "****************** コンストラクタ ******************"


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="ps_oCompressFormatCode">編集を行う選択された圧縮拡張子コード</param>
    ''' <remarks></remarks>
    <Obsolete>
    Public Sub New(ByVal ps_oCompressFormatCode As Integer?, ByVal ps_oFormatData As RalroRixUtil.DataSet.DataGridDataSet)
        ' Both handlers are attached before InitializeComponent, but they read the fields only
        ' when the window raises these events, which happens after the constructor has assigned
        ' them.
        AddHandler Me.Loaded _
            , Sub(sender As Object _
                , e As System.Windows.RoutedEventArgs)
                '圧縮拡張子一覧を編集用にコピー
                Me.mp_aCompressGroupData = DirectCast(Me.FindResource(ResourceStrings.GetString(-315348848)), RalroRixUtil.DataSet.DataGridDataSet)

                ' Only this constructor sets mp_oDsDataGrid. When it is set, dtFormat is also
                ' copied into the fresh, empty mp_aDtFormat, which is that table's only source of
                ' rows.
                If Me.mp_oDsDataGrid IsNot Nothing Then
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtCompressGroup, Me.mp_aCompressGroupData.dtCompressGroup)
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtCompressFeature, Me.mp_aCompressGroupData.dtCompressFeature)
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtSupportPassword, Me.mp_aCompressGroupData.dtSupportPassword)
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtFormat, Me.mp_aDtFormat)
                Else
                    DataTableCopyUtil.CopyTable(Me.mp_aDtCompress, Me.mp_aCompressGroupData.dtCompressGroup)
                    DataTableCopyUtil.CopyTable(Me.mp_aDtCompressFeature, Me.mp_aCompressGroupData.dtCompressFeature)
                    DataTableCopyUtil.CopyTable(Me.mp_aDtCSSupportPwd, Me.mp_aCompressGroupData.dtSupportPassword)
                End If
                ' Noneを一覧から削除する
                Dim removeNoneRows() As DataRow = Me.mp_aCompressGroupData.dtCompressGroup.Select(ResourceStrings.GetString(-315348742))
                ' The matching rows are gathered into an array by Select first, so removing them
                ' does not disturb an enumeration of Rows. An empty match removes nothing.
                For i As Integer = 0 To removeNoneRows.Count - 1
                    Me.mp_aCompressGroupData.dtCompressGroup.Rows.Remove(removeNoneRows(i))
                Next

            End Sub

        'DataGridで選択圧縮フォーマットを表示/選択状態にする。
        AddHandler Me.ContentRendered _
            , Sub(sender As Object _
                , e As System.EventArgs)

                ' Without a code, or with a code not in mp_aDtFormat, no grid row is selected.
                ' This runs on ContentRendered so the grid already has its items.
                Dim selectCompressGroupValue As Integer? = Nothing
                ' The initial format code is looked up in mp_aDtFormat to get its dcCompressGroup.
                ' For example, code 12 in a row with dcCompressGroup 3 leads to the grid row whose
                ' dcValue is 3.
                Dim selectFormatRow As RalroRixUtil.DataSet.DataGridDataSet.dtFormatRow = If(Me.mp_oCompressFormatCode Is Nothing, Nothing, Me.mp_aDtFormat.FindBydcValue(Me.mp_oCompressFormatCode.Value))
                If selectFormatRow IsNot Nothing Then selectCompressGroupValue = selectFormatRow.dcCompressGroup

                ' 圧縮形式拡張子をもとに選択されている圧縮拡張子を表示する
                For Each rowview As DataRowView In Me.FormatGrid.Items
                    Dim row As RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupRow = DirectCast(rowview.Row, RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupRow)
                    If selectCompressGroupValue.Equals(row.dcValue) Then
                        ' Setting SelectedItem raises FormatGrid_SelectionChanged, which rebuilds
                        ' the format list for this group and selects the initial code in the
                        ' combo.
                        Me.FormatGrid.SelectedItem = rowview
                        Me.FormatGrid.ScrollIntoView(rowview)
                        Exit For
                    End If
                Next
                ' The grid gets focus even when no row matched.
                Me.FormatGrid.Focus()

            End Sub

        ' 初期化
        Me.InitializeComponent()

        Me.mp_oCompressFormatCode = ps_oCompressFormatCode
        Me.mp_oDsDataGrid = ps_oFormatData
        ' Starts empty. The Loaded handler fills it from ps_oFormatData.dtFormat.
        Me.mp_aDtFormat = New RalroRixUtil.DataSet.DataGridDataSet.dtFormatDataTable()

        ' Stays False until a combo selection reports a group whose dcSupportPassword is 1.
        Me.mp_bIsSupportEncrypt = False

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="ps_oCompressFormatCode">編集を行う選択された圧縮形式拡張子</param>
    ''' <remarks></remarks>
    Public Sub New(
        ByVal ps_oCompressFormatCode As Integer?,
        ByVal ps_aDtCompress As RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupDataTable,
        ByVal ps_aDtCompressFeature As RalroRixUtil.DataSet.DataGridDataSet.dtCompressFeatureDataTable,
        ByVal ps_aDtCSSupportPwd As RalroRixUtil.DataSet.DataGridDataSet.dtSupportPasswordDataTable,
        ByVal ps_aDtFormat As RalroRixUtil.DataSet.DataGridDataSet.dtFormatDataTable
    )
        ' This constructor never assigns mp_oDsDataGrid, so the Loaded handler below always takes
        ' its Else branch.
        AddHandler Me.Loaded _
            , Sub(sender As Object _
                , e As System.Windows.RoutedEventArgs)
                '圧縮拡張子一覧を編集用にコピー
                Me.mp_aCompressGroupData = DirectCast(Me.FindResource(ResourceStrings.GetString(-315348848)), RalroRixUtil.DataSet.DataGridDataSet)

                If Me.mp_oDsDataGrid IsNot Nothing Then
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtCompressGroup, Me.mp_aCompressGroupData.dtCompressGroup)
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtCompressFeature, Me.mp_aCompressGroupData.dtCompressFeature)
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtSupportPassword, Me.mp_aCompressGroupData.dtSupportPassword)
                    DataTableCopyUtil.CopyTable(Me.mp_oDsDataGrid.dtFormat, Me.mp_aDtFormat)
                Else
                    ' The caller's format table is not copied here. mp_aDtFormat refers to
                    ' ps_aDtFormat itself, and the code shown only reads from it.
                    DataTableCopyUtil.CopyTable(Me.mp_aDtCompress, Me.mp_aCompressGroupData.dtCompressGroup)
                    DataTableCopyUtil.CopyTable(Me.mp_aDtCompressFeature, Me.mp_aCompressGroupData.dtCompressFeature)
                    DataTableCopyUtil.CopyTable(Me.mp_aDtCSSupportPwd, Me.mp_aCompressGroupData.dtSupportPassword)
                End If
                ' Noneを一覧から削除する
                Dim removeNoneRows() As DataRow = Me.mp_aCompressGroupData.dtCompressGroup.Select(ResourceStrings.GetString(-315348742))
                For i As Integer = 0 To removeNoneRows.Count - 1
                    Me.mp_aCompressGroupData.dtCompressGroup.Rows.Remove(removeNoneRows(i))
                Next

            End Sub

        'DataGridで選択圧縮フォーマットを表示/選択状態にする。
        AddHandler Me.ContentRendered _
            , Sub(sender As Object _
                , e As System.EventArgs)

                ' Without a code, or with a code not in mp_aDtFormat, no grid row is selected.
                Dim selectCompressGroupValue As Integer? = Nothing
                ' Same preselection as the other constructor, but the lookup runs against the
                ' caller's format table.
                Dim selectFormatRow As RalroRixUtil.DataSet.DataGridDataSet.dtFormatRow = If(Me.mp_oCompressFormatCode Is Nothing, Nothing, Me.mp_aDtFormat.FindBydcValue(Me.mp_oCompressFormatCode.Value))
                If selectFormatRow IsNot Nothing Then selectCompressGroupValue = selectFormatRow.dcCompressGroup

                ' 圧縮形式拡張子をもとに選択されている圧縮拡張子を表示する
                For Each rowview As DataRowView In Me.FormatGrid.Items
                    Dim row As RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupRow = DirectCast(rowview.Row, RalroRixUtil.DataSet.DataGridDataSet.dtCompressGroupRow)
                    If selectCompressGroupValue.Equals(row.dcValue) Then
                        Me.FormatGrid.SelectedItem = rowview
                        Me.FormatGrid.ScrollIntoView(rowview)
                        Exit For
                    End If
                Next
                Me.FormatGrid.Focus()

            End Sub

        ' 初期化
        Me.InitializeComponent()

        Me.mp_oCompressFormatCode = ps_oCompressFormatCode
        Me.mp_aDtCompress = ps_aDtCompress
        Me.mp_aDtCompressFeature = ps_aDtCompressFeature
        Me.mp_aDtCSSupportPwd = ps_aDtCSSupportPwd
        ' Kept by reference. FormatGrid_SelectionChanged reads each selected group's formats from
        ' it.
        Me.mp_aDtFormat = ps_aDtFormat

        Me.mp_bIsSupportEncrypt = False

    End Sub


#End Region

#Region "****************** アクセッサ ******************"

    ''' <summary>
    ''' 選択された圧縮拡張子コードを返す。
    ''' </summary>
    ''' <returns>選択された圧縮拡張子コード</returns>
    ''' <remarks></remarks>
    Public Function GetInitialValue() As Integer?
        ' Returns the code last stored by FormatComboBox_SelectionChanged, or the constructor's
        ' code if no combo item was ever selected. Cancel does not restore the constructor's
        ' value.
        Return Me.mp_oCompressFormatCode
    End Function

    ''' <summary>
    ''' 暗号化をサポートしている場合True、サポートしていない場合Falseを返す
    ''' </summary>
    ''' <returns>暗号化サポートフラグ</returns>
    ''' <remarks></remarks>
    Public Function GetSupportsPassword() As Boolean
        ' Reflects only the most recent combo selection. It is False if no selection was made.
        Return Me.mp_bIsSupportEncrypt
    End Function

#End Region

#Region "****************** イベント ******************"

    ''' <summary>
    ''' コンボボックスの選択変更時に拡張子文を変更する
    ''' </summary>
    ''' <param name="sender">コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub FormatComboBox_SelectionChanged(
        ByVal sender As System.Object,
        ByVal e As System.Windows.Controls.SelectionChangedEventArgs
    ) Handles FormatComboBox.SelectionChanged
        ' SelectedItem is Nothing right after FormatGrid_SelectionChanged resets the combo, which
        ' leads to the Else branch that disables both buttons until a format is chosen.
        Dim aSelectedItem As System.Data.DataRowView = DirectCast(Me.FormatComboBox.SelectedItem, System.Data.DataRowView)


        If (aSelectedItem IsNot Nothing) Then

            'アイテムのカラム情報を取得
            Dim rowData As DataSet.DataGridDataSet.dtFormatRow = DirectCast(aSelectedItem.Row, DataSet.DataGridDataSet.dtFormatRow)
            ' The group row is found in the Loaded copy of dtCompressGroup by the format's
            ' dcCompressGroup.
            Dim groupRow As DataSet.DataGridDataSet.dtCompressGroupRow = Me.mp_aCompressGroupData.dtCompressGroup.FindBydcValue(rowData.dcCompressGroup)

            ' The chosen format's dcValue becomes the result code at once, before OK is pressed.
            Me.mp_oCompressFormatCode = rowData.dcValue

            ' 決定ボタンを有効にする
            Me.OkButton.IsEnabled = True
            ' キャンセルボタンを有効にする
            Me.CancelButton.IsEnabled = True

            ' Only a dcSupportPassword of exactly 1 counts as support. Zero or any other value
            ' sets the flag to False.
            If (1 = groupRow.dcSupportPassword) Then

                Me.mp_bIsSupportEncrypt = True

            Else

                Me.mp_bIsSupportEncrypt = False

            End If

        Else
            ' 決定ボタンを無効にする
            Me.OkButton.IsEnabled = False
            ' キャンセルボタンを無効にする
            Me.CancelButton.IsEnabled = False
        End If

    End Sub

    ''' <summary>
    ''' キャンセル押下時処理(モーダルウィンドウを閉じる)
    ''' </summary>
    ''' <param name="sender">コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles CancelButton.Click
        ' When the dialog is shown with ShowDialog, False is what ShowDialog returns to the
        ' caller.
        Me.DialogResult = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' 決定ボタン押下時処理(モーダルウィンドウを閉じる)
    ''' </summary>
    ''' <param name="sender">コントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles OkButton.Click
        ' When the dialog is shown with ShowDialog, True is what it returns. OK is enabled only
        ' while the combo has a selected format.
        Me.DialogResult = True
        Me.Close()
    End Sub


#Region "フィールドビジネスロジック"

    ''' <summary>
    ''' Rebuilds the format list for the selected group and chooses a combo item in order of
    ''' preference: the stored code if it belongs to the group, then the group's dcDefaultSelected,
    ''' then none. It also shows the group's introduction text.
    ''' </summary>
    Private Sub FormatGrid_SelectionChanged(sender As System.Object, e As System.Windows.Controls.SelectionChangedEventArgs) Handles FormatGrid.SelectionChanged

        Dim selectValue As Integer? = Nothing
        Dim introductionId As String = Nothing

        Dim defaultSelected As Integer? = Nothing


        ' 選択された行を取得する
        Dim rowView As DataRowView = DirectCast(Me.FormatGrid.SelectedItem, DataRowView)

        ' With no selected grid row, selectValue stays Nothing, so the format list is only cleared
        ' and the introduction text is emptied.
        If (rowView IsNot Nothing) Then

            'アイテムのカラム情報を取得
            Dim row As DataSet.DataGridDataSet.dtCompressGroupRow = DirectCast(rowView.Row, DataSet.DataGridDataSet.dtCompressGroupRow)

            selectValue = row.dcValue
            introductionId = row.dcIntroductionId

            defaultSelected = row.dcDefaultSelected
        End If


        ' --------- 選択された圧縮形式一覧の情報から、コンボリストボックスを再作成する処理 ---------

        ' コンボリストボックスの選択を初期化する
        Me.FormatComboBox.SelectedItem = Nothing

        ' 取得済みフォーマットをクリアする
        Me.mp_aCompressGroupData.dtFormat.Clear()


        ' *********************** 圧縮形式の再作成 ***********************
        If (selectValue IsNot Nothing) Then

            ' 選択された行に該当する圧縮形式一覧を取得する
            For Each loopRow As DataSet.DataGridDataSet.dtFormatRow In Me.mp_aDtFormat.Rows

                ' Every format whose dcCompressGroup equals the selected group's dcValue is kept.
                ' For example, formats with groups 3, 3 and 5 give two rows when group 3 is
                ' selected.
                If (selectValue.Value = loopRow.dcCompressGroup) Then

                    ' A fresh row is made from the target table because a DataRow belongs to the
                    ' table that created it. Adding loopRow itself would throw, since it already
                    ' belongs to mp_aDtFormat.
                    Dim newFormatRow As DataSet.DataGridDataSet.dtFormatRow = Me.mp_aCompressGroupData.dtFormat.NewdtFormatRow()
                    newFormatRow.dcValue = loopRow.dcValue
                    newFormatRow.dcName = loopRow.dcName
                    newFormatRow.dcCompressGroup = loopRow.dcCompressGroup
                    ' 対象の圧縮形式をコンボリストボックス一覧に追加する
                    Me.mp_aCompressGroupData.dtFormat.AdddtFormatRow(newFormatRow)

                End If
            Next

            ' The stored code is the last combo choice, so it survives only until another group is
            ' picked. For example, code 12 in group 3 is kept for group 3, but selecting group 5
            ' makes group 5's default the code, and returning to group 3 then falls back to group
            ' 3's default.
            If (Me.mp_oCompressFormatCode IsNot Nothing) Then

                If (Me.mp_aCompressGroupData.dtFormat.FindBydcValue(Me.mp_oCompressFormatCode.Value) IsNot Nothing) Then

                    Dim selectFormatRow As DataSet.DataGridDataSet.dtFormatRow = Me.mp_aCompressGroupData.dtFormat.FindBydcValue(Me.mp_oCompressFormatCode.Value)
                    ' When the value matches a combo item, setting SelectedValue raises
                    ' FormatComboBox_SelectionChanged, which stores the code and password flag and
                    ' re-enables the buttons.
                    Me.FormatComboBox.SelectedValue = selectFormatRow.dcValue

                ElseIf (defaultSelected IsNot Nothing) Then

                    Dim defaultSelectFormat As DataSet.DataGridDataSet.dtFormatRow = Me.mp_aCompressGroupData.dtFormat.FindBydcValue(defaultSelected.Value)
                    Me.FormatComboBox.SelectedValue = defaultSelectFormat.dcValue

                Else
                    ' 選択解除する
                    Me.FormatComboBox.SelectedValue = -1
                End If

            Else
                ' With no code stored yet, the group's default format is chosen if the group has
                ' one.
                If (defaultSelected IsNot Nothing) Then

                    Dim defaultSelectFormat As DataSet.DataGridDataSet.dtFormatRow = Me.mp_aCompressGroupData.dtFormat.FindBydcValue(defaultSelected.Value)
                    Me.FormatComboBox.SelectedValue = defaultSelectFormat.dcValue

                Else
                    ' 選択解除する
                    Me.FormatComboBox.SelectedValue = -1
                End If
            End If

        End If

        ' --------- 【選択された圧縮形式一覧の入力値に、「備考」テキスト】の内容を反映する ---------
        If Not (String.IsNullOrEmpty(introductionId)) Then
            ' The introduction id is resolved to display text through XmlMessageUtil. A Nothing or
            ' empty id clears the box instead.
            Me.IntroductionTextBox.Text = XmlMessageUtil.GetMessageAsAid(introductionId)

        Else
            Me.IntroductionTextBox.Text = String.Empty
        End If

    End Sub

#End Region
#End Region

End Class
End Namespace
