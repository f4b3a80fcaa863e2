' Code-behind for a window that adds no behavior of its own.
Imports System.Windows

Namespace App.Presentation
Public NotInheritable Class WorkspaceWindow
    Inherits Window

End Class
End Namespace
