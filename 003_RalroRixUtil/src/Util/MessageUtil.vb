Namespace Util
    ''' <summary>
    ''' The Labels of the message language files that the programs name (see
    ''' XmlMessageUtil.GetLanguages): Language\Message.en-US.xml and Message.ja-JP.xml.
    ''' </summary>
    Public Class MessageUtil
        Public Const MESSAGE_EN_FILE_NAME As String = ".en-US"
        Public Const MESSAGE_JA_FILE_NAME As String = ".ja-JP"
    End Class
End Namespace
