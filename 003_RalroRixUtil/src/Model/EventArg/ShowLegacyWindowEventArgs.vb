' Carries the Type of a window to open with a list of start-up arguments, and afterwards keeps the
' window itself. ShowWindow makes the window modal to its parent and stores it only after
' ShowDialog returns, so Gui is Nothing until the window has closed.
Imports System.Windows
Imports System.Windows.Interop
Imports RalroRixUtil.View.Trigger.Window
Imports RalroRixUtil.ViewModel

Namespace Model.EventArg
  Public Class ShowLegacyWindowEventArgs : Inherits AbstractShowEventArgs
    Private _ViewModel As System.Windows.Window = Nothing

    Public Sub New(ByVal key As Type)
      _Key = key
      _Args = New List(Of Object)
    End Sub

    Public Sub New(ByVal key As Type, ByVal ParamArray intializes() As Object)
      _Key = key
      ' The list is a copy of the array, so later changes to the passed array do not reach Args.
      _Args = New List(Of Object)(intializes)
    End Sub

    Private _Args As List(Of Object)
    Public ReadOnly Property Args As List(Of Object)
      Get
        Return _Args
      End Get
    End Property

    Public ReadOnly Property Gui As System.Windows.Window
      Get
        Return _ViewModel
      End Get
    End Property


    Private _Key As Type
    Public Property Key As Type
      Get
        Return _Key
      End Get
      Set(value As Type)
        _Key = value
      End Set
    End Property

    Public Sub ShowWindow(ByVal form As System.Windows.Window, ByVal parent As System.Windows.Window)
      form.Owner = parent
      form.ShowDialog()
      ' Set after the modal call ends, so a reader only gets the window once it is closed.
      _ViewModel = form
    End Sub
  End Class
End Namespace
