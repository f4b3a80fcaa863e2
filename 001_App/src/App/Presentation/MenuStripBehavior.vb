' When its trigger fires, this action adjusts the template of the attached ToolBar. It hides the
' named overflow button and clears the margin of a second template part. Each lookup only works
' once the template has been applied; a part that is not found is skipped.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Interactivity

Namespace App.Presentation
Public NotInheritable Class MenuStripBehavior
    Inherits TriggerAction(Of ToolBar)

    Protected Overrides Sub Invoke(parameter As Object)

        Dim mtToolBar As ToolBar = MyBase.AssociatedObject
        ' FindName returns Nothing when the template has no part by this name, so the result is
        ' checked before use.
        Dim overflowElement As FrameworkElement = TryCast(mtToolBar.Template.FindName("MnToolBarOverflowButton",
                                                                                      mtToolBar), FrameworkElement)
        If overflowElement IsNot Nothing Then
            overflowElement.Visibility = Visibility.Collapsed
        End If

        Dim panelElement As FrameworkElement = TryCast(mtToolBar.Template.FindName("",
                                                                                   mtToolBar), FrameworkElement)
        If panelElement IsNot Nothing Then
            ' A new Thickness is zero on every side, which removes any margin the template set.
            panelElement.Margin = New Thickness()
        End If

    End Sub
End Class
End Namespace
