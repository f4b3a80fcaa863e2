' Carries one dialog to show and, after it has run, the answer it gave. ShowDialog passes the
' owner window to the dialog's own ShowDialog and keeps the result, so DialogResult stays Nothing
' until that call is made.
Imports RalroRixUtil.View.Control
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.ViewModel

Namespace Model.EventArg
  Public Class ShowDialogEventArgs : Inherits AbstractShowEventArgs
    Sub New(ByVal dialog As IDialog)
      Me.Dialog = dialog
    End Sub
    Private _DialogResult As Boolean? = Nothing
    Public ReadOnly Property DialogResult As Boolean?
      Get
        Return _DialogResult
      End Get
    End Property
    Private _Dialog As IDialog
    Public Property Dialog As IDialog
      Get
        Return _Dialog
      End Get
      Set(value As IDialog)
        _Dialog = value
      End Set
    End Property
    Public Sub ShowDialog(ByVal form As System.Windows.Window)
      ' Each call overwrites the stored answer, so only the latest dialog result is kept.
      _DialogResult = Dialog.ShowDialog(form)
    End Sub
  End Class
End Namespace
