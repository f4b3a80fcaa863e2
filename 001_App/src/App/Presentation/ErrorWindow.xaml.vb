' Shows an error detail string in a window. The constructor only stores the text, and it reaches
' DetailsBox when CloseButton loads, after InitializeComponent has built the controls.
Namespace App.Presentation
Public NotInheritable Class ErrorWindow

    Private _detailText As String
    Public Sub New(ByVal showString As String)
        ' Brings the window to the front once its content has rendered.
        AddHandler ContentRendered, Sub(sender, e)
                                        Activate()
                                    End Sub

        InitializeComponent()

        _detailText = showString
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub

    Private Sub ReText_ScreenCopy(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles CopyButton.Click
        ' Selecting everything first makes Copy put the whole detail text on the clipboard.
        DetailsBox.SelectAll()
        DetailsBox.Copy()
    End Sub

    Private Sub CloseButton_Loaded() Handles CloseButton.Loaded
        DetailsBox.Text = _detailText
    End Sub

End Class
End Namespace
