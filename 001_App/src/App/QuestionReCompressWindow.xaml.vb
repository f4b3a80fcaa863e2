Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports RalroRixUtil.DataSet

Namespace App
''' <summary>
''' Has no content of its own beyond its XAML.
''' </summary>
Public NotInheritable Class StartupWindow

    Sub New()

        InitializeComponent()

    End Sub

End Class
End Namespace
