Imports System.Windows.Interactivity

Namespace App.Presentation
''' <summary>
''' Closes the associated window; the trigger parameter must be the CloseWindowEventArgs of a close request.
''' </summary>
Public NotInheritable Class WindowCloseAction
    Inherits TriggerAction(Of System.Windows.Window)

    Protected Overrides Sub Invoke(parameter As Object)
        Dim wkice As RalroRixUtil.Model.EventArg.CloseWindowEventArgs = DirectCast(parameter, RalroRixUtil.Model.EventArg.CloseWindowEventArgs)
        ' DialogResult can only be set on a window shown modally, so check modality first.
        If System.Windows.Interop.ComponentDispatcher.IsThreadModal Then
            Me.AssociatedObject.DialogResult = wkice.ReturnValue
        End If
        Me.AssociatedObject.Close()
    End Sub

End Class
End Namespace
