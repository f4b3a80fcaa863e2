' Writes one Brotli-compressed output file. The constructor opens a FileStream on the archive path
' and picks a level from the row's Format code. Each AddArchiveItem call streams one input file
' through BrotliCompression into that same stream. With an intermediate tar there is a single
' call; otherwise each file of the model is appended in turn as its own compressed data. Nothing
' remains for the finishing step, and disposing closes the stream.
Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Archiver.Util
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Util

Namespace Archiver.Compress
    Public Class BrotliCompressor
        Inherits AbstractCompressor

        ''' <summary>クラスに単一圧縮を表すフラグを示す値を設定するプロパティです。</summary>
        ''' <value></value>
        ''' <returns>単一圧縮手法であればTrueを返します。</returns>
        ''' <remarks>この値で複数ファイル選択時に圧縮処理を行えないようにします。</remarks>
        Public Shared Property IsSingleCompression As Boolean = False

        ''' <summary>パスワード保護対応に関する設定値を表す定数です。 </summary>
        ''' <remarks>パスワードに関する対応状況を示しますので取り違えないでください</remarks>
        Public Const IS_SUPPORT_PASSWORD As Boolean = False

        ''' <summary>書庫ファイルストリームをキャッシュするフィールドです。</summary>
        ''' <remarks></remarks>
        Private _outputStream As Stream

        ''' <summary>圧縮レベルをキャッシュするフィールドです。</summary>
        ''' <remarks></remarks>
        Private _level As Integer


        ''' <summary>
        ''' コンストラクタ。
        ''' </summary>
        ''' <param name="archivePath">書庫ファイルパス</param>
        ''' <param name="model">圧縮対象種別を表す圧縮アイテムモデル</param>
        ''' <param name="removeTempFilePath">一時ファイルパス</param>
        ''' <param name="helper">ヘルパーオブジェクトを表すICompressorHelperの実体</param>
        ''' <remarks></remarks>
        Sub New(ByVal model As AbstractCompressItemModel, ByVal archivePath As String, ByVal removeTempFilePath As String, ByVal helper As ICompressorHelper)
            MyBase.New(model, archivePath, removeTempFilePath, helper)

            ' The level comes from the last two digits: folder codes 80–91 and file codes
            ' 10080–10091 both map to levels 0–11, so 85 or 10085 gives level 5. Any other code
            ' falls to Case Else and uses 11. This Select runs after MyBase.New, so CreateInstance
            ' has already run while the level was still 0.
            Select Case ReflectionUtil.GetProperty(Of Int32)(Me._model.Row, "Format")
                Case 80, 10080
                    Me._level = 0
                Case 81, 10081
                    Me._level = 1
                Case 82, 10082
                    Me._level = 2
                Case 83, 10083
                    Me._level = 3
                Case 84, 10084
                    Me._level = 4
                Case 85, 10085
                    Me._level = 5
                Case 86, 10086
                    Me._level = 6
                Case 87, 10087
                    Me._level = 7
                Case 88, 10088
                    Me._level = 8
                Case 89, 10089
                    Me._level = 9
                Case 90, 10090
                    Me._level = 10
                Case 91, 10091
                    Me._level = 11
                Case Else
                    Me._level = 11
            End Select

        End Sub

        ''' <summary>
        ''' 圧縮対象の一覧から書庫へ単一対象を追加する処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <param name="addFilePath">書庫へ追加対象ファイル情報を表すFileInfoの実体</param>
        ''' <remarks></remarks>
        Protected Overrides Sub AddArchiveItem(ByVal addFilePath As System.IO.FileInfo, entryPath As String, ct As CancellationToken)

            ' Opening the input is outside the Try, so an unreadable source file surfaces as its
            ' own IO exception rather than as CompressException. Compression failures are wrapped
            ' with the archive path. The token is not checked during compression, only between
            ' files by Execute.
            Using input = addFilePath.OpenRead
                Try
                    BrotliCompression.Compress(Me._level, input, Me._outputStream)
                Catch ex As Exception
                    Throw New CompressException(Me.ArchivePath, ex)
                End Try

            End Using
        End Sub

        ''' <summary>
        ''' 書庫へ追加後の処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
            'スルー。
        End Sub

        ''' <summary>
        ''' 書庫ファイルに対するT:FileStream生成処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <param name="archivePath"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub CreateInstance(ByVal archivePath As String)
            ' OpenOrCreate does not truncate the file, so an empty start relies on the base
            ' Initialize having deleted any earlier archive. FileShare.Write lets other writers
            ' open the file while this stream is open.
            Me._outputStream = New FileStream(archivePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write)
        End Sub

        ''' <summary>
        ''' インスタンスに於いて管理対象にしているIDisposable実装オブジェクトを破棄する処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub DisposeManagedResouce()
            ' The stream is closed here, before the base class may delete the archive after a
            ' failure.
            Me._outputStream.Dispose()
        End Sub
    End Class
End Namespace
