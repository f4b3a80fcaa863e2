Imports RalroRixUtil.ViewModel
Imports RalroRixUtil.BusinessLogic

''' <summary>
''' 予期せぬエラー画面ビジネスロジック
''' </summary>
Public NotInheritable Class UnhandledErrorBusinessLogic
    Inherits AbstractBusinessLogic

#Region "プライベートフィールド"

    Private errorViewModel As RalroRixSingle.ViewModel.UnhandledErrorViewModel

#End Region 'プライベートフィールド

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="targetViewModel">DIするviewmodel</param>
    Public Sub New(ByVal targetViewModel As RalroRixSingle.ViewModel.UnhandledErrorViewModel)
        Me.errorViewModel = targetViewModel
    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 接続している画面のViewModelを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return Me.errorViewModel
        End Get
    End Property

#End Region 'プロパティ

#Region "イベントメソッド"

    ''' <summary>
    ''' Loadedイベント
    ''' </summary>
    ''' <param name="param"></param>
    ''' <remarks></remarks>
    Public Sub Loaded(ByVal param As Object)
    End Sub

    ''' <summary>
    ''' ContentRenderedイベント
    ''' </summary>
    ''' <param name="param"></param>
    ''' <remarks></remarks>
    Public Sub ContentRendered(ByVal param As Object)
    End Sub

    ''' <summary>
    ''' 閉じるイベント
    ''' </summary>
    ''' <param name="param"></param>
    ''' <remarks></remarks>
    Public Sub Close(ByVal param As Object)
        ' Closing returns control to the ShowDialog call in the application's unhandled-exception
        ' handler, which then ends the process.
        RaiseCloseWindowEvent()
    End Sub

    ''' <summary>
    ''' クリップボードへのコピーイベント
    ''' </summary>
    ''' <param name="param">コピー対象のテキストボックス</param>
    ''' <remarks></remarks>
    Public Sub CopyToClipBoard(ByVal param As Object)
        ' param must be a TextBox or Nothing; any other type throws InvalidCastException.
        RaiseCopyToClipBoardEvent(DirectCast(param, System.Windows.Controls.TextBox))
    End Sub

#End Region 'イベントメソッド

End Class
