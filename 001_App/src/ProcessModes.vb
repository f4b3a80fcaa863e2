''' <summary>
''' 展開の実行モード。一覧からの実行はNormal。Silent(エラー一覧を出さない)とRetryを選ぶ呼び出し元は
''' このプログラムにない。
''' </summary>
Public Enum ProcessMode
    Normal
    Silent
    Retry
End Enum

''' <summary>
''' フォルダー圧縮の実行モード(ProcessModeと同じ区分: 一覧からはInteractive、ExternalSilent / External)
''' </summary>
Public Enum CompressMode
    Interactive
    External
    ExternalSilent
End Enum

''' <summary>
''' ファイル圧縮の実行モード(ProcessModeと同じ区分: 一覧からはNormal、Finish / Continue)
''' </summary>
Public Enum CompressRunMode
    Normal
    Finish
    [Continue]
End Enum
