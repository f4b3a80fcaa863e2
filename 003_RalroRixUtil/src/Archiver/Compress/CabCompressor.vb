' Builds a Cabinet archive through CabCompressUtil. The constructor maps the row's Format code to
' a compression type, and each AddArchiveItem call hands one file with its entry path and that
' type to the utility. AddArchiveLastProcess then calls Flush, where the cabinet file is produced.
' Errors from that flush become CompressException, except cancellation, which passes through
' unchanged. Disposal of the utility ignores any error, so the base class can still go on to
' remove files.
Imports System.Threading
Imports RalroRixUtil.Archiver.Util
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Util

Namespace Archiver.Compress

    ''' <summary>Cabinetファイルを生成する圧縮処理を行うクラスです。</summary>
    ''' <remarks></remarks>
    Public Class CabCompressor
        Inherits AbstractCompressor

        ''' <summary>クラスに単一圧縮を表すフラグを示す値を設定するプロパティです。</summary>
        ''' <value></value>
        ''' <returns>単一圧縮手法であればTrueを返します。</returns>
        ''' <remarks>この値で複数ファイル選択時に圧縮処理を行えないようにします。</remarks>
        Public Shared Property IsSingleCompression As Boolean = False

        ''' <summary>パスワード保護対応に関する設定値を表す定数です。 </summary>
        ''' <remarks>パスワードに関する対応状況を示しますので取り違えないでください</remarks>
        Public Const IS_SUPPORT_PASSWORD As Boolean = True

        ''' <summary>書庫ファイルに対する操作を行うオブジェクトを保持するフィールドです。</summary>
        ''' <remarks></remarks>
        Private _cabUnitComp As CabCompressUtil

        ''' <summary>圧縮形式を保持するフィールドです。</summary>
        ''' <remarks></remarks>
        Private _compType As CabCompressItemInfo.CompType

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

            ' Folder codes 130–138 and file codes 10130–10138 select the same type; for example,
            ' 131 or 10131 gives MSZIP and 135 gives LZX18. There is no Case Else, so any other
            ' code leaves _compType at its default enum value. This Select runs after MyBase.New,
            ' so the utility already exists at this point.
            Select Case ReflectionUtil.GetProperty(Of Int32)(Me._model.Row, "Format")
                Case 130, 10130
                    Me._compType = CabCompressItemInfo.CompType.NoCompress
                Case 131, 10131
                    Me._compType = CabCompressItemInfo.CompType.MSZIP
                Case 132, 10132
                    Me._compType = CabCompressItemInfo.CompType.LZX15
                Case 133, 10133
                    Me._compType = CabCompressItemInfo.CompType.LZX16
                Case 134, 10134
                    Me._compType = CabCompressItemInfo.CompType.LZX17
                Case 135, 10135
                    Me._compType = CabCompressItemInfo.CompType.LZX18
                Case 136, 10136
                    Me._compType = CabCompressItemInfo.CompType.LZX19
                Case 137, 10137
                    Me._compType = CabCompressItemInfo.CompType.LZX20
                Case 138, 10138
                    Me._compType = CabCompressItemInfo.CompType.LZX21
            End Select
        End Sub

        ''' <summary>
        ''' 圧縮対象の一覧から書庫へ単一対象を追加する処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <param name="addFilePath">書庫へ追加対象ファイル情報を表すFileInfoの実体</param>
        ''' <remarks></remarks>
        Protected Overrides Sub AddArchiveItem(ByVal addFilePath As System.IO.FileInfo, entryPath As String, ct As CancellationToken)
            ' AbstractPath is the source file on disk, and CabinetPath is the relative entry path
            ' computed by Execute, such as "sub\a.txt".
            Dim addItem As New CabCompressItemInfo() With _
                            {
                                .AbstractPath = addFilePath.FullName, _
                                .CabinetPath = entryPath, _
                                .CompressionType = Me._compType
                            }
            ' A one-element list is passed on each call. The token is not forwarded, so
            ' cancellation is checked only by Execute, between files.
            Dim list As New List(Of CabCompressItemInfo)
            list.Add(addItem)
            Me._cabUnitComp.AddFiles(list)
        End Sub

        ''' <summary>
        ''' 書庫へ追加後の処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub AddArchiveLastProcess(archivePath As String, ct As CancellationToken)
            ' ここでcabファイルへ具体化します
            Try
                ' Flush is where the added files become the cabinet file, so most compression
                ' failures surface here rather than in AddArchiveItem.
                Me._cabUnitComp.Flush()
            Catch ex As OperationCanceledException
                '操作中止を表す場合はスルー
                Throw ex
            Catch ex As Exception
                ' The original error is kept as the inner exception. In both this case and the
                ' cancellation case, the base Execute then sets the delete flag.
                Throw New ExceptionModel.CompressException(archivePath, ex)
            End Try

        End Sub

        ''' <summary>
        ''' 書庫ファイルに対するCabCompressUtilオブジェクト生成処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <param name="archivePath"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub CreateInstance(ByVal archivePath As String)
            ' Only the archive path is given here; the compression type is supplied per file
            ' instead.
            Me._cabUnitComp = New CabCompressUtil(archivePath)
        End Sub

        ''' <summary>
        ''' インスタンスに於いて管理対象にしているIDisposable実装オブジェクトを破棄する処理をオーバーライドする実処理です。
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub DisposeManagedResouce()
            Try
                ' Errors are swallowed so that the base Dispose goes on to the archive and
                ' intermediate-file deletes.
                Me._cabUnitComp.Dispose()
            Catch
                'スルー
            End Try
        End Sub

    End Class
End Namespace
