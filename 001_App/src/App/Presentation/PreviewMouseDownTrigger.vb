' An event trigger fixed to PreviewMouseDown, so its actions fire on any tunnelling mouse press.
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class PreviewMouseDownTrigger
    Inherits EventTrigger

    Protected Overrides Function GetEventName() As String
        Return "PreviewMouseDown"
    End Function
End Class
End Namespace
