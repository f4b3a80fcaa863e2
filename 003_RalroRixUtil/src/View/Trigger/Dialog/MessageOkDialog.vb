Imports System.Windows
Imports RalroRixUtil.Util

Namespace View.Trigger.Dialog
    ''' <summary>
    ''' A message box with an OK button; its result is always True.
    ''' </summary>
    Public Class MessageOkDialog
        Implements IDialog

        ''' <summary>
        ''' _kind picks the box icon through DialogUtil.GetImage; _text is shown exactly as passed,
        ''' with no message look-up.
        ''' </summary>
        Private ReadOnly _kind As DialogUtil.MessageKind
        Private ReadOnly _text As String

        Public Sub New(kind As DialogUtil.MessageKind, text As String)
            _kind = kind
            _text = text
        End Sub

        Public Function ShowDialog(owner As Window) As Boolean? Implements IDialog.ShowDialog
            ' Without an owner the box has an empty caption and no owner window; with one, it is
            ' modal to that window and uses the window's title as caption.
            If owner Is Nothing Then
                MessageBox.Show(_text, String.Empty, MessageBoxButton.OK, DialogUtil.GetImage(_kind))
            Else
                MessageBox.Show(owner, _text, owner.Title, MessageBoxButton.OK, DialogUtil.GetImage(_kind))
            End If
            ' The box's own result is not read, so True comes back however the box was closed.
            Return True
        End Function

        ''' <summary>A message selects nothing.</summary>
        Public Function GetSelectItems(Of T)() As List(Of T) Implements IDialog.GetSelectItems
            Return New List(Of T)
        End Function
    End Class
End Namespace
