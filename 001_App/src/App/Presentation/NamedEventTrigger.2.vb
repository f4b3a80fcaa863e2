' An event trigger that always listens for the associated object's Click event.
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class NamedEventTrigger
  Inherits EventTrigger

  Protected Overrides Function GetEventName() As String
    Return "Click"
  End Function
End Class
End Namespace
