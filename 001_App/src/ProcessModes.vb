''' <summary>
''' 展開の実行モード: 一覧から(Normal)、他から頼まれた画面なしの実行(Silent)と画面ありの実行(Retry)
''' </summary>
Public Enum ProcessMode
    Normal
    Silent
    Retry
End Enum

''' <summary>
''' フォルダー圧縮の実行モード(ProcessModeと同じ区分: Interactive / ExternalSilent / External)
''' </summary>
Public Enum CompressMode
    Interactive
    External
    ExternalSilent
End Enum

''' <summary>
''' ファイル圧縮の実行モード(ProcessModeと同じ区分: Normal / Finish / Continue)
''' </summary>
Public Enum CompressRunMode
    Normal
    Finish
    [Continue]
End Enum
