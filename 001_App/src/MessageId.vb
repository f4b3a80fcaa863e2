Imports RalroRixUtil.Util

''' <summary>
''' XmlMessageUtilのメッセージキーと、キーで引いたエラー一覧画面のタイトル
''' </summary>
Public NotInheritable Class MessageId
    ''' <summary>
    ''' Keys for XmlMessageUtil.GetMessageAsAid. Each constant's value equals its own name, so the
    ''' literal and a NameOf of the constant agree.
    ''' </summary>
    Public Const M00010MSG As String = "M00010MSG"
    Public Const I00010HEL As String = "I00010HEL"
    Public Const I00014HEL As String = "I00014HEL"
    Public Const E00061HELSYS As String = "E00061HELSYS"
    Public Const E00062HELSYS As String = "E00062HELSYS"
    Public Const E00063HELSYS As String = "E00063HELSYS"
    Public Const RestoreConfirmOpenWeb As String = "RestoreConfirmOpenWeb"
    Public Const FailedOpenBrowser As String = "FailedOpenBrowser"

    Public Shared ReadOnly Property FolderEntryErrorListWindowTitle As String
        Get
            ' Looked up again on every read, with the property's own name as the key, so renaming
            ' the property changes the key it looks up.
            Return XmlMessageUtil.GetMessageAsAid(NameOf(FolderEntryErrorListWindowTitle))
        End Get
    End Property

    Public Shared ReadOnly Property ExecutionErrorListWindowTitle As String
        Get
            ' Same scheme as the folder-entry title: the key is NameOf of this property.
            Return XmlMessageUtil.GetMessageAsAid(NameOf(ExecutionErrorListWindowTitle))
        End Get
    End Property
End Class
