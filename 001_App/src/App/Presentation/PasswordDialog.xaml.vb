' Asks for a password through a StringBuilder supplied by the caller, and can show the path of the
' file being opened. On Loaded the buffer's current text pre-fills the PasswordBox. OK replaces
' the buffer's contents with what was typed and sets DialogResult to True. Cancel sets it to False
' and leaves the buffer unchanged.
Imports System.Windows
Imports System.Text

Namespace App.Presentation
''' <summary>
''' PasswordDialog.xaml の相互作用ロジック
''' </summary>
Partial Public NotInheritable Class PasswordDialog

	''' <summary>
	''' Owned by the caller. The result is written into this buffer rather than returned.
	''' </summary>
	Dim password As StringBuilder
	Dim openFilePath As String

	Public Sub New(password As StringBuilder)

		' この呼び出しはデザイナーで必要です。
		InitializeComponent()
		Me.password = password
		openFilePath = Nothing
		' InitializeComponent() 呼び出しの後で初期化を追加します。

	End Sub

	Public Sub New(password As StringBuilder, openFilePath As String)
		' この呼び出しは、 Windowsフォーム デザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
		Me.password = password
		Me.openFilePath = openFilePath
	End Sub

	Private Sub okButton_pressed() Handles OkButton.Click
		password.Clear()
		password.Append(Me.PasswordBox.Password)
		Me.DialogResult = True
	End Sub

	Private Sub cancelButton_pressed(sender As Object, e As RoutedEventArgs) Handles CancelButton.Click
		Me.DialogResult = False
	End Sub

	Private Sub loadedInit() Handles MyClass.Loaded
		Me.PasswordBox.Password = password.ToString

		If Not String.IsNullOrEmpty(openFilePath) Then
			Dim relativeDirectoryArr As String = System.IO.Path.GetDirectoryName(openFilePath)
			Dim DirectoryName As String = Nothing
			' For example, a 40-character directory keeps its first 30 characters plus "...", and
			' then the file name is joined on with Path.Combine.
			If relativeDirectoryArr.Length > 30 Then
				DirectoryName = relativeDirectoryArr.Substring(0, 30) + "..."
			Else
				DirectoryName = relativeDirectoryArr
			End If
			Dim showPath As String = System.IO.Path.Combine(DirectoryName, System.IO.Path.GetFileName(openFilePath))
			PathBlock.Text = showPath
		End If


	End Sub

End Class
End Namespace
