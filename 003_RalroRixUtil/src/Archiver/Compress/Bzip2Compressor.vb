' Compresses input with SharpCompress's BZip2Stream into one archive FileStream opened at
' construction. Each AddArchiveItem call wraps that file stream in a new BZip2Stream and copies
' one whole input file through it. In tar-then-compress use, the intermediate tar is therefore the
' only content; with several model files, each gets its own compressed data in sequence. The
' finishing step has nothing to do, and disposing closes the file stream.
Imports System.Threading
Imports RalroRixUtil.Archiver.ExceptionModel
Imports SharpCompress.Compressors
Imports SharpCompress.Compressors.BZip2
Imports RalroRixUtil.Model.Compress.ItemModel

Namespace Archiver.Compress

    ''' <summary>Bzip2FileStreamを生成する圧縮処理を行うクラスです。</summary>
    ''' <remarks>こちらはBzip2形式の単一圧縮です。Tarコンプレッサーを呼び出し元に持つBzip2形式の場合もBzip2Compressorを用います。</remarks>
    Public Class Bzip2Compressor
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
        Private _archiveFileStream As IO.Stream

        ''' <summary>
        ''' コンストラクタ。
        ''' </summary>
        ''' <param name="archivePath">書庫ファイルパス</param>
        ''' <param name="model">圧縮対象種別を表す圧縮アイテムモデル</param>
        ''' <param name="removeTempFilePath">一時ファイルパス</param>
        ''' <param name="helper">ヘルパーオブジェクトを表すICompressorHelperの実体</param>
        ''' <remarks></remarks>
        Sub New(ByVal model As AbstractCompressItemModel, ByVal archivePath As String, ByVal removeTempFilePath As String, ByVal helper As ICompressorHelper)
            ' No level or Format code is read here, unlike the Brotli and Cabinet writers.
            MyBase.New(model, archivePath, removeTempFilePath, helper)
        End Sub

        ''' <summary>
        ''' 圧縮対象の一覧から書庫へ単一対象を追加する処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <param name="addFilePath">書庫へ追加対象ファイル情報を表すFileInfoの実体</param>
        ''' <remarks></remarks>
        Protected Overrides Sub AddArchiveItem(ByVal addFilePath As System.IO.FileInfo, entryPath As String, ct As CancellationToken)
            Using input As IO.Stream = addFilePath.OpenRead
                Using bzip2 As BZip2Stream = New BZip2Stream(Me._archiveFileStream, CompressionMode.Compress, True)
                    Try
                        ' The copy runs in 81920-byte chunks, so the input is never held in memory
                        ' whole. Any failure in the copy or the flush is wrapped in
                        ' CompressException with the archive path; a failure while opening the
                        ' input above is not wrapped.
                        input.CopyTo(bzip2, 81920)
                        Me._archiveFileStream.Flush()
                    Catch ex As Exception
                        Throw New CompressException(Me.ArchivePath, ex)
                    End Try
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' 書庫へ追加後の処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
            'スルー
        End Sub

        ''' <summary>
        ''' 書庫ファイルに対するT:FileStream生成処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <param name="archivePath"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub CreateInstance(ByVal archivePath As String)
            ' As with the Brotli writer, OpenOrCreate keeps existing bytes, so this depends on
            ' Initialize having deleted the old archive first.
            Me._archiveFileStream = New IO.FileStream(archivePath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write, IO.FileShare.Write)
        End Sub

        ''' <summary>
        ''' インスタンスに於いて管理対象にしているIDisposable実装オブジェクトを破棄する処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub DisposeManagedResouce()
            ' The stream is released here, before the base Dispose may delete the archive after a
            ' failure.
            Me._archiveFileStream.Dispose()
        End Sub
    End Class
End Namespace
