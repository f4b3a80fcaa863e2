' The names under which the start reads the assembly information and the current main window.
Namespace My
    ''' <summary>
    ''' My.Application, which MyType Custom leaves out: the running App.Resources.Application.
    ''' </summary>
    <HideModuleName>
    Friend Module MyWpfExtension
        Friend ReadOnly Property Application As Global.App.Resources.Application
            Get
                Return CType(Global.System.Windows.Application.Current, Global.App.Resources.Application)
            End Get
        End Property
    End Module
End Namespace

Namespace App.Resources
    Partial Public NotInheritable Class Application
        ''' <summary>
        ''' Company and product name of the program, as My.Application.Info.
        ''' </summary>
        Friend ReadOnly Property Info As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
            Get
                Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
            End Get
        End Property
    End Class
End Namespace

''' <summary>
''' The program's main window, or Nothing while none is shown.
''' </summary>
Friend Module MainWindowHolder
    Friend Function GetMainWindow() As Window
        Return System.Windows.Application.Current.MainWindow
    End Function
End Module
