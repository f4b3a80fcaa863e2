' Passes the window the action is attached to into the doWork method of the WindowContext given as
' the parameter.
Imports System.Windows
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class WindowCommandAction
    Inherits TriggerAction(Of Window)

    Protected Overrides Sub Invoke(parameter As Object)
        CType(parameter, WindowContext).doWork(Me.AssociatedObject)
    End Sub
End Class
End Namespace
