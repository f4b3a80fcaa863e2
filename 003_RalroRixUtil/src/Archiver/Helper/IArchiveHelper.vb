Imports System.Threading

Namespace Archiver.Helper
    ''' <summary>
    ''' メインプログラムから圧縮・展開・一覧追加を実行するヘルパー
    ''' </summary>
    Public Interface IArchiveHelper
        Inherits IDisposable

        ''' <summary>
        ''' ワーカープロセスからのウィンドウメッセージ(WM_COPYDATA)を受け取るフック
        ''' </summary>
        Delegate Function WndProcDelegate(hwnd As IntPtr, msg As Integer, wp As IntPtr, lp As IntPtr, ByRef handled As Boolean) As IntPtr

        ''' <summary>
        ''' The helpers shown here return a Task.Run task, check ct before each item, report a
        ''' percent, the current path and a flag through procInfo, and collect non-fatal errors
        ''' instead of throwing them.
        ''' </summary>
        Function Execute(ct As CancellationToken, procInfo As Model.ProcessDelegate.SetProcessInfoDelegate) As Task
    End Interface
End Namespace
