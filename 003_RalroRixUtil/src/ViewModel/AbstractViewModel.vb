Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Input
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.Util

Namespace ViewModel
    ''' <summary>
    ''' 画面のViewModelの基底。処理はすべて対になるBusinessLogicが持つ。
    ''' コマンドは自分を保持するプロパティと同じ名前のBusinessLogic(GetCommandLogicが返すもの)のメソッドを実行し、
    ''' 依存関係プロパティの変更はBusinessLogic.DependencyPropertyChangedEventRedirectへ渡す。
    ''' </summary>
    Public MustInherit Class AbstractViewModel
        Inherits DependencyObject
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' These are the optional actions of a GenericCommand: CommandInialize runs before the
        ''' BusinessLogic method, and CommandCanExecute decides whether the command is enabled.
        ''' </summary>
        Public Delegate Sub CommandInialize(parameter As Object)
        Public Delegate Function CommandCanExecute(parameter As Object) As Boolean

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Only the second constructor sets this, and it never changes afterwards; a view model
        ''' built without a parent keeps Nothing, which HasParent reports as False.
        ''' </summary>
        Private ReadOnly _parent As AbstractViewModel

        Protected Sub New()
        End Sub

        Protected Sub New(parent As AbstractViewModel)
            _parent = parent
        End Sub

        Public ReadOnly Property Parent As AbstractViewModel
            Get
                Return _parent
            End Get
        End Property

        Public ReadOnly Property HasParent As Boolean
            Get
                Return _parent IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' 表示中の画面（画面が自分のViewModelに設定する）
        ''' </summary>
        Public Property WindowInstance As Window

        ''' <summary>
        ''' OnPropertyChanged and GenericCommand.Execute both call this, so a Nothing here makes
        ''' them throw.
        ''' </summary>
        Public MustOverride ReadOnly Property BusinessLogic As AbstractBusinessLogic

        ''' <summary>
        ''' 画面を開くときに渡される初期データ
        ''' </summary>
        Public Overridable Sub SetInitializeData(data As Object)
        End Sub

        ''' <summary>
        ''' VB lets only the declaring class raise an event, so subclasses raise PropertyChanged
        ''' through this.
        ''' </summary>
        Protected Sub CallRaiseEvent(e As PropertyChangedEventArgs)
            RaiseEvent PropertyChanged(Me, e)
        End Sub

        ''' <summary>
        ''' The base handling runs first, then every dependency property change of the subclass is
        ''' handed to its BusinessLogic.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(e As DependencyPropertyChangedEventArgs)
            MyBase.OnPropertyChanged(e)
            BusinessLogic.DependencyPropertyChangedEventRedirect(Me, e)
        End Sub

        ''' <summary>
        ''' 自分を保持するプロパティの名前で、所有ViewModelのBusinessLogicのメソッドを呼ぶコマンド
        ''' </summary>
        Public Class GenericCommand
            Implements ICommand

            Private ReadOnly _execute As CommandInialize
            Private ReadOnly _canExecute As CommandCanExecute
            Private ReadOnly _owner As AbstractViewModel
            ''' <summary>
            ''' Found on the first Execute and kept from then on (see GetName).
            ''' </summary>
            Private _name As String

            Public Sub New(execute As CommandInialize, canExecute As CommandCanExecute, owner As AbstractViewModel)
                _execute = execute
                _canExecute = canExecute
                _owner = owner
            End Sub

            ''' <summary>
            ''' WPF's CommandManager raises RequerySuggested on input and focus changes; the
            ''' RaiseEvent block is empty, so the command never raises the event itself.
            ''' </summary>
            Public Custom Event CanExecuteChanged As EventHandler Implements ICommand.CanExecuteChanged
                AddHandler(value As EventHandler)
                    AddHandler CommandManager.RequerySuggested, value
                End AddHandler
                RemoveHandler(value As EventHandler)
                    RemoveHandler CommandManager.RequerySuggested, value
                End RemoveHandler
                RaiseEvent(sender As Object, e As EventArgs)
                End RaiseEvent
            End Event

            Public Function CanExecute(parameter As Object) As Boolean Implements ICommand.CanExecute
                ' Without a canExecute delegate the command is always enabled.
                Return _canExecute Is Nothing OrElse _canExecute(parameter)
            End Function

            Public Sub Execute(parameter As Object) Implements ICommand.Execute
                ' The order is: the optional delegate, then the logic method named like the
                ' holding property, called with the one parameter, then ExecAfterProcess. For
                ' example, a property SaveCommand calls SaveCommand(parameter) on what
                ' GetCommandLogic returns.
                _execute?.Invoke(parameter)
                Dim logic = _owner.BusinessLogic
                ReflectionUtil.ExecuteSub(logic.GetCommandLogic(_owner), GetName(), New Object() {parameter})
                logic.ExecAfterProcess()
            End Sub

            ''' <summary>
            ''' 所有ViewModelでこのコマンドを保持しているプロパティの名前
            ''' </summary>
            Private Function GetName() As String
                If _name Is Nothing Then
                    ' The query checks the owner's public, non-indexed ICommand properties and
                    ' compares each current value with this instance by reference. First throws
                    ' when no property holds this instance yet. If several hold it, whichever
                    ' GetProperties lists first wins.
                    _name = (From pi In _owner.GetType().GetProperties()
                             Where GetType(ICommand).IsAssignableFrom(pi.PropertyType) AndAlso pi.GetIndexParameters().Length = 0
                             Where pi.GetValue(_owner) Is Me
                             Select pi.Name).First()
                End If
                Return _name
            End Function
        End Class
    End Class
End Namespace
