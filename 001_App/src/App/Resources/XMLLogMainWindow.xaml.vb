' Main window code-behind whose only work is loading its XAML-defined content.
Imports System.Windows
Namespace App.Resources
    '''<summary>
    ''' メインウィンドウのコードビハインド
    '''</summary>
    Public NotInheritable Class MainWindow
        Inherits Window

        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
