' Carries the outcome of one compression: target path, key, status, any exception, output file
' name and collected logs.
Namespace Model.Compress
''' <summary>
''' 圧縮終了通知用のモデル
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class CompressFinish
    Inherits CommunicationDataModel

    Property TargetPath As String
    Property Guid As Guid
    Property Result As Util.DefineDataSetCode.CompressStatus
    Property Exception As Exception
    Property FileName As String
    ''' <summary>
    ''' Starts as an empty list, so entries can be added without a null check.
    ''' </summary>
    Property Logs As New List(Of Model.LogModel.LogEntryModel)

    ''' <summary>
    ''' 何を圧縮した結果なのか表すObject
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CompressInfo As ItemModel.AbstractCompressInfoModel

End Class
End Namespace
