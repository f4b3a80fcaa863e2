' Passes its DataGrid to the GridHelper given as the trigger parameter, which runs the key-down
' rename handling.
Imports System.Windows.Controls
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class DataGridAction
    Inherits TriggerAction(Of DataGrid)

    Protected Overrides Sub Invoke(parameter As Object)
        DirectCast(parameter, GridHelper).OnKeyDownRenameProcess(Me.AssociatedObject)
    End Sub

End Class
End Namespace
