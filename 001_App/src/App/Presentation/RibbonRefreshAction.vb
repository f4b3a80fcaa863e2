' Reaches a Fluent ribbon's quick access toolbar through reflection under the name
' "_quickAccessToolBar", then re-applies its template and refreshes it.
Imports RalroRixUtil.Util

Imports System.Windows.Interactivity

Imports Fluent

Namespace App.Presentation
Public NotInheritable Class RibbonRefreshAction
    Inherits TriggerAction(Of Ribbon)

    Protected Overrides Sub Invoke(parameter As Object)
        Dim vcvs As QuickAccessToolBar = ReflectionUtil.GetProperty(Of QuickAccessToolBar)(Me.AssociatedObject, "_quickAccessToolBar")
        vcvs.OnApplyTemplate()
        vcvs.Refresh()
    End Sub

End Class
End Namespace
