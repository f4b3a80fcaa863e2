Namespace App.Presentation
    ''' <summary>
    ''' The binding target of EventBindingExtension: TargetValueProperty is bound to the path, and
    ''' TargetValue reads what it holds.
    ''' </summary>
    Public NotInheritable Class BindingBridge
        Inherits DependencyObject

        Public Shared ReadOnly TargetValueProperty As DependencyProperty = DependencyProperty.Register("TargetValue", GetType(Object), GetType(BindingBridge))

        Public ReadOnly Property TargetValue As Object
            Get
                Return GetValue(TargetValueProperty)
            End Get
        End Property
    End Class
End Namespace
