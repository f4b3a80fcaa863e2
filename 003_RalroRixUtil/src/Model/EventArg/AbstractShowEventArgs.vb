Imports System.Windows
Imports System.Windows.Controls

Namespace Model.EventArg
''' <summary>
''' Event data with one flag, ExecuteEvent, which starts as False.
''' </summary>
Public Class AbstractShowEventArgs
    Inherits EventArgs
    Property ExecuteEvent As Boolean = False
End Class
End Namespace
