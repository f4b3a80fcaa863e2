Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Input
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.Model
Imports RalroRixUtil.Util.UtilClass
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
''' <summary>
''' View model for the log viewer window. All state lives in dependency properties, and each setter
''' also raises PropertyChanged through the base class.
''' </summary>
Public Class LogViewerV2ViewModel
    Inherits AbstractViewModel
    ''' <summary>
    ''' Holds the logic object created on the first read of BusinessLogic. Nothing in this class
    ''' sets it back to Nothing, so one view model keeps one logic instance for its whole life.
    ''' </summary>
    Private _bl As LogViewerLogic
    ''' <summary>
    ''' Each command gets an empty action, so executing any of them here changes nothing. Only their
    ''' can-execute results differ: seven answer True every time, and LogFileRemove alone depends on
    ''' state.
    ''' </summary>
    Public Sub New()
        Me.Initialize = New GenericCommand(
            Sub()
            End Sub,
            Function() True,
            Me
            )
        Me.ContentRendered = New GenericCommand(
            Sub()
            End Sub,
            Function() True,
            Me
            )
        Me.FilterExecute = New GenericCommand(
            Sub()
            End Sub,
            Function() True,
            Me
            )
        Me.NoFilterExecute = New GenericCommand(
            Sub()
            End Sub,
            Function() True,
            Me
            )
        ' The can-execute reads SelectedIndex each time it is queried, not once at construction.
        ' It returns False only for exactly 0. With the default of -1 it returns True, and it also
        ' returns True for 1, 2 and so on; for example, SelectedIndex 3 gives True and
        ' SelectedIndex 0 gives False.
        Me.LogFileRemove = New GenericCommand(
            Sub()
            End Sub,
            Function() If(Me.SelectedIndex = 0, False, True),
            Me
            )
        Me.LogCopy = New GenericCommand(
            Sub()
            End Sub,
            Function() True,
            Me
            )
        Me.LoadingRow = New GenericCommand(
            Sub()
            End Sub,
            Function() True,
            Me
            )

        Me.WindowClose = New GenericCommand(
            Sub()
            End Sub,
            Function() True,
            Me
           )
    End Sub

    Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
        Get
            ' The logic object is created on first access and receives this view model. Later
            ' reads return the same instance.
            If Me._bl Is Nothing Then
                Me._bl = New LogViewerLogic(Me)
            End If
            Return Me._bl
        End Get
    End Property

#Region "Property Log Files"

    ''' <summary>
    ''' The default list in the metadata is created once, when the class is initialized. Every
    ''' instance that never assigns LogFiles therefore reads that same list object.
    ''' </summary>
    Public Shared ReadOnly LogFilesProperty As DependencyProperty = DependencyProperty.Register(
       NameOf(LogFiles),
       GetType(List(Of LogFileInfoModel)),
       GetType(LogViewerV2ViewModel),
       New FrameworkPropertyMetadata(New List(Of LogFileInfoModel)))

    ''' <summary>
    ''' Adding to or removing from the returned list in place bypasses the setter, so it raises no
    ''' PropertyChanged. Only assigning a list does.
    ''' </summary>
    Public Property LogFiles As List(Of LogFileInfoModel)
        Get
            ' GetValue and SetValue are dependency-object accessors, so this property and all the
            ' others here must be used from the thread that created the view model.
            Return DirectCast(Me.GetValue(LogFilesProperty), List(Of LogFileInfoModel))
        End Get
        Set(value As List(Of LogFileInfoModel))
            ' SetValue stores a local value, which takes precedence over the shared default list
            ' from the metadata.
            Me.SetValue(LogFilesProperty, value)
            ' PropertyChanged is raised after SetValue, so handlers read the new value. It fires
            ' on every assignment, even when the value is unchanged.
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(LogFiles)))
        End Set
    End Property
#End Region
#Region "Property SelectedIndex"

    ''' <summary>
    ''' The default is -1, not 0, so LogFileRemove can execute until an index of 0 is set.
    ''' </summary>
    Public Shared ReadOnly SelectedIndexProperty As DependencyProperty = DependencyProperty.Register(
       NameOf(SelectedIndex),
       GetType(Integer),
       GetType(LogViewerV2ViewModel),
       New FrameworkPropertyMetadata(-1))

    Public Property SelectedIndex As Integer
        Get
            ' The property is registered as Integer, so the stored value always unboxes to
            ' Integer.
            Return DirectCast(Me.GetValue(SelectedIndexProperty), Integer)
        End Get
        Set(value As Integer)
            Me.SetValue(SelectedIndexProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(SelectedIndex)))
        End Set
    End Property
