' An event trigger fixed to PreviewMouseDoubleClick, so its actions run on a tunnelling
' double-click.
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class CustomEventTrigger
    Inherits EventTrigger

    Protected Overrides Function GetEventName() As String
        Return "PreviewMouseDoubleClick"
    End Function
End Class
End Namespace
