' Holds serializable settings for the main executable and builds on CommunicationDataModel. Six of
' its properties share names and types with ExecuteFileConfig; LogViewerCount has no counterpart
' there.
Imports System.Xml.Serialization

Namespace Model.Setting
    <Serializable()>
    Public Class SettingMainExec
        Inherits CommunicationDataModel

        ''' <summary>
        ''' Only forwards to the base constructor, so every property declared here starts at its
        ''' type default: False, Nothing or 0.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property EnableMultithread As Boolean
        Public Property EnableLowCpuMode As Boolean
        Public Property Language As String
        ''' <summary>
        ''' 同時に表示するログビューワー数
        ''' </summary>
        ''' <returns></returns>
        Public Property LogViewerCount As Integer
        ''' <summary>
        ''' ログの保管期間
        ''' </summary>
        ''' <returns></returns>
        Public Property StoragePeriodOfTheLog As Integer
        ''' <summary>
        ''' 一時的言語設定（言語設定に寄らずアプリケーション起動時から変更を反映する)
        ''' </summary>
        ''' <returns></returns>
        Public Property TemporaryLanguage As String

        ''' <summary>
        ''' 表示状態が最小化であればTrue
        ''' </summary>
        ''' <returns></returns>
        Public Property IsWindowStatusMin As Boolean

    End Class
End Namespace
