Imports RalroRixUtil.BusinessLogic
Imports RalroRix.ViewModel

''' <summary>
''' 広告画面コマンド実装クラス
''' </summary>
Public NotInheritable Class AdvertisingLogic
    Inherits AbstractBusinessLogic

    ''' <summary>広告画面ビューモデル</summary>
    Private _viewModel As AdvertisingViewModel

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="vm">広告画面ビューモデル</param>
    ''' <history>
    ''' 2014/09/05 ver.2.5.2
    ''' </history>
    Public Sub New(ByVal vm As AdvertisingViewModel)
        _viewModel = vm
    End Sub

    ''' <summary>
    ''' 画面ビューモデル(読み込み専用)
    ''' </summary>
    Public Overrides ReadOnly Property ViewModel() As Global.RalroRixUtil.ViewModel.AbstractViewModel
        Get
            Return _viewModel
        End Get
    End Property

    ''' <summary>
    ''' 画面読み込み完了メソッド
    ''' </summary>
    ''' <param name="param">イベントパラメータ</param>
    Public Sub Loaded(ByVal param As Object)
    End Sub

    ''' <summary>
    ''' 画面閉じ完了メソッド
    ''' </summary>
    ''' <param name="param">イベントパラメータ</param>
    Public Sub Closed(ByVal param As Object)
    End Sub

    ''' <summary>
    ''' 購入ボタンクリック
    ''' </summary>
    ''' <param name="param">イベントパラメータ</param>
    ''' <history>
    ''' 2014/09/05 ver.2.5.2
    ''' </history>
    Public Sub PurchaseClick(ByVal param As Object)
        ' Both flags are set before the close event so that whoever opened the window can read the
        ' outcome once it has closed.
        _viewModel.IsCancel = False
        _viewModel.IsPurchase = True
        MyBase.RaiseCloseWindowEvent()
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック
    ''' </summary>
    ''' <param name="param">イベントパラメータ</param>
    ''' <history>
    ''' 2014/09/05 ver.2.5.2
    ''' </history>
    Public Sub CloseClick(ByVal param As Object)
        ' The close button always leaves the flags opposite to PurchaseClick: IsCancel is True and
        ' IsPurchase is False.
        _viewModel.IsCancel = True
        _viewModel.IsPurchase = False
        MyBase.RaiseCloseWindowEvent()
    End Sub

End Class
