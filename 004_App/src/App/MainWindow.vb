Imports System.Windows

Namespace App
    ''' <summary>
    ''' Has no code; App.xaml opens this window through StartupUri.
    ''' </summary>
    Public NotInheritable Class MainWindow

    End Class
End Namespace
