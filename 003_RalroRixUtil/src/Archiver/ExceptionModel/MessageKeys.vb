Namespace Archiver.ExceptionModel
    ''' <summary>
    ''' 例外のメッセージに使うメッセージキー
    ''' </summary>
    Public Module MessageKeys
        ''' <summary>
        ''' Each constant's value is its own name, so the key text and the identifier cannot drift
        ''' apart.
        ''' </summary>
        Public Const CSTR_MES_ANCESTOR_DIRECTORY As String = "CSTR_MES_ANCESTOR_DIRECTORY"
        Public Const CSTR_MES_ARCHIVE_DATA_IS_ERROR As String = "CSTR_MES_ARCHIVE_DATA_IS_ERROR"
    End Module
End Namespace