#End Region
#Region "Property SelectedItem"

    ''' <summary>
    ''' Registered as Object with no default value, so it reads Nothing until it is set, and it
    ''' accepts any type.
    ''' </summary>
    Public Shared ReadOnly SelectedItemProperty As DependencyProperty = DependencyProperty.Register(
       NameOf(SelectedItem),
       GetType(Object),
       GetType(LogViewerV2ViewModel),
       New FrameworkPropertyMetadata())

    Public Property SelectedItem As Object
        Get
            ' No cast is needed, because the registered type is Object.
            Return Me.GetValue(SelectedItemProperty)
        End Get
        Set(value As Object)
            Me.SetValue(SelectedItemProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(SelectedItem)))
        End Set
    End Property
#End Region
#Region "Property Filter"

    ''' <summary>
    ''' No default is given, so TextFilter reads Nothing, not an empty string, until it is assigned.
    ''' </summary>
    Public Shared ReadOnly TextFilterProperty As DependencyProperty = DependencyProperty.Register(
       NameOf(TextFilter),
       GetType(String),
       GetType(LogViewerV2ViewModel),
       New FrameworkPropertyMetadata())

    Public Property TextFilter As String
        Get
            ' DirectCast of Nothing to String yields Nothing without throwing, so the getter works
            ' before the first assignment.
            Return DirectCast(Me.GetValue(TextFilterProperty), String)
        End Get
        Set(value As String)
            Me.SetValue(TextFilterProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(TextFilter)))
        End Set
    End Property
#End Region

#Region "Property IsSanko"

    ''' <summary>
    ''' The five Boolean flags from here on share one pattern: metadata without a default, so each
    ''' starts as False, and each setter raises PropertyChanged with its own name right after
    ''' storing the value.
    ''' </summary>
    Public Shared ReadOnly IsSankoProperty As DependencyProperty = DependencyProperty.Register(
       NameOf(IsSanko),
       GetType(Boolean),
       GetType(LogViewerV2ViewModel),
       New FrameworkPropertyMetadata())

    Public Property IsSanko As Boolean
        Get
            Return DirectCast(Me.GetValue(IsSankoProperty), Boolean)
        End Get
        Set(value As Boolean)
            Me.SetValue(IsSankoProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(IsSanko)))
        End Set
    End Property
#End Region
#Region "Property IsJoho"

    Public Shared ReadOnly IsJohoProperty As DependencyProperty = DependencyProperty.Register(
         NameOf(IsJoho),
         GetType(Boolean),
         GetType(LogViewerV2ViewModel),
         New FrameworkPropertyMetadata())

    Public Property IsJoho As Boolean
        Get
            Return DirectCast(Me.GetValue(IsJohoProperty), Boolean)
        End Get
        Set(value As Boolean)
            Me.SetValue(IsJohoProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(IsJoho)))
        End Set
    End Property
#End Region
#Region "Property IsChuI"

    Public Shared ReadOnly IsChuIProperty As DependencyProperty = DependencyProperty.Register(
         NameOf(IsChuI),
         GetType(Boolean),
         GetType(LogViewerV2ViewModel),
         New FrameworkPropertyMetadata())

    Public Property IsChuI As Boolean
        Get
            Return DirectCast(Me.GetValue(IsChuIProperty), Boolean)
        End Get
        Set(value As Boolean)
            Me.SetValue(IsChuIProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(IsChuI)))
        End Set
    End Property
