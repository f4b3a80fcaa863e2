Imports RalroRixUtil.Model.LogModel

Namespace Archiver.Compress
    ''' <summary>
    ''' 複数圧縮手法間で共通の操作(ログ、待機)を提供するヘルパー
    ''' </summary>
    Public Interface ICompressorHelper
        ''' <summary>
        ''' Each compressor passes its log entries here, so all compression methods share one log
        ''' path.
        ''' </summary>
        Sub AddLog(log As LogEntryModel)
        Sub LogFlush()
        Sub Sleep()
    End Interface
End Namespace
