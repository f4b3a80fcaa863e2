Namespace Util
    Public Class StringConst
        ''' <summary>
        ''' A setting left unset on purpose (e.g. ExecuteFileConfig.TemporaryLanguage); names no
        ''' language, so the language setting applies.
        ''' </summary>
        Public Const Undefined As String = "Undefined"
    End Class
End Namespace