#End Region
#Region "Property IsSoteiError"

    Public Shared ReadOnly IsSoteiErrorProperty As DependencyProperty = DependencyProperty.Register(
         NameOf(IsSoteiError),
         GetType(Boolean),
         GetType(LogViewerV2ViewModel),
         New FrameworkPropertyMetadata())

    Public Property IsSoteiError As Boolean
        Get
            Return DirectCast(Me.GetValue(IsSoteiErrorProperty), Boolean)
        End Get
        Set(value As Boolean)
            Me.SetValue(IsSoteiErrorProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(IsSoteiError)))
        End Set
    End Property
#End Region
#Region "Property IsSystemError"

    Public Shared ReadOnly IsSystemErrorProperty As DependencyProperty = DependencyProperty.Register(
         NameOf(IsSystemError),
         GetType(Boolean),
         GetType(LogViewerV2ViewModel),
         New FrameworkPropertyMetadata())

    Public Property IsSystemError As Boolean
        Get
            Return DirectCast(Me.GetValue(IsSystemErrorProperty), Boolean)
        End Get
        Set(value As Boolean)
            Me.SetValue(IsSystemErrorProperty, value)
            Me.CallRaiseEvent(New PropertyChangedEventArgs(NameOf(IsSystemError)))
        End Set
    End Property
#End Region
#Region "ReadOnlyProperty LogList"

    ''' <summary>
    ''' This property is registered read-only, so it can only be written through this key. Bindings
    ''' cannot push a value into it.
    ''' </summary>
    Public Shared ReadOnly LogListKey As DependencyPropertyKey = DependencyProperty.RegisterReadOnly(
        NameOf(LogList),
        GetType(LogCollectionForLogViewer),
        GetType(MainWindowV2ViewModel),
        New FrameworkPropertyMetadata(
          New LogCollectionForLogViewer(),
          FrameworkPropertyMetadataOptions.None))

    ''' <summary>
    ''' The public identifier is taken from the key. GetValue and bindings use it to read, while
    ''' writes still need the key.
    ''' </summary>
    Public Shared ReadOnly LogListProperty As DependencyProperty = LogListKey.DependencyProperty

    ''' <summary>
    ''' The CLR setter is Public, so any code holding this view model can replace the collection
    ''' even though the dependency property itself is read-only. Code that listens only to
    ''' PropertyChanged will not notice the replacement.
    ''' </summary>
    Public Property LogList As LogCollectionForLogViewer
        Get
            Return DirectCast(Me.GetValue(LogListProperty), LogCollectionForLogViewer)
        End Get
        Set(value As LogCollectionForLogViewer)
            ' The write goes through the key, which a public DependencyProperty cannot do. Unlike
            ' the other setters, this one raises no PropertyChanged.
            Me.SetValue(LogListKey, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The data passed in is ignored, so opening this window needs no initialization data.
    ''' </summary>
    Public Overrides Sub SetInitializeData(data As Object)
    End Sub

    ''' <summary>
    ''' Each command is an auto-property with a public setter and is filled once by the constructor.
    ''' These properties raise no PropertyChanged, so a control already bound keeps the earlier
    ''' command if one is reassigned later.
    ''' </summary>
    Public Property Initialize As ICommand

    Public Property ContentRendered As ICommand

    Public Property FilterExecute As ICommand

    Public Property NoFilterExecute As ICommand

    ''' <summary>
    ''' The only command whose availability changes: it is unavailable while SelectedIndex is 0,
    ''' which makes that index unremovable through this command.
    ''' </summary>
    Public Property LogFileRemove As ICommand

    Public Property LogCopy As ICommand

    Public Property LoadingRow As ICommand

    Public Property WindowClose As ICommand

End Class
End Namespace
