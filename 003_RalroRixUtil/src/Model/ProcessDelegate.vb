' Defines delegate types for long-running work that reports progress. A ProcessingDelegate
' receives a cancellation token and a SetProcessInfoDelegate callback, reports through that
' callback while it runs, and hands back a Task to await.
Namespace Model
    Public Class ProcessDelegate
        Public Delegate Function ProcessingDelegate(ByVal ct As Threading.CancellationToken, ByVal procInfo As SetProcessInfoDelegate) As Threading.Tasks.Task

        ''' <summary>
        ''' プログレスバーの状態を更新する
        ''' </summary>
        ''' <param name="value"></param>
        Public Delegate Sub SetProgress(ByVal value As Integer?)
        ''' <summary>
        ''' ユーザーに実行中の処理内容のコメントを残す
        ''' </summary>
        ''' <param name="value"></param>
        Public Delegate Sub SetFilName(ByVal value As String)
        ''' <summary>
        ''' Reports everything in one call: percent is nullable, so Nothing can be passed instead of
        ''' a number, along with a comment text and whether cancelling is allowed at that moment.
        ''' </summary>
        Public Delegate Sub SetProcessInfoDelegate(ByVal percent As Integer?, ByVal Comment As String, ByVal enabledCancel As Boolean)
    End Class
End Namespace
