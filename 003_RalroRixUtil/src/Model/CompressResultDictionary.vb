' Thread-safe map from a compression item to its status. Updates only move forward along
' NO_COMPRESS, COMPRESSED, CANCEL, ERR, and ERR is final. The numeric enum values do not follow
' this order; the allowed moves are coded case by case.
Imports System.Collections.Concurrent
Imports RalroRixUtil.Model.Compress.ItemModel

Namespace Model

<Serializable()> _
Public Class CompressResultDictionary
    Inherits ConcurrentDictionary(Of AbstractCompressItemModel, CompressResultDictionary.CompressStatus)

    Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' 圧縮の状態を更新します。（ただし上書きする条件による）
    ''' </summary>
    ''' <param name="key">圧縮アイテムモデル</param>
    ''' <param name="status">追加したい圧縮状態</param>
    ''' <returns>圧縮状態が変更されればTrue、変更されなければFalse</returns>
    ''' <remarks></remarks>
    Public Function ChallengingUpdate(key As AbstractCompressItemModel, status As CompressStatus) As Boolean

        Dim result = False
        Dim current As CompressStatus
        ' Compare-and-swap loop: TryUpdate writes only if the stored value still equals the value
        ' just read. If another thread changed it, the loop rereads and re-decides. For example,
        ' COMPRESSED to CANCEL fails if ERR arrived first, then rereads ERR and returns False.
        Do
            result = False
            ' The indexer throws KeyNotFoundException for an item never added, so keys must be
            ' inserted before updating.
            current = Me.Item(key)
            Select Case current
                Case CompressStatus.CANCEL
                    If status = CompressStatus.ERR Then
                        'キャンセルの次にくることができるのはエラーだけ
                        result = True
                    End If
                Case CompressStatus.COMPRESSED
                    If status = CompressStatus.ERR _
                        OrElse status = CompressStatus.CANCEL Then
                        'キャンセル、エラーの次にくることができる
                        result = True
                    End If
                Case CompressStatus.NO_COMPRESS
                    If status = CompressStatus.ERR _
                        OrElse status = CompressStatus.CANCEL _
                        OrElse status = CompressStatus.COMPRESSED Then
                        '圧縮済、キャンセル、エラーの次にくることができる
                        result = True
                    End If
                ' Requesting the current status again, such as CANCEL over CANCEL, also leaves
                ' result False.
                Case CompressStatus.ERR
                    'エラーに上書きするものは何もない
            End Select
        Loop While result AndAlso Not Me.TryUpdate(key, status, current)
        Return result
    End Function

    ''' <summary>
    ''' 圧縮の状態
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum CompressStatus As Integer
        ''' <summary>
        ''' 未圧縮
        ''' </summary>
        ''' <remarks></remarks>
        NO_COMPRESS = 0

        ''' <summary>
        ''' キャンセル済
        ''' </summary>
        ''' <remarks></remarks>
        CANCEL = 1

        ''' <summary>
        ''' 圧縮済
        ''' </summary>
        ''' <remarks></remarks>
        COMPRESSED = 2

        ''' <summary>
        ''' 圧縮中にエラーが発生
        ''' </summary>
        ''' <remarks></remarks>
        ERR = 3

    End Enum
End Class
End Namespace
