Imports System.Windows

Namespace RalroRixSingle.ViewModel
    ''' <summary>
    ''' What the other screens take from the main window: the window itself, as the owner of the
    ''' dialogs.
    ''' </summary>
    Public NotInheritable Class MainWindowViewModel

        ''' <summary>
        ''' The main window (the one that StartupUri opens); Nothing before it is created.
        ''' </summary>
        Public Shared ReadOnly Property Instance As Window
            Get
                Return Application.Current?.MainWindow
            End Get
        End Property
    End Class
End Namespace
