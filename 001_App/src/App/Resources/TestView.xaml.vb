' Code-behind that loads the XAML of the view tagged RegisteredType TestView.
Namespace App.Resources
    <RegisteredType("TestView")>
    Public NotInheritable Class TestView

        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
