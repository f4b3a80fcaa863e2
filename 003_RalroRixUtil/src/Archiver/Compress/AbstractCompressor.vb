' Writes one archive from a target model. The constructor prepares the output folder, removes any
' earlier archive through Initialize, and lets the derived class open its writer through
' CreateInstance. Execute then feeds either every file of the model or one intermediate file to
' AddArchiveItem, logs each entry through the helper, and ends with AddArchiveLastProcess. A
' failure other than NonFatalErrorException sets a flag that Dispose reads, so the partly written
' archive is removed after the derived class has released it. Dispose also deletes any
' intermediate file, whatever the outcome.
Imports System.Threading
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.ExceptionModel

Namespace Archiver.Compress
    Public MustInherit Class AbstractCompressor
        Implements IDisposable

        ''' <summary>対象情報のモデルを保持するフィールドです。</summary>
        Protected _model As AbstractCompressItemModel

        ''' <summary>生成ファイルパスを保持するプロパティです。</summary>
        Public Property ArchivePath As String

        ''' <summary>生成時に一時ファイルを生成する場合、一時ファイルパスを保持するフィールドです。</summary>
        ''' <remarks> ファイルでなくフォルダの場合でもファイルとして扱います。</remarks>
        Protected _tempCompressedFilePath As String

        ''' <summary>非正常終了時にtrueとなり、ファイルを削除すべき事を示すフラグを保持します。</summary>
        Private _delete_file_required_flag As Boolean

        ''' <summary>見た目的に単一スレッドの圧縮ロックを行っている念のためのロックオブジェクトを保持する変数です。</summary>
        ''' <remarks>一部の圧縮ツールは並列処理出来ない設計であるため、一応の対策として『単一スレッドとして』用います。
        ''' あくまで既存処理への影響を最小限とするためであり、これらのクラスに於ける並列処理化の妨げになってはいけない点に注意して下さい。
        ''' </remarks>
        Protected _compressMtLock As New Object

        ''' <summary>ヘルパーオブジェクトのインスタンスを保持する変数です。</summary>
        Private _helper As ICompressorHelper

        ''' <summary>
        ''' 書庫ファイルに対する操作を行うオブジェクトを生成します。
        ''' </summary>
        ''' <param name="archivePath">書庫ファイルパス</param>
        Protected MustOverride Sub CreateInstance(ByVal archivePath As String)

        ''' <summary>
        ''' 書庫へ単一対象を追加します。
        ''' </summary>
        ''' <param name="addFilePath">書庫へ追加対象ファイル情報を表すFileInfoの実体</param>
        ''' <param name="entryPath">書庫内のエントリパス</param>
        ''' <param name="ct">処理中止要求を検知するキャンセルトークン</param>
        Protected MustOverride Sub AddArchiveItem(ByVal addFilePath As System.IO.FileInfo, ByVal entryPath As String, ByVal ct As CancellationToken)

        ''' <summary>
        ''' 書庫へ追加後の処理を行います。
        ''' </summary>
        ''' <param name="archivePath">書庫ファイルパス</param>
        ''' <param name="ct">処理中止要求を検知するキャンセルトークン</param>
        Protected MustOverride Sub AddArchiveLastProcess(ByVal archivePath As String, ByVal ct As CancellationToken)

        ''' <summary>
        ''' 管理対象にしているオブジェクトを破棄します。
        ''' </summary>
        Protected MustOverride Sub DisposeManagedResouce()

        ''' <summary>
        ''' コンストラクタ。
        ''' </summary>
        ''' <param name="archivePath">書庫ファイルパス</param>
        ''' <param name="model">圧縮対象種別を表す圧縮アイテムモデル</param>
        ''' <param name="tempCompressedFilePath">一時ファイルパス</param>
        ''' <param name="helper">ヘルパーオブジェクトを表すICompressorHelperの実体</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal model As AbstractCompressItemModel, ByVal archivePath As String, ByVal tempCompressedFilePath As String, ByVal helper As ICompressorHelper)
            Me._model = model
            Me.ArchivePath = archivePath
            Me._tempCompressedFilePath = tempCompressedFilePath

            Me._helper = helper

            '書庫格納フォルダが無ければ作成しておく
            Dim folderPath As String = IO.Path.GetDirectoryName(archivePath)
            ' CreateDirectory also creates any missing parent folders of the archive's folder.
            If IO.Directory.Exists(folderPath) = False Then
                IO.Directory.CreateDirectory(folderPath)
            End If

            ' Both calls are overridable and run inside the base constructor, before any derived
            ' constructor body, so CreateInstance must not rely on fields that a derived
            ' constructor sets. Initialize runs first so that writers opening with
            ' FileMode.OpenOrCreate start from an empty file rather than from old bytes.
            Me.Initialize()
            Me.CreateInstance(archivePath)

            Me._delete_file_required_flag = False
        End Sub

        ''' <summary>
        ''' 単一圧縮手法かどうか示す値を返すプロパティです。
        ''' </summary>
        ''' <value></value>
        ''' <returns>単一圧縮手法であればTrueを返します。</returns>
        ''' <remarks>この値で複数ファイル選択時に圧縮処理を行えないようにします。</remarks>
        Public Overridable ReadOnly Property IsSingleCompress() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' 初期化処理を実体化する継承クラスで行いたい場合すべて継承クラス側に実装の事。
        ''' </summary>
        ''' <remarks>初期化処理実行で発生する例外は全てスローしてください。</remarks>
        Protected Overridable Sub Initialize()
            '当該ファイルが存在していればまず削除
            If IO.File.Exists(Me.ArchivePath) Then
                ' A failed delete becomes RemoveFileException carrying the path, so construction
                ' stops before any writer is created.
                Try
                    IO.File.Delete(Me.ArchivePath)
                Catch
                    Throw New RemoveFileException(Me.ArchivePath)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' 継承先クラスの書庫生成処理を実行するメソッドです。内部ではAddArchiveItemメソッド及びAddArchiveLastProcessメソッドを呼び出し、
        ''' 当該メソッド内で例外発生時は処理を中止してスローする点に注意して下さい。
        ''' </summary>
        ''' <param name="ct">処理中止要求を検知するキャンセルトークン。操作中止を検知した場合はスローする事。</param>
        ''' <remarks></remarks>
        Public Sub Execute(ByVal ct As CancellationToken)
            Try
                Dim basePath As String = _model.Row.TargetBasePath

                Dim threadUtil As New ThreadUtil

                ' An empty or Nothing intermediate path means every file of the model is added
                ' under its path relative to Row.TargetBasePath. Otherwise only the intermediate
                ' file is added, under its bare file name, as in the second step of a
                ' tar-then-compress chain.
                If String.IsNullOrEmpty(Me._tempCompressedFilePath) Then

                    For Each fileInfo In _model.GetFileInfos

                        ' Cancellation is checked once per file, before the file is added. The
                        ' resulting OperationCanceledException reaches the general catch and marks
                        ' the archive for deletion.
                        ct.ThrowIfCancellationRequested()

                        Dim fullPath As String = fileInfo.FullName
                        ' Each FullName must start with basePath. Example: basePath "C:\data" and
                        ' file "C:\data\sub\a.txt" leave "\sub\a.txt", which is trimmed below to
                        ' "sub\a.txt". With basePath "C:\data\" the remainder is already
                        ' "sub\a.txt".
                        Dim entryPathBase As String = fullPath.Substring(basePath.Length)

                        Dim entryPath As String = String.Empty
                        If entryPathBase.StartsWith(System.IO.Path.DirectorySeparatorChar) Then
                            entryPath = entryPathBase.Substring(1, entryPathBase.Length - 1)
                        Else
                            entryPath = entryPathBase
                        End If

                        Try
                            Me.AddArchiveItem(fileInfo, entryPath, ct)
                        Catch ex As AggregateException
                            ' The innermost cause replaces AggregateException, so the catches
                            ' below and the caller see the real type, such as
                            ' NonFatalErrorException.
                            Throw ex.GetBaseException
                        End Try

                        ' The entry is logged only after AddArchiveItem returns, so each B10002
                        ' entry names a file that was handed to the writer, together with the
                        ' archive path.
                        _helper.AddLog(New LogEntryModel(LogEntryModel.LogId.B10002, New String() {fileInfo.FullName, Me.ArchivePath}, False))
                        '格納対象格納によるログ表示
                        _helper.Sleep()
                    Next
                Else
                    '一度だけ実行
                    Dim entryPath As String = IO.Path.GetFileName(Me._tempCompressedFilePath)

                    Try
                        Me.AddArchiveItem(New IO.FileInfo(Me._tempCompressedFilePath), entryPath, ct)
                    Catch ex As AggregateException
                        Throw ex.GetBaseException
                    End Try

                    _helper.AddLog(New LogEntryModel(LogEntryModel.LogId.B10002, New String() {entryPath, Me.ArchivePath}, False))
                    '対象格納ログログ表示
                    _helper.Sleep()
                End If
                ' The log is flushed before the finishing step, which for the cabinet writer is
                ' where the file is actually written.
                _helper.LogFlush()
                Try
                    Me.AddArchiveLastProcess(ArchivePath, ct)
                Catch ex As AggregateException
                    Throw ex.GetBaseException
                Catch ex As NonFatalErrorException
                    Throw
                End Try
            Catch ex As NonFatalErrorException
                ' NonFatalErrorException leaves the delete flag unset, so the archive written so
                ' far is kept. Every other exception, cancellation included, marks the archive for
                ' deletion in Dispose.
                Throw
            Catch
                '中止要求によるThreadAbortExceptionに対しても実行
                Me._delete_file_required_flag = True

                Throw
            End Try
        End Sub

        ''' <summary>
        ''' 一時格納ディレクトリの格納対象サイズを返します。
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetTargetsSize() As Long
            Return _model.GetFileSize()
        End Function


#Region " IDisposable Support "
        Private _disposed As Boolean        '重複実行確認フラグ

        ''' <summary>
        ''' リソースの破棄を行います。
        ''' </summary>
        ''' <param name="disposing"></param>
        ''' <remarks></remarks>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean) '基本はこのままコピペ。
            ' Makes a second Dispose a no-op, so the deletes and log entries happen only once.
            If Me._disposed Then Exit Sub

            If disposing Then '管理リソースの破棄はここに記述
                ' The derived writer is released first, so it no longer holds the archive open
                ' when the archive is deleted below.
                Me.DisposeManagedResouce()

                '異常終了時であれば生成途中の書庫ファイルを削除
                If Me._delete_file_required_flag Then
                    Try
                        ' Errors are swallowed so a failed cleanup does not hide the exception
                        ' that Execute already raised.
                        If IO.File.Exists(Me.ArchivePath) Then
                            IO.File.Delete(Me.ArchivePath)
                        End If
                    Catch
                        'スルー
                    End Try
                End If

                ' The intermediate file is deleted after success and failure alike. Success is
                ' logged as C10001 through the helper.
                If String.IsNullOrEmpty(Me._tempCompressedFilePath) = False Then
                    Try
                        IO.File.Delete(Me._tempCompressedFilePath)

                        Me._helper.AddLog(New LogEntryModel(LogEntryModel.LogId.C10001, New String() {CStr(Me._tempCompressedFilePath)}, False))
                    Catch ex As Exception
                        ' A failed delete is logged synchronously as C10004 with the exception
                        ' text and is not rethrown.
                        LogUtil.AddLogSync(New LogEntryModel(LogEntryModel.LogId.C10004, New String() {CStr(Me._tempCompressedFilePath)}, New String() {ex.ToString}, True))

                        If Debugger.IsAttached Then Debugger.Break()
                    End Try
                End If
            End If

            Me._disposed = True
        End Sub

        ''' <summary>
        ''' リソースの破棄を行います。
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose '基本はこのままコピペ。
            Dispose(True)
        End Sub
#End Region
    End Class
End Namespace
