' One archive entry in the extraction list: its path, target folder, password, naming, folder and
' encoding choices, and error text, each tagged with the name of the data column it maps to. Most
' setters store the value and then raise PropertyChanged so that bound views update, while the
' auto-properties raise nothing. The archive model object is kept only in memory, set with
' SetArchiveInfoModel and read with GetArchiveModel. Clone copies the settings but not that
' object.
Imports RalroRixUtil.Archiver.Extract
Imports RalroRixUtil.Model.Attributes
Imports RalroRixUtil.Model.Setting

Namespace Model.Extract.ItemModel
  ''' <summary>
  ''' Serializable, which is why the event and the archive model field are marked NonSerialized to
  ''' keep them out of the serialized data.
  ''' </summary>
  <Serializable>
  Public Class ArchiveInfoModel : Inherits CommunicationDataModel
    Implements System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' アーカイブをリストにする識別名
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcFullPath")>
    Public Property FullPath As String

    ''' <summary>
    ''' Like the other notifying properties, the setter raises PropertyChanged even when the new
    ''' value equals the old one.
    ''' </summary>
    <RelateDataColumn("dcStatus")>
    Public Property Status As Integer
      Get
        Return _status
      End Get
      Set(value As Integer)
        _status = value
        ' The field is written before the event, so handlers that read Status already see the new
        ' value.
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("Status"))
      End Set
    End Property
    Private _status As Integer

    ''' <summary>
    ''' Outside serialization, so after a round trip GetArchiveModel returns Nothing until
    ''' SetArchiveInfoModel is called again.
    ''' </summary>
    <NonSerialized>
    Private _ArchiveInfoModel As AbstractArchiveModel

    ''' <summary>
    ''' Auto-property without notification, so a change after binding does not refresh bound views;
    ''' FullPath, IsNeedPassword, IsOpenArchiveViewer, IsNeedCodePage and ExcludeFiles behave the
    ''' same way.
    ''' </summary>
    <RelateDataColumn("dcArchiveFileName")>
    Public Property ArchiveFileName() As String

    <RelateDataColumn("dcExtractFolder")>
    Public Property ExtractFolder() As String
      Get
        Return _extratFolder
      End Get
      Set(value As String)
        _extratFolder = value
        ' The name passed to the event must match the property name exactly, or bound views keep
        ' showing the old folder.
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("ExtractFolder"))
      End Set
    End Property
    Private _extratFolder As String

    ''' <summary>
    ''' パスワードいるかどうか
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcNeedPassword")>
    Public Property IsNeedPassword() As Boolean

    ''' <summary>
    ''' パスワード
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcPassword")>
    Public Property Password As String
      Get
        Return _password
      End Get
      Set(value As String)
        _password = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("Password"))
      End Set
    End Property
    Private _password As String
    ''' <summary>
    '''  名前を付ける種類の配列のインデックス
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcAddName")>
    Public Property AddNameType As Integer
      Get
        Return _addNameType
      End Get
      Set(value As Integer)
        _addNameType = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("AddNameType"))
      End Set
    End Property
    Private _addNameType As Integer

    ''' <summary>
    '''  フォルダを作る種類の配列のインデックス
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcCreateFolder")>
    Public Property CreateFolderType() As Integer
      Get
        Return _createFolderType
      End Get
      Set(value As Integer)
        _createFolderType = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("CreateFolderType"))
      End Set
    End Property
    Private _createFolderType As Integer

    ''' <summary>
    '''   フォルダ復元の種類の配列のインデックス
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcFolderRestore")>
    Public Property FolderRestoreType() As Integer
      Get
        Return _folderRestoreType
      End Get
      Set(value As Integer)
        _folderRestoreType = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("FolderRestoreType"))
      End Set
    End Property
    Private _folderRestoreType As Integer

    ''' <summary>
    ''' リサイクルしたらどうかどうか
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcRecycle")>
    Public Property IsRecycle() As Boolean
      Get
        Return _isRecycle
      End Get
      Set(value As Boolean)
        _isRecycle = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("IsRecycle"))
      End Set
    End Property
    Private _isRecycle As Boolean

    ''' <summary>
    '''   文字エンコードの種類
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcCodePage")>
    Public Property CodePage As Integer
      Get
        Return _codePage
      End Get
      Set(value As Integer)
        _codePage = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("CodePage"))
      End Set
    End Property
    Private _codePage As Integer

    ''' <summary>
    ''' 形式の種類
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcFormat")>
    Public Property FormatType As Integer
      Get
        Return _formatType
      End Get
      Set(value As Integer)
        _formatType = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("FormatType"))
      End Set
    End Property
    Private _formatType As Integer

    ''' <summary>
    ''' アーカイブビュアーに開けるかどうか
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcCanOpenArchiveViewer")>
    Public Property IsOpenArchiveViewer() As Boolean

    ''' <summary>
    ''' 文字列コードページをしなきゃOKか
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcNeedCodePage")>
    Public Property IsNeedCodePage() As Boolean

    ''' <summary>
    ''' エラーの発生原因を示すメッセージ
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcShowErrorMsg")>
    Public Property ShowErrorMessage As String
      Get
        Return _showErrorMessage
      End Get
      Set(value As String)
        _showErrorMessage = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("ShowErrorMessage"))
      End Set
    End Property
    Private _showErrorMessage As String

    ''' <summary>
    ''' 編集中かどうか
    ''' </summary>
    ''' <remarks></remarks>
    <RelateDataColumn("dcGridEditing")>
    Public Property IsGridEditing As Boolean
      Get
        Return _isGridEditing
      End Get
      Set(value As Boolean)
        _isGridEditing = value
        RaisePropertyChanged(New System.ComponentModel.PropertyChangedEventArgs("IsGridEditing"))
      End Set
    End Property
    Private _isGridEditing As Boolean

    ''' <summary>
    ''' 解凍対象外ファイルの条件一覧
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ExcludeFiles As List(Of SettingExtractExcludeFileModel)

    ''' <summary>
    ''' A method pair rather than a property, so neither data binding nor the column mapping sees
    ''' the archive model.
    ''' </summary>
    Public Sub SetArchiveInfoModel(ByVal value As AbstractArchiveModel)
      _ArchiveInfoModel = value
    End Sub
    Public Function GetArchiveModel() As AbstractArchiveModel
      Return _ArchiveInfoModel
    End Function
    ''' <summary>
    ''' Public so outside code can announce a change, such as after altering a value whose setter
    ''' does not notify; with no subscribers, RaiseEvent does nothing.
    ''' </summary>
    Public Sub RaisePropertyChanged(ByVal e As System.ComponentModel.PropertyChangedEventArgs)
      RaiseEvent PropertyChanged(Me, e)
    End Sub

    ''' <summary>
    ''' NonSerialized on the event keeps its subscribers out of serialization, so a deserialized
    ''' copy starts with none.
    ''' </summary>
    <NonSerialized>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Builds the copy through the property setters; the new object has no PropertyChanged
    ''' subscribers yet, so those setters notify nobody.
    ''' </summary>
    Public Function Clone() As ArchiveInfoModel
      ' ExcludeFiles is copied by reference, so the clone and the original share one list; PID and
      ' TaskID come from the base class, and the archive model field is not copied.
      Return New ArchiveInfoModel() With {
        .AddNameType = AddNameType, .ArchiveFileName = ArchiveFileName, .CodePage = CodePage, .CreateFolderType = CreateFolderType, .ExcludeFiles = ExcludeFiles, .ExtractFolder = ExtractFolder, .FolderRestoreType = FolderRestoreType, .FormatType = FormatType, .FullPath = FullPath, .IsGridEditing = IsGridEditing, .IsNeedCodePage = IsNeedCodePage, .IsNeedPassword = IsNeedPassword, .IsOpenArchiveViewer = IsOpenArchiveViewer, .IsRecycle = IsRecycle, .Password = Password, .PID = PID, .ShowErrorMessage = ShowErrorMessage, .Status = Status, .TaskID = TaskID
      }
    End Function
  End Class

End Namespace
