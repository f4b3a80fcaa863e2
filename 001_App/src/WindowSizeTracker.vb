' Restores and records a window's size under a name in AppContext.ViewModelSizePool. Loaded
' applies the stored size, and each SizeChanged records the current size only while the window is
' in Normal state.
Imports System.Windows

Public NotInheritable Class WindowSizeTracker
    Private _Name As String
    Private WithEvents _Window As Window
    Public Sub New(dst As Window, name As String)
        _Window = dst
        _Name = name
    End Sub

    Private Function WindowBase_() As Window
        Return _Window
    End Function
#Region "Loadedイベント"

    Private Sub OnLoaded(sender As Object, e As RoutedEventArgs) Handles _Window.Loaded
        ' The pool entry for this name must hold a Size, which is cast back with DirectCast.
        Dim dst = DirectCast(AppContext.ViewModelSizePool(Me._Name), Size)
        Dim wnd = WindowBase_()
        wnd.Height = dst.Height
        wnd.Width = dst.Width
    End Sub
#End Region
#Region "SizeChangedイベント"

    Private Sub OnSizeChanged(sender As Object, e As SizeChangedEventArgs) Handles _Window.SizeChanged
        ' Maximized or minimized sizes are never stored.
        If WindowBase_().WindowState = WindowState.Normal Then
            Dim wnd = WindowBase_()
            Dim wndSize = New Size(wnd.Width, wnd.Height)
            AppContext.ViewModelSizePool(Me._Name) = wndSize
            wnd = Nothing
        End If
    End Sub
#End Region

End Class
