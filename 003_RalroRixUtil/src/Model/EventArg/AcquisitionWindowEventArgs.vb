Imports System.Windows

Namespace Model.EventArg
''' <summary>
''' Event data that carries a single WPF Window through Instance.
''' </summary>
Public Class AcquisitionWindowEventArgs
    Inherits EventArgs
    Property Instance As Window
End Class
End Namespace
