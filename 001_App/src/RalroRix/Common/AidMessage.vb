Namespace RalroRix.Common
    ''' <summary>
    ''' XmlMessageUtilのメッセージキー(除外条件の編集画面)
    ''' </summary>
    Public NotInheritable Class AidMessage
        ''' <summary>値が空</summary>
        Public Const msge1062 As String = "msge1062"
        ''' <summary>数値の種類に数値でない値</summary>
        Public Const msge1063 As String = "msge1063"
    End Class
End Namespace
