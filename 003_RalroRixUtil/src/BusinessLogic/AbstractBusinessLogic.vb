' Base for business logic that asks the view layer to show dialogs and windows, close a window or
' copy a text box to the clipboard, all by raising events. Each Raise method first checks whether
' its view model has a parent. If so, it forwards the request to the parent's logic, so requests
' climb to the root logic, which raises the event itself. Handlers store results in the event
' args, which the method reads back once RaiseEvent returns.
Imports System.Windows
Imports System.Windows.Controls

Imports RalroRixUtil.Model.EventArg
Imports RalroRixUtil.View.Trigger.Dialog

Namespace BusinessLogic

    Public MustInherit Class AbstractBusinessLogic

        Public Event ShowDialogEvent As EventHandler(Of ShowDialogEventArgs)
        Public Event ShowWindowEvent As EventHandler(Of ShowWindowEventArgs)
        Public Event ShowLegacyWindowEvent As EventHandler(Of ShowLegacyWindowEventArgs)
        Public Event CloseWindowEvent As EventHandler(Of CloseWindowEventArgs)
        Public Event CopyToClipBoardEvent As EventHandler(Of CopyToClipBoardEventArgs)

        ''' <summary>
        ''' Every Raise method reads this, so a subclass must return a view model before any of them
        ''' is called.
        ''' </summary>
        Public MustOverride ReadOnly Property ViewModel As ViewModel.AbstractViewModel


        Protected Sub New()

        End Sub

        Public Function RaiseShowDaialogEvent(dialogIns As IDialog) As Boolean
            ' A child never raises the event; only the root logic's subscribers see dialog
            ' requests.
            If ViewModel.HasParent Then
                Return ViewModel.Parent.BusinessLogic.RaiseShowDaialogEvent(dialogIns)
            Else
                Dim mv As New ShowDialogEventArgs(dialogIns)
                RaiseEvent ShowDialogEvent(Me, mv)
                ' If no handler sets DialogResult, the request counts as not confirmed and False
                ' is returned.
                If mv.DialogResult.HasValue Then
                    Return mv.DialogResult.Value
                Else
                    Return False
                End If
            End If
        End Function

        Public Function RaiseShowWindowEvent(key As Type, Optional data As Object = Nothing) As ViewModel.AbstractViewModel
            If ViewModel.HasParent Then
                Return ViewModel.Parent.BusinessLogic.RaiseShowWindowEvent(key, data)
            Else
                Dim mv As New ShowWindowEventArgs(key, data)
                RaiseEvent ShowWindowEvent(Me, mv)
                ' The result is whatever a root subscriber stored in the args, so it depends
                ' entirely on that handler.
                Return mv.ViewModel
            End If
        End Function

        Public Function RaiseLegacyShowWindowEvent(key As Type) As Window
            If ViewModel.HasParent Then
                Return ViewModel.Parent.BusinessLogic.RaiseLegacyShowWindowEvent(key)
            Else
                Dim mv As New ShowLegacyWindowEventArgs(key)
                RaiseEvent ShowLegacyWindowEvent(Me, mv)
                Return mv.Gui
            End If
        End Function

        Public Function RaiseLegacyShowWindowEvent(key As Type, ParamArray args() As Object) As Window
            If ViewModel.HasParent Then
                ' Passing the array to the ParamArray overload hands it on as is, so the parent
                ' gets the same arguments and not a nested array.
                Return ViewModel.Parent.BusinessLogic.RaiseLegacyShowWindowEvent(key, args)
            Else
                Dim mv As New ShowLegacyWindowEventArgs(key, args)
                RaiseEvent ShowLegacyWindowEvent(Me, mv)
                Return mv.Gui
            End If
        End Function

        Public Sub RaiseCloseWindowEvent()
            If ViewModel.HasParent Then
                ViewModel.Parent.BusinessLogic.RaiseCloseWindowEvent()
            Else
                ' ReturnValue starts as False and is not read back here, so the caller learns
                ' nothing of the outcome.
                Dim args = New CloseWindowEventArgs() With {.ReturnValue = False}
                RaiseEvent CloseWindowEvent(Me, args)
            End If
        End Sub

        Public Sub RaiseCopyToClipBoardEvent(ctl As TextBox)
            If ViewModel.HasParent Then
                ViewModel.Parent.BusinessLogic.RaiseCopyToClipBoardEvent(ctl)
            Else
                Dim args = New CopyToClipBoardEventArgs(ctl)
                RaiseEvent CopyToClipBoardEvent(Me, args)
            End If
        End Sub

        ''' <summary>
        ''' Empty by default, so subclasses override it to react to property changes routed here.
        ''' </summary>
        Public Overridable Sub DependencyPropertyChangedEventRedirect(sender As DependencyObject, e As DependencyPropertyChangedEventArgs)

        End Sub

        Public Overridable Sub ExecAfterProcess()

        End Sub

        ''' <summary>
        ''' The logic whose method of the command's name a command of viewModel runs: this logic,
        ''' unless it hands the commands of a child view model to that child's own logic.
        ''' </summary>
        Public Overridable Function GetCommandLogic(viewModel As ViewModel.AbstractViewModel) As AbstractBusinessLogic
            Return Me
        End Function

    End Class

End Namespace
