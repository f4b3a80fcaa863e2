' Event trigger whose event name comes from ResourceKeys in code, not from markup.
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class CommandEventTrigger
    Inherits EventTrigger

    Protected Overrides Function GetEventName() As String
        Return ResourceKeys.GetString(780156722)
    End Function
End Class
End Namespace
