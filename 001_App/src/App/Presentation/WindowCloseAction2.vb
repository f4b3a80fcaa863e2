' Trigger action that passes its attached window to wt on the WindowHost given as the trigger
' parameter.
Imports System.Windows.Interactivity
Imports System.Windows

Namespace App.Presentation
Public NotInheritable Class WindowCloseAction2
    Inherits TriggerAction(Of Window)

    Protected Overrides Sub Invoke(ByVal parameter As Object)
        ' DirectCast throws if the parameter is not a WindowHost.
        Dim v As WindowHost = DirectCast(parameter, WindowHost)
        v.wt(Me.AssociatedObject)
    End Sub
End Class
End Namespace
