' Holds the bindable state for a window that shows advertising text with an optional purchase
' button. The caller passes a PurchaseWindowModel to SetInitializeData, which copies its ad text,
' close-button label, purchase-button visibility and title into dependency properties. Each
' property setter stores the value and then raises PropertyChanged through the base class. The
' business logic is an AdvertisingLogic that is created on first access and tied to this instance.
' The constructor sets the default outcome flags and creates the commands the view binds to.
Imports System.Windows
Imports RalroRixUtil.ViewModel

Namespace RalroRix.ViewModel
    Public Class AdvertisingViewModel
        Inherits AbstractViewModel

        ''' <summary>
        ''' 広告掲載文
        ''' </summary>
        Public Shared ReadOnly CMTextProperty As DependencyProperty = DependencyProperty.Register("CMText", GetType(String), GetType(AdvertisingViewModel), New FrameworkPropertyMetadata())

        ''' <summary>
        ''' 購入ボタンの表示可否
        ''' </summary>
        Public Shared ReadOnly PurchaseIsVisibledProperty As DependencyProperty = DependencyProperty.Register("PurchaseIsVisibled", GetType(Visibility), GetType(AdvertisingViewModel), New FrameworkPropertyMetadata())

        ''' <summary>
        ''' 閉じるボタンの文字
        ''' </summary>
        Public Shared ReadOnly CloseTextProperty As DependencyProperty = DependencyProperty.Register("CloseText", GetType(String), GetType(AdvertisingViewModel), New FrameworkPropertyMetadata())

        ''' <summary>
        ''' ウィンドウのタイトル
        ''' </summary>
        Public Shared ReadOnly WindowTitleProperty As DependencyProperty = DependencyProperty.Register("WindowTitle", GetType(String), GetType(MainWindowV2ViewModel), New FrameworkPropertyMetadata())

        Private _BusinessLogic As AdvertisingLogic
        Public Sub New()
            ' These starting values stand until other code changes them: cancel is true and
            ' purchase is false.
            Me.IsCancel = True
            Me.IsPurchase = False

            '初期化ビュー
            Me.Loaded = New GenericCommand(Sub()
                                           End Sub, Function() True, Me)
            '購入ボタン押下時
            Me.PurchaseClick = New GenericCommand(Sub()
                                                  End Sub, Function() True, Me)
            '閉じるボタン押下時
            Me.CloseClick = New GenericCommand(Sub()
                                               End Sub, Function() True, Me)
            'ウィンドウを閉じる
            Me.Closed = New GenericCommand(Sub()
                                           End Sub, Function() True, Me)
        End Sub

        ''' <summary>
        ''' The logic is built on the first read and the same instance is returned on every later
        ''' read.
        ''' </summary>
        Public Overrides ReadOnly Property BusinessLogic As Global.RalroRixUtil.BusinessLogic.AbstractBusinessLogic
            Get
                If _BusinessLogic Is Nothing Then
                    _BusinessLogic = New AdvertisingLogic(Me)
                End If
                Return Me._BusinessLogic
            End Get
        End Property

        Public Property CMText As String
            Get
                ' Until a value is set, this returns Nothing, because the property was registered
                ' without a default value.
                Return DirectCast(GetValue(CMTextProperty), String)
            End Get
            Set(value As String)
                SetValue(CMTextProperty, value)
                ' PropertyChanged is raised on every set, even when the new value equals the old
                ' one.
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(CMText)))
            End Set
        End Property

        Public Property PurchaseIsVisibled As Visibility
            Get
                ' Until a value is set, this returns Visibility.Visible, the enum's zero value, so
                ' the purchase button shows by default.
                Return DirectCast(GetValue(PurchaseIsVisibledProperty), Visibility)
            End Get
            Set(value As Visibility)
                SetValue(PurchaseIsVisibledProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(PurchaseIsVisibled)))
            End Set
        End Property

        Public Property CloseText As String
            Get
                Return DirectCast(GetValue(CloseTextProperty), String)
            End Get
            Set(value As String)
                SetValue(CloseTextProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(CloseText)))
            End Set
        End Property

        Public Property WindowTitle As String
            Get
                ' The title is stored in the dependency property registered above and read back
                ' with a cast to String.
                Return DirectCast(GetValue(WindowTitleProperty), String)
            End Get
            Set(value As String)
                SetValue(WindowTitleProperty, value)
                CallRaiseEvent(New System.ComponentModel.PropertyChangedEventArgs(NameOf(WindowTitle)))
            End Set
        End Property

        ''' <summary>
        ''' 準備中をキャンセルするか
        ''' </summary>
        Public Property IsCancel As Boolean
        ''' <summary>
        ''' 購入するか
        ''' </summary>
        Public Property IsPurchase As Boolean

        ''' <summary>
        ''' 初期化するコマンド
        ''' </summary>
        Public Property Loaded As System.Windows.Input.ICommand
        ''' <summary>
        ''' 購入ボタン押下
        ''' </summary>
        Public Property PurchaseClick As System.Windows.Input.ICommand
        ''' <summary>
        ''' 閉じるボタンタンを押したされたら発行するコマンド
        ''' </summary>
        Public Property CloseClick As System.Windows.Input.ICommand
        ''' <summary>
        ''' ウィンドウが閉じられたときに発行するコマンド
        ''' </summary>
        Public Property Closed As System.Windows.Input.ICommand

        ''' <summary>
        ''' データを受け取る
        ''' </summary>
        ''' <param name="data"></param>
        Public Overrides Sub SetInitializeData(data As Object)
            ' A non-PurchaseWindowModel argument throws InvalidCastException. Nothing passes the
            ' cast, but then the first member read throws NullReferenceException.
            With DirectCast(data, PurchaseWindowModel)
                ' Each assignment goes through its property setter, so every field raises its own
                ' change notification in this order.
                Me.CMText = .CMText
                Me.CloseText = .CloseText
                Me.PurchaseIsVisibled = .PurchaseIsVisibled
                Me.WindowTitle = .WindowTitle
            End With
        End Sub
    End Class
End Namespace
