' A settings holder with a single Language string.
Namespace Model.Setting
    ''' <summary>
    ''' 共通設定（全実行ファイルで共通の設定を扱う）
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CommonSettings
        Public Property Language As String
    End Class
End Namespace
