Namespace Model.Compress
''' <summary>
''' Marked serializable, so any property type added here must be serializable too.
''' </summary>
<Serializable()> _
Public Class CompressProgress

    ''' <summary>
    ''' 圧縮ファイルのファイルパス
    ''' </summary>
    Public Property CompressFilePath() As String

    ''' <summary>
    ''' 例外オブジェクト
    ''' </summary>
    Public Property Exception() As Exception

    ''' <summary>
    ''' 圧縮の成否
    ''' </summary>
    Public Property Result() As Util.DefineDataSetCode.CompressStatus

    ''' <summary>
    ''' ログ
    ''' </summary>
    Public Property Logs() As New List(Of Model.LogModel.LogEntryModel)

    ''' <summary>
    ''' 圧縮ファイルが一時ファイルか
    ''' </summary>
    Public Property IsTemporary() As Boolean

End Class
End Namespace
