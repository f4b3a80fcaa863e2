' Code-behind that only loads the window's XAML content.
Imports System.Windows

Namespace App.Presentation
    Public NotInheritable Class DataListWindow

        Public Sub New()
            InitializeComponent()
        End Sub
    End Class
End Namespace
