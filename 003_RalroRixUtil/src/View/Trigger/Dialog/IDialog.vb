Namespace View.Trigger.Dialog
    ''' <summary>
    ''' BusinessLogicがRaiseShowDaialogEventで画面に表示させるダイアログ
    ''' </summary>
    Public Interface IDialog
        ''' <summary>ダイアログを表示し、その結果を返す</summary>
        Function ShowDialog(owner As System.Windows.Window) As Boolean?
        ''' <summary>ダイアログで選択された項目(フォルダーのパスなど)</summary>
        Function GetSelectItems(Of T)() As List(Of T)
    End Interface
End Namespace
