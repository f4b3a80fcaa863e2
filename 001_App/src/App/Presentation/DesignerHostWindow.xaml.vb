Namespace App.Presentation
''' <summary>
''' DesignerHostWindow.xaml の相互作用ロジック
''' </summary>
Partial Public NotInheritable Class DesignerHostWindow


    ''' <summary>
    ''' None of the controls have names or handlers, so nothing is wired up here.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
End Namespace
