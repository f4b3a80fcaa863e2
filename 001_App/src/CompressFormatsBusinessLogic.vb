' Handles the commands of a dialog that lists file formats, each with a check flag. The rows
' currently selected in the grid can be checked or unchecked, and every row of CompressFormats can
' be checked, unchecked or inverted. The dialog closes with DialogResult True or False. Every
' handler reads and writes the view model given to the constructor and ignores its own argument.
Imports RalroRix.ViewModel
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.ViewModel

Public NotInheritable Class CompressFormatsBusinessLogic
    Inherits AbstractBusinessLogic

    ''' <summary>
    ''' Holds the view model shared with the view; the ViewModel property hands the same instance to
    ''' the base class.
    ''' </summary>
    Private _CompressFormatsViewModel As CompressFormatsViewModel

    Private _Initialized As Boolean

    Public Sub New(viewModel As CompressFormatsViewModel)
        Me._CompressFormatsViewModel = viewModel
    End Sub

    ''' <summary>
    ''' ビューモデルを取得します。
    ''' </summary>
    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return Me._CompressFormatsViewModel
        End Get
    End Property

    ''' <summary>
    ''' ContentRenderedイベント
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ContentRendered(param As Object)

    End Sub

    ''' <summary>
    ''' 選択行チェック
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub GridMenuSelectedAddCheck(param As Object)

        ' Each entry is a DataRowView whose Row is cast to dtFileFormatRow, so a row of any other
        ' type throws InvalidCastException.
        Dim list = Me._CompressFormatsViewModel.GridSelectedRowViews

        ' An empty selection returns at once, leaving every row unchanged.
        If list.Count <= 0 Then
            Return
        End If

        For Each rv In list

            ' Null entries in the selection list are skipped rather than cast.
            If rv IsNot Nothing Then
                Dim row = DirectCast(rv.Row, dtFileFormatRow)
                row.dcSelected = True
            End If

        Next


    End Sub


    ''' <summary>
    ''' 選択行チェック解除
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub GridMenuSelectedRemoveCheck(param As Object)

        Dim list = Me._CompressFormatsViewModel.GridSelectedRowViews

        If list.Count <= 0 Then
            Return
        End If

        For Each rv In list

            If rv IsNot Nothing Then
                Dim row = DirectCast(rv.Row, dtFileFormatRow)
                row.dcSelected = False
            End If

        Next

    End Sub

    ''' <summary>
    ''' 全て選択
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub GridMenuAllCheck(param As Object)
        ' Unlike the selection handlers, this walks the whole typed table, so rows not shown as
        ' selected are checked too.
        Dim dt = Me._CompressFormatsViewModel.CompressFormats

        For Each dr In dt
            dr.dcSelected = True
        Next
    End Sub

    ''' <summary>
    ''' チェック反転
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub GridMenuAllReverse(param As Object)
        Dim dt = Me._CompressFormatsViewModel.CompressFormats

        For Each dr In dt
            ' Flips each row on its own, so a checked, unchecked pair becomes unchecked, checked,
            ' and a second call restores the original state.
            dr.dcSelected = Not dr.dcSelected
        Next
    End Sub

    ''' <summary>
    ''' 全て選択解除
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub GridMenuAllNoCheck(param As Object)
        Dim dt = Me._CompressFormatsViewModel.CompressFormats

        For Each dr In dt
            dr.dcSelected = False
        Next
    End Sub

    ''' <summary>
    ''' okボタン
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ButtonOk(param As Object)

        ' OKボタン設定
        Me._CompressFormatsViewModel.DialogResult = True
        ' 閉じる
        Me.RaiseCloseWindowEvent()

    End Sub

    ''' <summary>
    ''' キャンセルボタン
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ButtonCancel(param As Object)

        ' キャンセル設定
        Me._CompressFormatsViewModel.DialogResult = False
        ' 閉じる
        Me.RaiseCloseWindowEvent()

    End Sub

    ''' <summary>
    ''' グリッド選択変更イベント
    ''' </summary>
    ''' <param name="parameter"></param>
    Public Sub GridSelectionChanged(parameter As Object)

    End Sub

End Class
