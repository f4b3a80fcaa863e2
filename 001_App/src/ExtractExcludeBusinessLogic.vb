' Handles the commands of a window that keeps a list of extract or exclude filters, each a row of
' ExtractExcludeFile with a keyword, a type and a check flag. Adding and editing both build an
' ExcludeEntry, open an editor window through RaiseShowWindowEvent, and copy ExcludeValue and
' ExcludeType into a row only when the returned editor's ReturnCode is True. Removing deletes the
' row passed from the grid. The grid menu handlers check, uncheck or invert either the selected
' rows or the whole table. ConfirmYes and ConfirmNo close the window, and only ConfirmYes sets
' DialogResult to True.
Imports RalroRix.ViewModel
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.ViewModel

Public NotInheritable Class ExtractExcludeBusinessLogic
    Inherits AbstractBusinessLogic

    Private _ExtractExcludeFilterViewModel As ExtractExcludeFilterViewModel

    Public Sub New(viewModel As ExtractExcludeFilterViewModel)
        Me._ExtractExcludeFilterViewModel = viewModel
    End Sub

    ''' <summary>
    ''' ビューモデルを取得します。
    ''' </summary>
    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return Me._ExtractExcludeFilterViewModel
        End Get
    End Property

    ''' <summary>
    ''' 初期化イベント
    ''' </summary>
    Public Sub Initialize(param As Object)

        ' Asks the shell for the stock help icon, then converts it to a bitmap and an image source
        ' so the view can bind Question to it.
        Dim objQuestion = RalroRixUtil.Util.NativeMethods.GetSystemIcon(RalroRixUtil.Util.NativeMethods.SHSTOCKICONID.SIID_HELP, RalroRixUtil.Util.NativeMethods.SHGSI.SHGSI_ICONLOCATION)
        Me._ExtractExcludeFilterViewModel.Question = RalroRixUtil.Util.NativeMethods.GetImageSource(objQuestion.ToBitmap())

    End Sub


    Public Sub ShowXmlMessage(param As Object)

        ' The argument is turned into a string with CStr and used as the key for the message text
        ' shown in an info dialog.
        Dim msg = RalroRixUtil.Util.XmlMessageUtil.GetMessageAsAid(CStr(param))

        ' ダイアログを表示してメッセージを表示
        Me.RaiseShowDaialogEvent(New MessageOkDialog(RalroRixUtil.Util.DialogUtil.MessageKind.Info, msg))

    End Sub

    ''' <summary>
    ''' グリッドチェックボックス変更イベント
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub GridCheckedChange(param As Object)

    End Sub

    ''' <summary>
    ''' 一覧追加
    ''' </summary>
    ''' <param name="parameter"></param>
    Public Sub ExtractExcludeAdd(parameter As Object)

        ' フィルター追加
        Dim prm = New ExcludeEntry With {
            .ExcludeType = 0,
            .ExcludeValue = String.Empty,
            .ExtractExcludeType = Me._ExtractExcludeFilterViewModel.ExtractExcludeType
        }

        ' The new entry starts with type 0 and an empty value, and the object returned for it must
        ' be an ExtractExcludeEditorViewModel or DirectCast throws.
        Dim result = DirectCast(RaiseShowWindowEvent(GetType(App.StartupWindow), prm), ExtractExcludeEditorViewModel)
        If result.ReturnCode Then

            ' 追加対象
            Dim dr = Me._ExtractExcludeFilterViewModel.ExtractExcludeFile.NewdtExtractExcludeFileRow()
            ' A fresh Guid gives each added filter its own identity, and dcSelected starts True so
            ' a new filter is checked.
            dr.dcGuid = Guid.NewGuid()
            dr.dcSelected = True
            dr.dcKeyword = result.ExcludeValue
            ' ExcludeType is read through Value, so the editor must supply a type whenever it
            ' reports ReturnCode True.
            dr.dcType = result.ExcludeType.Value
            Me._ExtractExcludeFilterViewModel.ExtractExcludeFile.AdddtExtractExcludeFileRow(dr)

        End If

    End Sub

    ''' <summary>
    ''' フィルター編集
    ''' </summary>
    ''' <param name="parameter">行</param>
    Public Sub ExtractExcludeEdit(parameter As Object)

        ' The argument must be a grid DataRowView whose Row is a dtExtractExcludeFileRow.
        Dim rv = DirectCast(parameter, DataRowView)
        Dim dr = DirectCast(rv.Row, dtExtractExcludeFileRow)

        ' The editor is seeded with the row's current type and keyword so the user changes
        ' existing values.
        Dim prm = New ExcludeEntry With {
            .ExcludeType = dr.dcType,
            .ExcludeValue = dr.dcKeyword,
            .ExtractExcludeType = Me._ExtractExcludeFilterViewModel.ExtractExcludeType
        }

        Dim result = DirectCast(RaiseShowWindowEvent(GetType(App.StartupWindow), prm), ExtractExcludeEditorViewModel)

        ' As when adding, the row changes only when the editor's ReturnCode is True.
        If result.ReturnCode Then
            ' The row is updated in place, so its Guid and check flag stay as they were.
            dr.dcKeyword = result.ExcludeValue
            dr.dcType = result.ExcludeType.Value
        End If

    End Sub

    ''' <summary>
    ''' フィルター削除
    ''' </summary>
    ''' <param name="parameter">行</param>
    Public Sub ExtractExcludeRemove(parameter As Object)

        Dim rv = DirectCast(parameter, DataRowView)
        Dim dr = DirectCast(rv.Row, dtExtractExcludeFileRow)

        ' Removes the chosen row from the filter table, so it drops out of the grid's list.
        Me._ExtractExcludeFilterViewModel.ExtractExcludeFile.RemovedtExtractExcludeFileRow(dr)

    End Sub


    ''' <summary>
    ''' 本ウィンドウグリッドメニュー選択行チェック
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ExcludeGridMenuSelectedAddCheck(param As Object)

        ' Same pattern as the other selection handlers: empty lists return early, null entries are
        ' skipped, and each row is cast to dtExtractExcludeFileRow.
        Dim list = Me._ExtractExcludeFilterViewModel.ExcludeGridSelectedRowViews

        If list.Count <= 0 Then
            Return
        End If

        For Each rv In list

            If rv IsNot Nothing Then
                Dim row = DirectCast(rv.Row, dtExtractExcludeFileRow)
                row.dcSelected = True
            End If

        Next


    End Sub

    ''' <summary>
    ''' 本ウィンドウグリッドメニュー選択データ解除
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ExcludeGridMenuSelectedRemoveCheck(param As Object)

        Dim list = Me._ExtractExcludeFilterViewModel.ExcludeGridSelectedRowViews

        If list.Count <= 0 Then
            Return
        End If

        For Each rv In list

            If rv IsNot Nothing Then
                Dim row = DirectCast(rv.Row, dtExtractExcludeFileRow)
                row.dcSelected = False
            End If

        Next

    End Sub

    ''' <summary>
    ''' 本ウィンドウグリッドメニュー全て選択
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ExcludeGridMenuAllCheck(param As Object)
        ' Covers every row in the table, not only the rows selected in the grid.
        Dim dt = Me._ExtractExcludeFilterViewModel.ExtractExcludeFile

        For Each dr In dt
            dr.dcSelected = True
        Next
    End Sub

    ''' <summary>
    ''' 本ウィンドウグリッドメニューチェック反転
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ExcludeGridMenuAllReverse(param As Object)
        Dim dt = Me._ExtractExcludeFilterViewModel.ExtractExcludeFile

        For Each dr In dt
            ' Each flag is negated on its own, so calling this twice leaves every row as it began.
            dr.dcSelected = Not dr.dcSelected
        Next
    End Sub

    ''' <summary>
    ''' 本ウィンドウグリッドメニュー解除チェック
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ExcludeGridMenuAllNoCheck(param As Object)
        Dim dt = Me._ExtractExcludeFilterViewModel.ExtractExcludeFile

        For Each dr In dt
            dr.dcSelected = False
        Next
    End Sub


    ''' <summary>
    ''' はい
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ConfirmYes(param As Object)

        ' DialogResult is set before the close event is raised, so it is already True when the
        ' window closes; ConfirmNo leaves DialogResult untouched.
        Me._ExtractExcludeFilterViewModel.DialogResult = True
        Me.RaiseCloseWindowEvent()

    End Sub

    ''' <summary>
    ''' いいえ
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ConfirmNo(param As Object)

        ' 閉じる
        Me.RaiseCloseWindowEvent()
    End Sub

End Class
