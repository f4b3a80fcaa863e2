Namespace Common
    ''' <summary>
    ''' dtExtractExcludeType.dcValuTypeの値: その除外種類のキーワードが取る値の種類
    ''' (DataSetUtilはファイル名・フォルダー名の種類に0、サイズ・画像の大きさの種類に1を入れる)
    ''' </summary>
    Public Enum dcValuType
        ''' <summary>数値</summary>
        NUMERI = 1
    End Enum
End Namespace
