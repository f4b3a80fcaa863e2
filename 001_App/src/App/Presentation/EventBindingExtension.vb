' Turns a property path into an event handler for XAML. ProvideValue works out the handler type of
' the target event and binds the path through a BindingBridge, either to an explicit Source or to
' the element's DataContext. It then returns a delegate to a generic method of this class. When
' the event fires, that method reads the bridge's current value and runs it as an ICommand,
' passing the event args as the parameter.
Imports System.Reflection
Imports System.Windows.Markup
Imports System.Windows
Imports System.Windows.Data
Imports System.Windows.Input

Namespace App.Presentation

<MarkupExtensionReturnType(GetType(EventHandler))>
Public NotInheritable Class EventBindingExtension
    Inherits MarkupExtension

    ''' <summary>
    ''' Path bound against the source; it is read again through GetPath on every rebind.
    ''' </summary>
    Private _propertyCompose As PropertyPath

    Private _source As Object

    ''' <summary>
    ''' Bridge whose TargetValue holds the bound value; the handler reads the command from it at
    ''' event time.
    ''' </summary>
    Private _targetWrapper As BindingBridge

    Public Sub New(ByVal propertyCompose As PropertyPath)
        Me.SetPath(propertyCompose)
    End Sub

    Public Function GetPath() As PropertyPath
        Return _propertyCompose
    End Function

    Public Sub SetPath(ByVal propertyCompose As PropertyPath)
        Me._propertyCompose = propertyCompose
    End Sub

    Public Property Source As Object
        Get
            Return Me._source
        End Get
        Set(ByVal value As Object)
            Me._source = value
        End Set
    End Property

    Public Overrides Function ProvideValue(ByVal serviceProvider As IServiceProvider) As Object
        Dim targetProvider As IProvideValueTarget = TryCast(serviceProvider.GetService(GetType(IProvideValueTarget)), IProvideValueTarget)
        If targetProvider IsNot Nothing Then
            ' A plain event gives an EventInfo, while an attached event gives the MethodInfo of
            ' its add-handler method, whose second parameter is the handler type.
            Dim targetEvent = TryCast((TryCast(targetProvider.TargetProperty, EventInfo)), EventInfo)
            Dim targetMethod = TryCast((TryCast(targetProvider.TargetProperty, MethodInfo)), MethodInfo)
            Dim eventHandlerType As Type =
                If(targetEvent IsNot Nothing, targetEvent.EventHandlerType,
                If(targetMethod IsNot Nothing, targetMethod.GetParameters()(1).ParameterType, Nothing))
            If eventHandlerType IsNot Nothing Then
                Dim ob As FrameworkElement = TryCast(targetProvider.TargetObject, FrameworkElement)
                Dim fce As FrameworkContentElement = TryCast(targetProvider.TargetObject, FrameworkContentElement)
                ' Each branch makes a new bridge. Without an explicit Source, it rebinds on
                ' DataContextChanged, so the command follows the data context.
                If Me._source IsNot Nothing Then
                    Me._targetWrapper = New BindingBridge()
                    Me.BindingSource(Me._source)
                ElseIf ob IsNot Nothing Then
                    Me._targetWrapper = New BindingBridge()
                    Me.BindingSource(ob.DataContext)
                    AddHandler ob.DataContextChanged, Sub(sender1, e1)
                                                          Me.BindingSource(e1.NewValue)
                                                      End Sub
                ElseIf fce IsNot Nothing Then
                    Me._targetWrapper = New BindingBridge()
                    Me.BindingSource(fce.DataContext)
                    AddHandler fce.DataContextChanged, Sub(sender1, e1)
                                                           Me.BindingSource(e1.NewValue)
                                                       End Sub
                Else
                    ' With no explicit Source and no framework element or content element target,
                    ' no handler is produced.
                    Return Nothing
                End If
                ' The named method of this class is closed over the handler's event-args type, so
                ' CreateDelegate can match the handler signature; for example, a RoutedEventArgs
                ' handler gets a method taking RoutedEventArgs.
                Dim mi As MethodInfo = Me.[GetType]().GetMethod(ResourceKeys.anv(780153122), BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim parameterType As Type = eventHandlerType.GetMethod(ResourceKeys.anv(780153094)).GetParameters()(1).ParameterType
                Dim miGeneric As MethodInfo = mi.MakeGenericMethod(parameterType)
                Return System.Delegate.CreateDelegate(eventHandlerType, Me, miGeneric)
            End If
        End If
        Return Nothing
    End Function

    Private Sub BindingSource(ByVal obj As Object)
        Dim myBinding As New Binding With {
            .Source = obj,
            .Path = Me.GetPath()
        }
        ' A new binding on the same property replaces the old one, so after a DataContext change
        ' the bridge points at the new source.
        BindingOperations.SetBinding(Me._targetWrapper, BindingBridge.TargetValueProperty, myBinding)
    End Sub

    Private Sub PrivateHandlerGeneric(Of T)(ByVal sender As Object, ByVal e As T)
        Dim cmd As ICommand = TryCast(Me._targetWrapper.TargetValue, ICommand)
        ' If the value is not an ICommand, or CanExecute returns false, the event does nothing.
        If cmd IsNot Nothing AndAlso cmd.CanExecute(e) Then
            cmd.Execute(e)
        End If
    End Sub

End Class
End Namespace
