Imports System.Windows
Imports RalroRixUtil.Util

Namespace View.Trigger.Dialog
    ''' <summary>
    ''' A message box with Yes and No buttons; its result is True for Yes.
    ''' </summary>
    Public Class MessageYesNoDialog
        Implements IDialog

        ''' <summary>
        ''' _kind picks the box icon through DialogUtil.GetImage; _text is shown exactly as passed.
        ''' </summary>
        Private ReadOnly _kind As DialogUtil.MessageKind
        Private ReadOnly _text As String

        Public Sub New(kind As DialogUtil.MessageKind, text As String)
            _kind = kind
            _text = text
        End Sub

        Public Function ShowDialog(owner As Window) As Boolean? Implements IDialog.ShowDialog
            Dim result As MessageBoxResult
            ' With no owner the caption is empty; otherwise the box is modal to the owner and
            ' shows the owner's title.
            If owner Is Nothing Then
                result = MessageBox.Show(_text, String.Empty, MessageBoxButton.YesNo, DialogUtil.GetImage(_kind))
            Else
                result = MessageBox.Show(owner, _text, owner.Title, MessageBoxButton.YesNo, DialogUtil.GetImage(_kind))
            End If
            ' Any result other than Yes gives False, so this never returns Nothing even though the
            ' return type allows it.
            Return result = MessageBoxResult.Yes
        End Function

        ''' <summary>A message selects nothing.</summary>
        Public Function GetSelectItems(Of T)() As List(Of T) Implements IDialog.GetSelectItems
            ' A new empty list is made on every call.
            Return New List(Of T)
        End Function
    End Class
End Namespace
