' Backs a picture-viewer window: it holds the selected entry passed in as initialization data, a
' list of archive entries with a current index for paging, and dependency properties for the
' title, the displayed image, scroll-bar visibility and scaling that the view binds to. Each
' dependency property setter stores the value and then raises a PropertyChanged notification
' through CallRaiseEvent. The constructor creates every command; Back and Next decide CanExecute
' from EntryPostion and PictureEntrys.Count, while the others always report that they can run. The
' business logic object is created lazily on first access.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util


Namespace App.Resources

    Public NotInheritable Class PictureViewModel
        Inherits RalroRixUtil.ViewModel.AbstractViewModel

#Region "Properties and Fields"

        ''' <summary>
        ''' Filled on the first read of BusinessLogic and reused afterwards; it is constructed with
        ''' this view model.
        ''' </summary>
        Private _businessLogic As PictureBusinessLogic
        Private _selectedPicture As EntrySelectionModel

        ''' <summary>
        ''' Because creation is lazy, the business logic exists only after something reads this
        ''' property, and every later read returns the same instance.
        ''' </summary>
        Public Overrides ReadOnly Property BusinessLogic As RalroRixUtil.BusinessLogic.AbstractBusinessLogic
            Get
                If _businessLogic Is Nothing Then
                    _businessLogic = New PictureBusinessLogic(Me)
                End If
                Return _businessLogic
            End Get
        End Property

        ''' <summary>
        ''' Set from SetInitializeData; assigning it raises no change notification.
        ''' </summary>
        Public Property SelectedPicture As EntrySelectionModel
            Get
                Return _selectedPicture
            End Get
            Set(value As EntrySelectionModel)
                _selectedPicture = value
            End Set
        End Property

        ''' <summary>
        ''' The title defaults to an empty string; the registered name matches the property name
        ''' that the setter passes to NameOf.
        ''' </summary>
        Public Shared ReadOnly TitleProperty As DependencyProperty = DependencyProperty.Register("Title", GetType(String), GetType(RalroRix.ViewModel.MainWindowV2ViewModel), New FrameworkPropertyMetadata(String.Empty))
        Public Property Title As String
            Get
                Return DirectCast(GetValue(TitleProperty), String)
            End Get
            Set(value As String)
                SetValue(TitleProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(Title)))
            End Set
        End Property

        ''' <summary>
        ''' The metadata gives no default, so Source is Nothing until an image is set.
        ''' </summary>
        Public Shared ReadOnly SourceProperty As DependencyProperty = DependencyProperty.Register("Source", GetType(ImageSource), GetType(RalroRix.ViewModel.MainWindowV2ViewModel), New FrameworkPropertyMetadata())
        Public Property Source As ImageSource
            Get
                Return DirectCast(GetValue(SourceProperty), ImageSource)
            End Get
            Set(value As ImageSource)
                SetValue(SourceProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(Source)))
            End Set
        End Property

        ''' <summary>
        ''' Both scroll-bar properties start at Auto, so a scroll bar appears only when the content
        ''' overflows in that direction.
        ''' </summary>
        Public Shared ReadOnly HeightScrollProperty As DependencyProperty = DependencyProperty.Register("HeightScroll", GetType(ScrollBarVisibility), GetType(RalroRix.ViewModel.MainWindowV2ViewModel), New FrameworkPropertyMetadata(ScrollBarVisibility.Auto))
        Public Property HeightScroll As ScrollBarVisibility
            Get
                Return DirectCast(GetValue(HeightScrollProperty), ScrollBarVisibility)
            End Get
            Set(value As ScrollBarVisibility)
                SetValue(HeightScrollProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(HeightScroll)))
            End Set
        End Property

        Public Shared ReadOnly WidthScrollProperty As DependencyProperty = DependencyProperty.Register("WidthScroll", GetType(ScrollBarVisibility), GetType(RalroRix.ViewModel.MainWindowV2ViewModel), New FrameworkPropertyMetadata(ScrollBarVisibility.Auto))
        Public Property WidthScroll As ScrollBarVisibility
            Get
                Return DirectCast(GetValue(WidthScrollProperty), ScrollBarVisibility)
            End Get
            Set(value As ScrollBarVisibility)
                SetValue(WidthScrollProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(WidthScroll)))
            End Set
        End Property

        ''' <summary>
        ''' With no explicit default, IsScaling starts as False, the Boolean default.
        ''' </summary>
        Public Shared ReadOnly IsScalingProperty As DependencyProperty = DependencyProperty.Register("IsScaling", GetType(Boolean), GetType(RalroRix.ViewModel.MainWindowV2ViewModel), New FrameworkPropertyMetadata())
        Public Property IsScaling As Boolean
            Get
                Return DirectCast(GetValue(IsScalingProperty), Boolean)
            End Get
            Set(value As Boolean)
                SetValue(IsScalingProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(IsScaling)))
            End Set
        End Property

        ''' <summary>
        ''' Entries that Back and Next page through; EntryPostion is a zero-based index into this
        ''' list, since the CanExecute checks below treat 0 and Count - 1 as the ends. Neither
        ''' property raises change notifications.
        ''' </summary>
        Public Property PictureEntrys As New List(Of RalroRixUtil.Archiver.Extract.Entries.AbstractEntry)
        Public Property EntryPostion As Integer
        Public Property CurrentEntry As RalroRixUtil.Archiver.Extract.Entries.AbstractEntry

        ''' <summary>
        ''' Plain auto-properties assigned once in the constructor; replacing one later raises no
        ''' change notification.
        ''' </summary>
        Public Property BackImage As System.Windows.Input.ICommand
        Public Property NextImage As System.Windows.Input.ICommand
        Public Property SaveImage As System.Windows.Input.ICommand

        Public Property Loaded As System.Windows.Input.ICommand
        Public Property ContentRendered As System.Windows.Input.ICommand

        Public Property ChangeScaling As System.Windows.Input.ICommand


