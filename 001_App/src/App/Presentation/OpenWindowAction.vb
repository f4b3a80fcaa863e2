' Opens a window described by a WindowRequest parameter. The request's window key is looked up in
' a StringLookup resource found from the associated window. The result selects a Type from
' WindowTypeFactory, and Activator creates that window. The request's ShowWindow then receives
' both the new window and the associated window.
Imports System.Windows
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class OpenWindowAction
    Inherits TriggerAction(Of Window)

    Protected Overrides Sub Invoke(parameter As Object)
        Dim windowOpeneProperty = CType(parameter, WindowRequest)
        Dim windowResourcekey = CType(Me.AssociatedObject.FindResource(ResourceKeys.GetString(780156871)), StringLookup)(windowOpeneProperty.GetWindowKey())
        Dim windowType As Type = New WindowTypeFactory().WindowTypes(windowResourcekey)

        Dim createWindow As Window = Nothing
        ' With no arguments the parameterless constructor is used. Otherwise Activator picks the
        ' constructor whose parameters match the argument values in order.
        If windowOpeneProperty.GetArguments().Count = 0 Then
            createWindow = Activator.CreateInstance(windowType)
        Else
            createWindow = Activator.CreateInstance(windowType, windowOpeneProperty.GetArguments().ToArray)
        End If

        windowOpeneProperty.ShowWindow(createWindow, Me.AssociatedObject)
    End Sub
End Class
End Namespace
