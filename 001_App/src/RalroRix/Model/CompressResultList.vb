' Two thread-safe dictionaries map compress items and extracted files to a result state, and
' TryChangeState lets a state move only one way along UnKnown, Failed, Successed, Empty. A
' requested state is written only when it comes later in that order than the stored one; otherwise
' the entry is left as it is and False is returned. Both classes repeat the same rules for their
' own key and state types, and each key must already be in the dictionary before TryChangeState is
' called.
Imports System.Collections.Concurrent
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Archiver.Extract

Namespace RalroRix.Model
    ''' <summary>
    ''' 圧縮結果用Dictionary
    ''' </summary>
    <Serializable>
    Partial Public NotInheritable Class CompressResultDictionary
        Inherits ConcurrentDictionary(Of AbstractCompressItemModel, CompressResultState)

        ''' <summary>
        ''' 状態を更新する
        ''' </summary>
        ''' <param name="skey">キー</param>
        ''' <param name="state">更新する状態</param>
        ''' <returns>更新した場合True、行わなかった場合False</returns>
        Public Function TryChangeState(ByVal skey As AbstractCompressItemModel, ByVal state As CompressResultState) As Boolean

            Dim result As Boolean = False

            ' Reading through the indexer requires the key to exist; a missing key raises
            ' KeyNotFoundException rather than returning False.
            Select Case MyBase.Item(skey)
                Case CompressResultState.Successed
                    If (state = CompressResultState.Empty) Then
                        MyBase.Item(skey) = state
                        result = True
                    End If
                ' Example: stored Failed with requested Successed is written and returns True,
                ' while requested UnKnown or Failed leaves Failed in place and returns False.
                Case CompressResultState.Failed
                    If (state = CompressResultState.Empty Or state = CompressResultState.Successed) Then
                        MyBase.Item(skey) = state
                        result = True
                    End If
                Case CompressResultState.UnKnown
                    If (state = CompressResultState.Empty Or state = CompressResultState.Successed Or state = CompressResultState.Failed) Then
                        MyBase.Item(skey) = state
                        result = True
                    End If
                ' Empty is final, so no request, not even Empty itself, changes it.
                Case CompressResultState.Empty
                    '空の場合は更新しない
            End Select
            ' False also covers requesting the state that is already stored.
            Return result
        End Function

    End Class


    ''' <summary>
    ''' 解凍結果用Dictionary
    ''' </summary>
    <Serializable>
    Partial Public NotInheritable Class ExtractResultDictionary
        Inherits ConcurrentDictionary(Of AbstractFileModel, ExtractResultState)

        ''' <summary>
        ''' 状態を更新する
        ''' </summary>
        ''' <param name="skey">キー</param>
        ''' <param name="state">更新する状態</param>
        ''' <returns>更新した場合True、行わなかった場合False</returns>
        Public Function TryChangeState(ByVal skey As AbstractFileModel, ByVal state As ExtractResultState) As Boolean

            Dim result As Boolean = False

            ' Same ordering as CompressResultDictionary.TryChangeState; a key absent from the
            ' dictionary throws here too.
            Select Case MyBase.Item(skey)
                Case ExtractResultState.Successed
                    If (state = ExtractResultState.Empty) Then
                        MyBase.Item(skey) = state
                        result = True
                    End If
                Case ExtractResultState.Failed
                    If (state = ExtractResultState.Empty Or state = ExtractResultState.Successed) Then
                        MyBase.Item(skey) = state
                        result = True
                    End If
                Case ExtractResultState.UnKnown
                    If (state = ExtractResultState.Empty Or state = ExtractResultState.Successed Or state = ExtractResultState.Failed) Then
                        MyBase.Item(skey) = state
                        result = True
                    End If
                Case ExtractResultState.Empty
                    '空の場合は更新しない
            End Select
            Return result
        End Function

    End Class
End Namespace
