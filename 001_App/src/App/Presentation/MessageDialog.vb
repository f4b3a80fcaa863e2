' Simple message window. The text passed to the constructor is kept in a field and copied into
' MessageBlock on Loaded. The close button closes the window.
Imports System.Windows

Namespace App.Presentation
Partial Public NotInheritable Class MessageDialog

	Private message As String

	Public Sub New(mess As String)

		' この呼び出しは、 Windowsフォーム デザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
		message = mess
	End Sub

	Private Sub OK_Click(sender As Object, e As RoutedEventArgs) Handles CloseButton.Click

		Me.Close()

	End Sub

	Private Sub loaded_set_message() Handles MyClass.Loaded
		Me.MessageBlock.Text = Me.message
	End Sub
End Class
End Namespace
