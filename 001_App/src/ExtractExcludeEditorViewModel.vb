' Plain data holders for the exclusion editor: ExtractExcludeSet carries the type and file tables,
' and ExcludeEntry carries a selected type number, its value and the type table.
Imports RalroRixUtil.Common
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.ViewModel

''' <summary>
''' 抽出除外設定(種別/拡張子)画面のためパラメータ
''' </summary>
Public NotInheritable Class ExtractExcludeSet

    Public Property ExtractExcludeType As DataGridDataSet.dtExtractExcludeTypeDataTable
    Public Property ExtractExcludeFile As DataGridDataSet.dtExtractExcludeFileDataTable

End Class
''' <summary>
''' 抽出除外設定(種別/拡張子)画面のため戻り値
''' </summary>
Public NotInheritable Class ExcludeEntry
    Public Property ExcludeType As Integer
    Public Property ExcludeValue As String
    Public Property ExtractExcludeType As DataGridDataSet.dtExtractExcludeTypeDataTable

End Class
