Imports System.Collections.Concurrent
Imports System.Threading
Imports RalroRixUtil.DataSet.DataGridDataSet
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.ProcessDelegate
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

Namespace Archiver.Helper
    ''' <summary>
    ''' フォルダー圧縮の一覧追加: 追加されたフォルダーごとに dtCompressTable の行と圧縮対象モデルを作る。
    ''' フォルダーでない項目と登録済みのフォルダーは errors に入れて飛ばす。
    ''' 行は作成したスレッド(画面)の同期コンテキストで追加するため、画面スレッドで作ること。
    ''' </summary>
    Public Class FolderEntryHelper : Implements IArchiveHelper
        ''' <summary>
        ''' Models keyed by the row's dcGuid, filled in step with the table rows.
        ''' </summary>
        Private ReadOnly _items As ConcurrentDictionary(Of Guid, AbstractCompressItemModel)
        Private ReadOnly _files As List(Of EntryFileItem)
        Private ReadOnly _errors As List(Of NonFatalErrorException)
        Private ReadOnly _table As dtCompressTableDataTable
        ''' <summary>
        ''' Full folder paths already registered, shared with the caller for duplicate checks across
        ''' calls.
        ''' </summary>
        Private ReadOnly _folderCheck As ICollection(Of String)
        ''' <summary>
        ''' Captured when the object is constructed, so the constructing thread is the one that
        ''' later adds the rows.
        ''' </summary>
        Private ReadOnly _context As SynchronizationContext = SynchronizationContext.Current

        Public Sub New(items As ConcurrentDictionary(Of Guid, AbstractCompressItemModel), files As List(Of EntryFileItem), errors As List(Of NonFatalErrorException), table As dtCompressTableDataTable, folderCheck As ICollection(Of String), config As ExecuteFileConfig)
            _items = items
            _files = files
            _errors = errors
            _table = table
            _folderCheck = folderCheck
        End Sub

        Public Function Execute(ct As CancellationToken, procInfo As SetProcessInfoDelegate) As Task Implements IArchiveHelper.Execute
            Return Task.Run(Sub()
                                ' Settings are read once per Execute, so every folder in one batch
                                ' uses the same format, output rule and password.
                                Dim setting = SettingUtil.GetCompressSetting()
                                For index = 0 To _files.Count - 1
                                    ct.ThrowIfCancellationRequested()
                                    Dim item = _files(index)
                                    ' Percent before each item, e.g. with 4 inputs it reports 0,
                                    ' 25, 50 and 75.
                                    procInfo.Invoke(CInt(index * 100 / _files.Count), item.Item, True)
                                    Try
                                        Add(item, setting)
                                    Catch ex As NonFatalErrorException
                                        _errors.Add(ex)
                                    End Try
                                Next
                            End Sub, ct)
        End Function

        Private Sub Add(item As EntryFileItem, setting As SettingCompressModel)
            ' Only entries typed as folders are accepted; anything else is recorded as a type
            ' error.
            If item.HasType <> EntryFileItem.ModelType.Folder Then
                Throw New FileFolderTypeException(New IO.FileInfo(item.Item))
            End If
            Dim folder As New IO.DirectoryInfo(item.Item)
            If _folderCheck.Contains(folder.FullName) Then
                Throw New DuplicationEntryException(folder.FullName)
            End If
            ' The folder's parent, or the folder itself when it has none; for C:\data\photos this
            ' is C:\data, and for C:\ it is C:\.
            Dim parent As String = If(folder.Parent Is Nothing, folder.FullName, folder.Parent.FullName)
            Dim format As Integer = setting.Format
            ' Looked up per item from the master data, with the format read from the settings.
            Dim withPassword As Boolean = SupportsPassword(format)
            ' Send blocks until the delegate finishes on the captured context, so the row, the
            ' model and the duplicate entry all exist before the log line.
            _context.Send(Sub()
                              ' The output folder is the parent when the setting is SourcerFolder,
                              ' otherwise the configured path; the default password is used only
                              ' when the format supports one, otherwise it is empty; the last
                              ' folder column is the entry's CurrentFolder when set, otherwise the
                              ' parent.
                              Dim row = _table.AdddtCompressTableRow(Guid.NewGuid(), 0, folder.FullName,
                                                                     If(setting.CompressFolder = SettingCompressModel.CompressFolderType.SourcerFolder, parent, setting.CompressFolderPath),
                                                                     format, folder.Name, Integer.MaxValue,
                                                                     If(withPassword, setting.DefaultPassword, String.Empty), withPassword,
                                                                     String.Empty, False, If(item.HasCurrentFolder, item.CurrentFolder.FullName, parent), True)
                              ' The model is built from the new row, so it starts with the same
                              ' values; the key is a fresh Guid.
                              _items.TryAdd(row.dcGuid, New CompressItemFolderModel(CopyModelUtil.CreateModel(Of FolderInfoModel)(row)))
                              ' Recorded only once the row exists, so a failed add does not block
                              ' a later retry.
                              _folderCheck.Add(folder.FullName)
                          End Sub, Nothing)
            ' Logged only after the row was added; a failing item throws before reaching this
            ' line.
            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.CompressAdd_ok_nodetail, {folder.FullName}, True))
        End Sub

        ''' <summary>
        ''' 圧縮形式の属するグループがパスワードに対応するか(圧縮形式の選択画面と同じ判定)
        ''' </summary>
        Private Shared Function SupportsPassword(format As Integer) As Boolean
            ' Returns False when the dataset is missing, the format has no row, or its group has
            ' no row; it returns True only when the group is marked CODE_SUPPORTED.
            Dim master = DataSetUtil.GetDataSet()
            Dim formatRow = master?.dtFormat.FindBydcValue(format)
            Dim groupRow = If(formatRow Is Nothing, Nothing, master.dtCompressGroup.FindBydcValue(formatRow.dcCompressGroup))
            Return groupRow IsNot Nothing AndAlso groupRow.dcSupportPassword = DataSetUtil.CODE_SUPPORTED
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
