Namespace App.Presentation
    ''' <summary>
    ''' The binding target of EventBindingExtension: ahx is bound to the path, TargetValue reads what it holds.
    ''' </summary>
    Public NotInheritable Class BindingBridge
        Inherits DependencyObject

        Public Shared ReadOnly ahx As DependencyProperty = DependencyProperty.Register("TargetValue", GetType(Object), GetType(BindingBridge))

        Public ReadOnly Property TargetValue As Object
            Get
                Return GetValue(ahx)
            End Get
        End Property
    End Class
End Namespace
