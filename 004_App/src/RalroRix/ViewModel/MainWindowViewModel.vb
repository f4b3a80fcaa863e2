' Serves as MainWindow's DataContext, exposing window state, the shared task list and two commands
' to bindings. WindowState and Tasks are dependency properties whose CLR setters also raise
' PropertyChanged through CallRaiseEvent. The business logic is a MainBusinessLogic created on
' first access to BusinessLogic and handed this view model; MainWindow subscribes to its
' CloseWindowEvent. The constructor sets up InitializeCommand and LoadedCommand. MainWindow
' executes these right after construction and on Loaded.
Imports System.Collections.Concurrent
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows
Imports System.Windows.Input
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.Model
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
    Public Class MainWindowViewModel
        Inherits AbstractViewModel

        Dim mBusinessLogic As AbstractBusinessLogic

        ''' <summary>
        ''' Keyed by Guid; the property below simply stores and returns it, and it stays Nothing
        ''' until set.
        ''' </summary>
        Dim mDescompressArchive As ConcurrentDictionary(Of Guid, AbstractArchiveModel)

        Dim mInitializeCommand As ICommand
        Dim mLoadedCommand As ICommand

        ''' <summary>
        ''' Starts minimized unless a binding or the setter changes it.
        ''' </summary>
        Public Shared ReadOnly WindowStateProperty As DependencyProperty =
                                   DependencyProperty.Register("WindowState",
                                                               GetType(WindowState), GetType(MainWindowViewModel),
                                                               New FrameworkPropertyMetadata(WindowState.Minimized))

        ''' <summary>
        ''' The default is read once, when the shared fields are initialized, so every instance that
        ''' never sets Tasks returns the same TaskControllModel task collection.
        ''' </summary>
        Public Shared ReadOnly TasksProperty As DependencyProperty =
                                   DependencyProperty.Register("Tasks",
                                                               GetType(ObservableCollection(Of TaskOneModel)),
                                                               GetType(MainWindowViewModel),
                                                               New FrameworkPropertyMetadata(TaskControllModel.GetInstance().TaskList))

        Sub New()
            ' Both commands have empty bodies and a predicate that always returns True, so
            ' executing them changes no state here.
            InitializeCommand =
                    New GenericCommand(Sub()

                                       End Sub, Function(x) True, Me)
            LoadedCommand =
                    New GenericCommand(Sub()

                                       End Sub, Function(x) True, Me)
        End Sub

        Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
            Get
                ' Created on first read and then reused; construction passes Me, so the logic
                ' object holds this view model.
                If mBusinessLogic Is Nothing Then
                    mBusinessLogic = New MainBusinessLogic(Me)
                End If
                Return mBusinessLogic
            End Get
        End Property

        Public Property WindowState As WindowState
            Get
                Return DirectCast(GetValue(WindowStateProperty), WindowState)
            End Get
            Set(value As WindowState)
                ' Only this setter raises PropertyChanged; a SetValue on WindowStateProperty from
                ' elsewhere changes the value without that event.
                SetValue(WindowStateProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("WindowState"))
            End Set
        End Property

        Public Property Tasks As ObservableCollection(Of TaskOneModel)
            Get
                Return DirectCast(GetValue(TasksProperty), ObservableCollection(Of TaskOneModel))
            End Get
            Set(value As ObservableCollection(Of TaskOneModel))
                SetValue(TasksProperty, value)
                CallRaiseEvent(New PropertyChangedEventArgs("Tasks"))
            End Set
        End Property

        Public Property DescompressArchive As ConcurrentDictionary(Of Guid, AbstractArchiveModel)
            Get
                Return mDescompressArchive
            End Get
            Set(value As ConcurrentDictionary(Of Guid, AbstractArchiveModel))
                mDescompressArchive = value
            End Set
        End Property

        Public Property InitializeCommand As ICommand
            Get
                Return mInitializeCommand
            End Get
            Set(value As ICommand)
                mInitializeCommand = value
            End Set
        End Property

        Public Property LoadedCommand As ICommand
            Get
                Return mLoadedCommand
            End Get
            Set(value As ICommand)
                mLoadedCommand = value
            End Set
        End Property

    End Class
End Namespace
