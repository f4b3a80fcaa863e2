Imports System.Windows
Imports System.Windows.Controls

Namespace Model.EventArg
''' <summary>
''' Event data carrying one WPF DataGrid through its settable Instance property.
''' </summary>
Public Class ObtainingGridEventArgs
    Inherits EventArgs
    Property Instance As DataGrid
End Class
End Namespace
