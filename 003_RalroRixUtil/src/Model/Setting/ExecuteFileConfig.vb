' Keeps process-wide runtime settings that live only while the program runs. Callers reach them
' through GetInstance, which creates one shared object on the first call and returns that same
' object afterwards. SettingExtractModel reads IsStoreApp from it on every access, so that flag
' needs to be set before extraction settings are read or written.
Imports RalroRixUtil.Util

Namespace Model.Setting
    ''' <summary>
    ''' 実行中のみ保持される、実行ファイルの設定データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ExecuteFileConfig
        Private Shared INSTANCE As ExecuteFileConfig
        Public Sub New()

        End Sub
        Public Property EnableMultithread As Boolean
        Public Property EnableLowCpuMode As Boolean
        Public Property Language As String
        Public Property TemporaryLanguage As String
        ''' <summary>
        ''' ログの保管期間
        ''' </summary>
        ''' <returns></returns>
        Public Property StoragePeriodOfTheLog As Integer
        Public Property MaximumThreadCount As Integer

        ''' <summary>
        ''' 起動条件がストア版であればTrue
        ''' </summary>
        ''' <returns></returns>
        Public Property IsStoreApp As Boolean

        ''' <summary>
        ''' 起動条件が高速動作モードであればTrue
        ''' </summary>
        ''' <returns></returns>
        Public Property IsHighPerformance As Boolean
        ''' <summary>
        ''' 表示状態が最小化であればTrue
        ''' </summary>
        ''' <returns></returns>
        Public Property IsWindowStatusMin As Boolean

        ''' <summary>
        ''' Creates the shared object lazily on the first call. Because New is public, an object
        ''' made directly with New is separate from this one and is not seen by GetInstance callers.
        ''' </summary>
        Public Shared Function GetInstance() As ExecuteFileConfig
            If INSTANCE Is Nothing Then
                INSTANCE = New ExecuteFileConfig
            End If
            Return INSTANCE
        End Function

    End Class

End Namespace
