' Holds a window's set of Boolean switches as WPF dependency properties, plus an IsEnable flag,
' two commands and a business-logic object. Every property follows one pattern. The getter reads
' its registered dependency property. The setter writes it and then passes a
' PropertyChangedEventArgs carrying the same name to CallRaiseEvent, which is inherited from
' AbstractViewModel. The constructor hands the parent MainWindowV2ViewModel to the base class and
' then assigns both commands. The logic object is a MainWindowAssociationLogic that receives this
' view model, and it is created on the first read of BusinessLogic.
Imports System.Windows
Imports RalroRix.ViewModel
Imports RalroRixUtil
Imports RalroRixUtil.ViewModel
Namespace RalroRix.ViewModel
Public Class MainWindowV2AssociationViewModel
    Inherits AbstractViewModel

    ''' <summary>
    ''' Backing field for BusinessLogic; it stays Nothing until the property is first read.
    ''' </summary>
    Private _BusinessLogic As RalroRixUtil.BusinessLogic.AbstractBusinessLogic

    ''' <summary>
    ''' On the first read this builds a MainWindowAssociationLogic, passing this view model to it,
    ''' and stores it. Every later read returns that same instance. Nothing in this class resets the
    ''' field, so one view model keeps one logic object for as long as it lives.
    ''' </summary>
    Public Overrides ReadOnly Property BusinessLogic As RalroRixUtil.BusinessLogic.AbstractBusinessLogic
        Get
            If _BusinessLogic Is Nothing Then
                _BusinessLogic = New MainWindowAssociationLogic(Me)
            End If
            Return _BusinessLogic
        End Get
    End Property

    ''' <summary>
    ''' The registration name "IsEnable" must match both the CLR property name and the string used
    ''' in the setter. Registering the same name twice for this owner type throws, so each name in
    ''' this class appears in exactly one Register call. The metadata gives no default, so the value
    ''' starts as False, the Boolean default.
    ''' </summary>
    Public Shared ReadOnly IsEnableProperty As DependencyProperty = DependencyProperty.Register("IsEnable", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property IsEnable() As Boolean
        Get
            ' CType unboxes the Object that GetValue returns. The property was registered as
            ' Boolean and SetValue rejects values of other types, so this conversion always
            ' receives a Boolean.
            Return CType(GetValue(IsEnableProperty), Boolean)
        End Get
        Set(value As Boolean)
            ' Only assignments made through this CLR wrapper reach CallRaiseEvent. WPF bindings
            ' and any code that calls SetValue directly write the dependency property without
            ' passing through this setter, so they skip the line below.
            SetValue(IsEnableProperty, value)
            ' The event names the property by a string literal. If the property is renamed without
            ' updating this literal, listeners are told about a name that no longer exists. The
            ' setter does not compare the old and new values, so assigning the same value again
            ' still reaches this call.
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("IsEnable"))
        End Set
    End Property
    ''' <summary>
    ''' Val7z and every Val property after it repeat the IsEnable pattern exactly: a Boolean type,
    ''' this class as owner, no explicit default, and a setter that writes the value and then raises
    ''' a change carrying its own name.
    ''' </summary>
    Public Shared ReadOnly Val7zProperty As DependencyProperty = DependencyProperty.Register("Val7z", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property Val7z() As Boolean
        Get
            Return CType(GetValue(Val7zProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(Val7zProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("Val7z"))
        End Set
    End Property
    Public Shared ReadOnly ValBrProperty As DependencyProperty = DependencyProperty.Register("ValBr", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValBr() As Boolean
        Get
            Return CType(GetValue(ValBrProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValBrProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValBr"))
        End Set
    End Property
    Public Shared ReadOnly ValBz2Property As DependencyProperty = DependencyProperty.Register("ValBz2", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValBz2() As Boolean
        Get
            Return CType(GetValue(ValBz2Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValBz2Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValBz2"))
        End Set
    End Property
    Public Shared ReadOnly ValTb2Property As DependencyProperty = DependencyProperty.Register("ValTb2", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValTb2() As Boolean
        Get
            Return CType(GetValue(ValTb2Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValTb2Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValTb2"))
        End Set
    End Property
    Public Shared ReadOnly ValTbzProperty As DependencyProperty = DependencyProperty.Register("ValTbz", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValTbz() As Boolean
        Get
            Return CType(GetValue(ValTbzProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValTbzProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValTbz"))
        End Set
    End Property
    Public Shared ReadOnly ValTbz2Property As DependencyProperty = DependencyProperty.Register("ValTbz2", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValTbz2() As Boolean
        Get
            Return CType(GetValue(ValTbz2Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValTbz2Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValTbz2"))
        End Set
    End Property
    Public Shared ReadOnly ValCabProperty As DependencyProperty = DependencyProperty.Register("ValCab", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValCab() As Boolean
        Get
            Return CType(GetValue(ValCabProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValCabProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValCab"))
        End Set
    End Property
    Public Shared ReadOnly ValGzProperty As DependencyProperty = DependencyProperty.Register("ValGz", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValGz() As Boolean
        Get
            Return CType(GetValue(ValGzProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValGzProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValGz"))
        End Set
    End Property
    Public Shared ReadOnly ValTgzProperty As DependencyProperty = DependencyProperty.Register("ValTgz", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValTgz() As Boolean
        Get
            Return CType(GetValue(ValTgzProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValTgzProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValTgz"))
        End Set
    End Property
    Public Shared ReadOnly ValLzProperty As DependencyProperty = DependencyProperty.Register("ValLz", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValLz() As Boolean
        Get
            Return CType(GetValue(ValLzProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValLzProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValLz"))
        End Set
    End Property
    Public Shared ReadOnly ValLz4Property As DependencyProperty = DependencyProperty.Register("ValLz4", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValLz4() As Boolean
        Get
            Return CType(GetValue(ValLz4Property), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValLz4Property, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValLz4"))
        End Set
    End Property
    ''' <summary>
    ''' The name ValLzhames appears in three places: the Register call, the wrapper property and the
    ''' event string. If it is renamed, all three must change together, or bindings and change
    ''' listeners will stop matching.
    ''' </summary>
    Public Shared ReadOnly ValLzhamesProperty As DependencyProperty = DependencyProperty.Register("ValLzhames", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValLzhames() As Boolean
        Get
            Return CType(GetValue(ValLzhamesProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValLzhamesProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValLzhames"))
        End Set
    End Property
    Public Shared ReadOnly ValLzmaProperty As DependencyProperty = DependencyProperty.Register("ValLzma", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValLzma() As Boolean
        Get
            Return CType(GetValue(ValLzmaProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValLzmaProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValLzma"))
        End Set
    End Property
    Public Shared ReadOnly ValTlzProperty As DependencyProperty = DependencyProperty.Register("ValTlz", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValTlz() As Boolean
        Get
            Return CType(GetValue(ValTlzProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValTlzProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValTlz"))
        End Set
    End Property
    Public Shared ReadOnly ValRarProperty As DependencyProperty = DependencyProperty.Register("ValRar", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValRar() As Boolean
        Get
            Return CType(GetValue(ValRarProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValRarProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValRar"))
        End Set
    End Property
    Public Shared ReadOnly ValSnappyProperty As DependencyProperty = DependencyProperty.Register("ValSnappy", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValSnappy() As Boolean
        Get
            Return CType(GetValue(ValSnappyProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValSnappyProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValSnappy"))
        End Set
    End Property
    Public Shared ReadOnly ValTarProperty As DependencyProperty = DependencyProperty.Register("ValTar", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValTar() As Boolean
        Get
            Return CType(GetValue(ValTarProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValTarProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValTar"))
        End Set
    End Property
    Public Shared ReadOnly ValXzProperty As DependencyProperty = DependencyProperty.Register("ValXz", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValXz() As Boolean
        Get
            Return CType(GetValue(ValXzProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValXzProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValXz"))
        End Set
    End Property
    Public Shared ReadOnly ValTxzProperty As DependencyProperty = DependencyProperty.Register("ValTxz", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValTxz() As Boolean
        Get
            Return CType(GetValue(ValTxzProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValTxzProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValTxz"))
        End Set
    End Property
    Public Shared ReadOnly ValZipProperty As DependencyProperty = DependencyProperty.Register("ValZip", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValZip() As Boolean
        Get
            Return CType(GetValue(ValZipProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValZipProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValZip"))
        End Set
    End Property
    Public Shared ReadOnly ValJarProperty As DependencyProperty = DependencyProperty.Register("ValJar", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValJar() As Boolean
        Get
            Return CType(GetValue(ValJarProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValJarProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValJar"))
        End Set
    End Property
    Public Shared ReadOnly ValEarProperty As DependencyProperty = DependencyProperty.Register("ValEar", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValEar() As Boolean
        Get
            Return CType(GetValue(ValEarProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValEarProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValEar"))
        End Set
    End Property
    Public Shared ReadOnly ValWarProperty As DependencyProperty = DependencyProperty.Register("ValWar", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValWar() As Boolean
        Get
            Return CType(GetValue(ValWarProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValWarProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValWar"))
        End Set
    End Property
    ''' <summary>
    ''' ValZst is the last switch. Adding a new one takes three parts: its own shared
    ''' DependencyProperty field registered under a name not used above, a wrapper property, and a
    ''' setter string that matches both.
    ''' </summary>
    Public Shared ReadOnly ValZstProperty As DependencyProperty = DependencyProperty.Register("ValZst", GetType(Boolean), GetType(MainWindowV2AssociationViewModel), New FrameworkPropertyMetadata())
    Public Property ValZst() As Boolean
        Get
            Return CType(GetValue(ValZstProperty), Boolean)
        End Get
        Set(value As Boolean)
            SetValue(ValZstProperty, value)
            CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs("ValZst"))
        End Set
    End Property

    ''' <summary>
    ''' The parent view model goes straight to the AbstractViewModel constructor. This class keeps
    ''' no separate reference to it in the code shown here.
    ''' </summary>
    Public Sub New(parent As MainWindowV2ViewModel)
        MyBase.New(parent)

        ' Both commands get Me as their third GenericCommand argument and a can-execute predicate
        ' that returns True for any parameter object. Their availability therefore does not depend
        ' on any of the switch properties above.
        AssociationInitialize = New GenericCommand(Sub()
                                                   End Sub, Function(obj As Object) True, Me)

        ' OkClick is assigned after AssociationInitialize. Both are auto-properties with public
        ' setters, so other code can replace either command once construction is done.
        OkClick = New GenericCommand(Sub()
                                     End Sub, Function(obj As Object) True, Me)
    End Sub

    ''' <summary>
    ''' These command properties raise no change notification. A binding that has already read one
    ''' is not told if the command is later replaced through the setter, unlike the switch
    ''' properties above, which notify through CallRaiseEvent.
    ''' </summary>
    Public Property AssociationInitialize As System.Windows.Input.ICommand
    ''' <summary>
    ''' Bound the same way as AssociationInitialize. Because it is assigned inside the constructor,
    ''' any binding made after construction sees a non-Nothing command.
    ''' </summary>
    Public Property OkClick As System.Windows.Input.ICommand
End Class
End Namespace
