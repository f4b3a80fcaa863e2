' Validates the input of the exclude-entry editor dialog and reports how the dialog ended. The
' constructor stores the view model, which the ViewModel property exposes to the base class.
' ClickOk trims the entered value and writes it back. It rejects an empty value, and also a
' non-numeric value when the selected type's row is marked numeric; on rejection it shows an error
' dialog and keeps the window open. On success ClickOk sets ReturnCode to True and closes the
' window, while ClickCancel sets it to False and closes. Initialize and ContentRendered do
' nothing.
Imports System.Windows

Imports RalroRix.Common
Imports RalroRix.ViewModel
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.Util

''' <summary>
''' 抽出除外設定(種別/拡張子)編集画面のため処理クラス
''' </summary>
Public NotInheritable Class ExtractExcludeEditorLogic
    Inherits AbstractBusinessLogic

    Private mParent As ExtractExcludeEditorViewModel

    Public Sub New(parent As ExtractExcludeEditorViewModel)
        MyBase.New()

        mParent = parent
    End Sub

    Public Overrides ReadOnly Property ViewModel As RalroRixUtil.ViewModel.AbstractViewModel
        Get
            Return mParent
        End Get
    End Property
    ''' <summary>
    ''' Window初期化完了（データがセットされている）
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub Initialize(param As Object)
    End Sub
    ''' <summary>
    ''' レンダリング完了
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ContentRendered(param As Object)
    End Sub
    ''' <summary>
    ''' ＯＫボタンクリック
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ClickOk(param As Object)
        Dim value As String
        ' Trimming and writing the value back makes the view model hold exactly the text that was
        ' validated; for example, "  .txt " becomes ".txt".
        value = Trim(mParent.ExcludeValue)
        mParent.ExcludeValue = value
        ' Input made only of spaces becomes empty after Trim and is rejected here.
        If String.IsNullOrEmpty(value) Then
            'OKボタン押下時、空文字だったらエラーにする
            RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.ErrorMessage, XmlMessageUtil.GetMessageAsAid(AidMessage.msge1062)))
            Return
        End If
        ' Only a selected type triggers the numeric check. AndAlso skips the table lookup when
        ' ExcludeType is Nothing, and the matching row's dcValuType decides the check.
        If mParent.ExcludeType Is Nothing = False AndAlso mParent.ExtractExcludeType.FindBydcValue(mParent.ExcludeType.Value).dcValuType = RalroRixUtil.Common.dcValuType.NUMERI Then
            'OKボタン押下時、指定項目が数値項目だったらエラーにする

            Dim d As Double = 0
            ' For example, "12.5" parses and passes, but "abc" fails and shows msge1063.
            If Double.TryParse(value, d) = False Then
                RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.ErrorMessage, XmlMessageUtil.GetMessageAsAid(AidMessage.msge1063)))
                Return
            End If
        End If

        ' ReturnCode is set before the close event so that the caller can read the outcome once
        ' the window has closed.
        mParent.ReturnCode = True
        RaiseCloseWindowEvent()
    End Sub
    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    ''' <param name="param"></param>
    Public Sub ClickCancel(param As Object)
        mParent.ReturnCode = False
        RaiseCloseWindowEvent()
    End Sub

End Class
