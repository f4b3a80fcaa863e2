' Interactivity trigger fixed to a text box's TextChanged event, so XAML needs no event name.
Imports System.Windows.Controls.Primitives
Imports System.Windows.Interactivity

Namespace App.Presentation
  Public NotInheritable Class CustomEventTrigger2
    Inherits EventTrigger

    Protected Overrides Function GetEventName() As String
      Return NameOf(TextBoxBase.TextChanged)
    End Function
  End Class
End Namespace
