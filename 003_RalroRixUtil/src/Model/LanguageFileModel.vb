' Holds one language choice: its id, display label and file path.
Namespace Model
    Public Class LanguageFileModel
        Public Property Id As String
        Public Property Label As String
        Public Property FilePath As String
    End Class
End Namespace
