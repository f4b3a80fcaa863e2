' Opens a window chosen by key: the value from context.azy() is looked up in a StringLookup
' resource on the associated window, and the result selects a type from WindowTypeFactory's map.
Imports System.Windows
Imports System.Windows.Interactivity

Namespace App.Presentation
''' <summary>
''' キーに対応するウィンドウを開くアクション
''' </summary>
Public NotInheritable Class OpenWindowAction
  Inherits TriggerAction(Of Window)

  Protected Overrides Sub Invoke(ByVal parameter As Object)
    Dim context As ActionContext = DirectCast(parameter, ActionContext)
    Dim windowKey As String = DirectCast(MyBase.AssociatedObject.FindResource(ResourceStrings.anv(780156871)), StringLookup)(context.azy())
    ' The chosen type must have a parameterless constructor and derive from Window, or this line
    ' throws.
    Dim targetWindow As Window = DirectCast(Activator.CreateInstance((New WindowTypeFactory()).__nd1416bbda06c9543b65ad350()(windowKey)), Window)
    context.baa(targetWindow, MyBase.AssociatedObject)
  End Sub
End Class
End Namespace
