Namespace Archiver.Helper
    ''' <summary>
    ''' 展開先・圧縮先フォルダーの確認。どれも実行を止めるべき時にTrueを返す。
    ''' </summary>
    Public Class ExtractPathRules
        ''' <summary>
        ''' フォルダーが指定されていないか、存在しない
        ''' </summary>
        Public Shared Function IsNotExistDirectory(path As String) As Boolean
            ' True for Nothing, an empty string, or any path that Directory.Exists rejects,
            ' including a path that names a file rather than a folder.
            Return String.IsNullOrEmpty(path) OrElse Not IO.Directory.Exists(path)
        End Function

        ''' <summary>
        ''' 展開先フォルダーが見つからない(IsNotExistDirectoryと同じ確認)
        ''' </summary>
        Public Shared Function FolderNotFound(path As String) As Boolean
            ' Delegates unchanged, so this check and IsNotExistDirectory always give the same
            ' answer.
            Return IsNotExistDirectory(path)
        End Function

        ''' <summary>
        ''' 圧縮ファイルの作成先フォルダーが使えない(IsNotExistDirectoryと同じ確認)
        ''' </summary>
        Public Shared Function CheckCreateFolderNmeIsGroupMate(path As String) As Boolean
            ' Delegates unchanged, so the same path rules apply to the output folder.
            Return IsNotExistDirectory(path)
        End Function
    End Class
End Namespace
