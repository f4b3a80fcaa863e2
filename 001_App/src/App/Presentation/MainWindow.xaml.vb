' A Fluent ribbon window whose constructor only loads its XAML layout.
Imports Fluent

Namespace App.Presentation
Public NotInheritable Partial Class MainWindow
    Inherits RibbonWindow

    Sub New()

        InitializeComponent()

    End Sub
End Class
End Namespace
