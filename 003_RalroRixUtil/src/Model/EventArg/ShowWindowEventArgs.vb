' Carries the Type of a window to open plus optional data for its view model, and afterwards keeps
' that view model. ShowWindow sets the owner, hands the data over before the modal ShowDialog, and
' reads DataContext back only after the window closes.
Imports System.Windows
Imports System.Windows.Interop
Imports RalroRixUtil.View.Trigger.Window
Imports RalroRixUtil.ViewModel

Namespace Model.EventArg
  Public Class ShowWindowEventArgs : Inherits AbstractShowEventArgs
    Private _ViewModel As AbstractViewModel = Nothing

    Public Sub New(ByVal key As Type, Optional ByVal intialize As Object = Nothing)
      _Key = key
      _intialize = intialize
    End Sub

    Private _intialize As Object
    Public ReadOnly Property ViewModel As AbstractViewModel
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
      ' Nothing means no data is handed over; otherwise DataContext must already hold an
      ' AbstractViewModel, or the cast fails before the window opens.
      If _intialize IsNot Nothing Then
        CType(form.DataContext, AbstractViewModel).SetInitializeData(_intialize)
      End If
      form.ShowDialog()
      _ViewModel = CType(form.DataContext, AbstractViewModel)
    End Sub
  End Class
End Namespace