#End Region

#Region "Method"

        ''' <summary>
        ''' CType requires initData to be an EntrySelectionModel or Nothing; any other type throws.
        ''' The value goes through the SelectedPicture setter.
        ''' </summary>
        Public Overrides Sub SetInitializeData(initData As Object)
            SelectedPicture = CType(initData, EntrySelectionModel)
        End Sub

        ''' <summary>
        ''' Each command is a GenericCommand built from an execute delegate, a CanExecute delegate
        ''' and this view model.
        ''' </summary>
        Public Sub New()
            Me.Loaded = New RalroRixUtil.ViewModel.AbstractViewModel.GenericCommand(
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandInialize(Sub()
                                                                                     End Sub),
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandCanExecute(Function(parameter As Object) As Boolean
                                                                                           ' Loaded, ContentRendered, ChangeScaling and
                                                                                           ' SaveImage report that they can execute in every
                                                                                           ' state.
                                                                                           Return True
                                                                                       End Function),
                Me)
            Me.ContentRendered = New RalroRixUtil.ViewModel.AbstractViewModel.GenericCommand(
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandInialize(Sub()
                                                                                     End Sub),
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandCanExecute(Function(parameter As Object) As Boolean
                                                                                           Return True
                                                                                       End Function),
                Me)
            Me.ChangeScaling = New RalroRixUtil.ViewModel.AbstractViewModel.GenericCommand(
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandInialize(Sub()
                                                                                     End Sub),
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandCanExecute(Function(parameter As Object) As Boolean
                                                                                           Return True
                                                                                       End Function),
                Me)
            Me.SaveImage = New RalroRixUtil.ViewModel.AbstractViewModel.GenericCommand(
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandInialize(Sub()
                                                                                     End Sub),
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandCanExecute(Function(parameter As Object) As Boolean
                                                                                           Return True
                                                                                       End Function),
                Me)
            Me.BackImage = New RalroRixUtil.ViewModel.AbstractViewModel.GenericCommand(
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandInialize(Sub()
                                                                                     End Sub),
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandCanExecute(Function(parameter As Object) As Boolean
                                                                                           ' Back is enabled only when a previous index exists:
                                                                                           ' with EntryPostion = 0, value is -1 and the command
                                                                                           ' is disabled; with EntryPostion = 3, value is 2 and
                                                                                           ' it is enabled.
                                                                                           Dim value = EntryPostion - 1
                                                                                           If value >= 0 Then
                                                                                               Return True
                                                                                           Else
                                                                                               Return False
                                                                                           End If
                                                                                       End Function),
                Me)
            Me.NextImage = New RalroRixUtil.ViewModel.AbstractViewModel.GenericCommand(
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandInialize(Sub()
                                                                                     End Sub),
                New RalroRixUtil.ViewModel.AbstractViewModel.CommandCanExecute(Function(parameter As Object) As Boolean
                                                                                           ' Next is enabled only when a following index
                                                                                           ' exists: with 5 entries and EntryPostion = 4, value
                                                                                           ' is 5, which is not below Count, so it is disabled;
                                                                                           ' at 3 it is enabled. With an empty list, Next stays
                                                                                           ' disabled at any index of 0 or more.
                                                                                           Dim value = EntryPostion + 1
                                                                                           If value < PictureEntrys.Count Then
                                                                                               Return True
                                                                                           Else
                                                                                               Return False
                                                                                           End If
                                                                                       End Function),
                Me)
        End Sub

#End Region

    End Class

End Namespace
