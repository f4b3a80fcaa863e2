' A WPF dialog that edits a password held in a StringBuilder supplied by the caller, so the
' builder carries the value both in and out. On load the builder's text fills the password box. OK
' overwrites the builder with the box's content and closes with DialogResult True. Cancel closes
' with False and leaves the builder as it was. The second constructor also takes a file path,
' which the dialog shows in shortened form.
Imports System.Windows
Imports System.Text
Imports System.IO

Namespace App.Resources
    '<summary>
    ''パスワード入力ダイアログのコードビハインド
    '</summary>
    Public NotInheritable Class PasswordDialog
        Inherits Window
        ''' <summary>
        ''' Owned by the caller and changed only in btnOk_Click, so the caller reads the result from
        ''' its own reference after the dialog closes.
        ''' </summary>
        Private rawPasswordBuilder As StringBuilder

        Private filePath As String

        Public Sub New(ByVal aStringBuilder As StringBuilder)
            InitializeComponent()
            rawPasswordBuilder = aStringBuilder
            ' With no path, Window_Loaded leaves PathText unchanged.
            filePath = Nothing
        End Sub

        Public Sub New(ByVal aStringBuilder As StringBuilder, aFilePath As String)
            InitializeComponent()
            rawPasswordBuilder = aStringBuilder
            filePath = aFilePath
        End Sub

        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            PasswordBox.Password = rawPasswordBuilder.ToString

            ' A null or empty path skips the path display, which is the case for the
            ' single-argument constructor.
            If Not String.IsNullOrEmpty(filePath) Then
                Dim dirPath = Path.GetDirectoryName(filePath)
                Dim shortedDir = String.Empty
                ' Directories longer than 30 characters are cut to their first 30 and followed by
                ' "...", while the file name is always shown in full.
                If dirPath.Length > 30 Then
                    shortedDir = dirPath.Substring(0, 30) & "..."
                Else
                    shortedDir = dirPath
                End If
                Dim fullPath = Path.Combine(shortedDir, Path.GetFileName(filePath))
                PathText.Text = fullPath
            End If

        End Sub

        Private Sub btnOk_Click(sender As Object, e As RoutedEventArgs) Handles OkButton.Click
            ' Clearing first makes the new password replace the old text instead of being added to
            ' it.
            rawPasswordBuilder.Clear()
            rawPasswordBuilder.Append(PasswordBox.Password)
            Me.DialogResult = True
        End Sub

        Private Sub btnCancel_Click(sender As Object, e As RoutedEventArgs) Handles CancelButton.Click
            ' The builder is not touched here, so the caller still holds the password it passed
            ' in.
            Me.DialogResult = False
        End Sub

    End Class
End Namespace
