' Serializable description of one folder to compress. Each property is tagged with a
' RelateDataColumn name. Both abstract path overrides return TargetFolder, so the folder itself is
' the path to compress and also its base. BaseFolder is not read by either override, unlike the
' file model, which returns its BaseFolder as the base path.
Namespace Model.Compress.ItemModel
''' <summary>
''' 一個を圧縮する（暗号化もあり）アクションの情報モデル
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class FolderInfoModel
    Inherits AbstractCompressInfoModel

    ''' <summary>
    ''' このモデルのキー
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcGuid")> _
    Public Property Guid As Guid

    ''' <summary>
    ''' 圧縮対象のフォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcTargetFolder")> _
    Public Property TargetFolder As String

    ''' <summary>
    ''' 圧縮対象のファイルが属するフォルダ
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcBaseFolder")> _
    Public Property BaseFolder As String

    ''' <summary>
    ''' 圧縮ファイルを格納するフォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcCreateFolder")> _
    Public Property CreateFolder As String

    <Attributes.RelateDataColumn("dcFormat")>
    Public Property Format As Integer

    ''' <summary>
    ''' 自動リネーム発生時にGUIDを採用しない場合に代わりの値が格納される
    ''' </summary>
    ''' <returns></returns>
    <Attributes.RelateDataColumn("dcArchiveFileNameWithoutExtention")>
    Public Property ArchiveFileNameWithoutExtention As String

    <Attributes.RelateDataColumn("dcPassword")>
    Public Property Password As String


    Public Overrides ReadOnly Property TargetPath As String
        Get
            Return Me.TargetFolder
        End Get
    End Property

    ''' <summary>
    ''' Returns TargetFolder rather than BaseFolder, so for a folder target the reported base path
    ''' equals the target path.
    ''' </summary>
    Public Overrides ReadOnly Property TargetBasePath As String
        Get
            Return Me.TargetFolder
        End Get
    End Property
End Class
End Namespace
