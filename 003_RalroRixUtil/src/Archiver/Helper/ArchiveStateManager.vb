Imports System.Windows

Namespace Archiver.Helper
    ''' <summary>
    ''' 一覧からでない実行(展開 Silent/Retry、フォルダー圧縮 ExternalSilent/External、ファイル圧縮
    ''' Finish/Continue)の終了を本体へ反映する: エラー一覧を出さない実行(Silent系)の後はプログラムを終え、
    ''' それ以外の後はメイン画面を前に出す。
    ''' </summary>
    Public Class ArchiveStateManager
        Public Shared Sub NotifySilentCompleted()
            ' Shutdown ends the whole application, so a caller must have finished its work before
            ' calling this.
            Application.Current.Shutdown()
        End Sub

        Public Shared Sub CompleteSilentCompress()
            ' This has the same effect as NotifySilentCompleted, and AgesOut below does the same.
            NotifySilentCompleted()
        End Sub

        Public Shared Sub AgesOut()
            NotifySilentCompleted()
        End Sub

        Public Shared Sub NotifyRetryCompleted()
            ' The null check makes this do nothing when there is no main window.
            Application.Current.MainWindow?.Activate()
        End Sub

        Public Shared Sub CompleteCompress()
            NotifyRetryCompleted()
        End Sub

        Public Shared Sub AgesIn()
            NotifyRetryCompleted()
        End Sub
    End Class
End Namespace
