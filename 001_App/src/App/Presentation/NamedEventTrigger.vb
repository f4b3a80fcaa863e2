' An EventTrigger whose event name comes from a resource string instead of an EventName property.
Namespace App.Presentation
    Public NotInheritable Class NamedEventTrigger
        Inherits System.Windows.Interactivity.EventTrigger

        Protected Overrides Function GetEventName() As String
            Return ResourceStrings.anv(780152936)
        End Function
    End Class
End Namespace
