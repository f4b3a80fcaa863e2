' Backs the language-selection dialog by exposing the language file list, the Loaded, OK and
' Cancel commands, a nullable dialog result, and two values stored in dependency properties. The
' window reads DialogResult when the business logic signals a close. The window subscribes to
' events on the object returned by BusinessLogic. SetInitializeData must receive a Boolean, which
' decides whether the cancel button is enabled.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Windows
Imports RalroRixUtil.Model
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.ViewModel

Namespace RalroRixSingle.ViewModel
Public Class LanguageSelectViewModel
    Inherits AbstractViewModel
    ''' <summary>業務ロジック</summary>
    Private _businessLogic As LanguageSelectBusinessLogic

    ''' <summary>ダイアログの結果</summary>
    Private _DialogResult As Boolean?

    Public Sub New()
        ' The collection is created once here, so bindings that attach to it can track later
        ' additions and removals.
        LangFiles = New ObservableCollection(Of LanguageFileModel)
        Loaded = New GenericCommand(Sub()
                                    End Sub,
                                    Function(arg)
                                        Return True
                                    End Function, Me)

        ClickOk = New GenericCommand(Sub()
                                     End Sub,
                                    Function(arg)
                                        Return True
                                    End Function, Me)

        ClickCancel = New GenericCommand(Sub()
                                         End Sub,
                                    Function(arg)
                                        Return True
                                    End Function, Me)
    End Sub

    Public Overrides ReadOnly Property BusinessLogic As AbstractBusinessLogic
        Get
            ' The logic is built lazily with this view model and then cached, so every read
            ' returns the same instance and the window's event handlers stay attached to it.
            If _businessLogic Is Nothing Then
                _businessLogic = New LanguageSelectBusinessLogic(Me)
            End If

            Return _businessLogic
        End Get
    End Property

    ''' <summary>
    ''' The window copies this value into its own DialogResult when CloseWindowEvent fires.
    ''' </summary>
    Public Property DialogResult As Boolean?
        Get
            Return _DialogResult
        End Get
        Set(value As Boolean?)
            _DialogResult = value
        End Set
    End Property

    Public Property Loaded() As System.Windows.Input.ICommand

    Public Property ClickOk() As System.Windows.Input.ICommand

    Public Property ClickCancel() As System.Windows.Input.ICommand

    Public Property LangFiles() As ObservableCollection(Of LanguageFileModel)

    ''' <summary>
    ''' Default metadata means IsEnableCancelButton reads False and SelectedValue reads Nothing
    ''' until something sets them.
    ''' </summary>
    Public Shared ReadOnly IsEnableCancelButtonProperty As DependencyProperty = DependencyProperty.Register("IsEnableCancelButton", GetType(Boolean), GetType(LanguageSelectViewModel), New FrameworkPropertyMetadata())
    Public Shared ReadOnly SelectedValueProperty As DependencyProperty = DependencyProperty.Register("SelectedValue", GetType(Object), GetType(LanguageSelectViewModel), New FrameworkPropertyMetadata())

    Public Property IsEnableCancelButton As Boolean
        Get
            Return DirectCast(GetValue(IsEnableCancelButtonProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(IsEnableCancelButtonProperty, value)
            ' The change is raised by name after SetValue, so the string must match the property
            ' name for bindings to refresh.
            CallRaiseEvent(New PropertyChangedEventArgs("IsEnableCancelButton"))
        End Set
    End Property

    Public Property SelectedValue As Object
        Get
            Return GetValue(SelectedValueProperty)
        End Get
        Set(value As Object)
            SetValue(SelectedValueProperty, value)
            CallRaiseEvent(New PropertyChangedEventArgs("SelectedValue"))
        End Set
    End Property

    Public Overrides Sub SetInitializeData(ByVal data As Object)
        ' Input that is not a boxed Boolean makes DirectCast throw InvalidCastException.
        Dim enableCancel As Boolean = DirectCast(data, Boolean)
        IsEnableCancelButton = enableCancel
    End Sub
End Class
End Namespace
