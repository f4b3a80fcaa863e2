Namespace Model.Compress.ItemModel
''' <summary>
''' 一個のファイルに対する圧縮情報モデル
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class FileInfoModel
    Inherits AbstractCompressInfoModel

    ''' <summary>
    ''' このモデルのキー
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcGuid")> _
    Public Property Guid As Guid

    ''' <summary>
    ''' 圧縮対象のファイルパス
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcTargetFile")> _
    Public Property TargetFile As String

    ''' <summary>
    ''' 圧縮対象のファイルが属するフォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcBaseFolder")> _
    Public Property BaseFolder As String


    ''' <summary>
    ''' 圧縮ファイルを生成するフォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcCreateFolder")> _
    Public Property CreateFolder As String

    ''' <summary>
    ''' 圧縮ファイルを生成する際につけるファイル名（拡張子を含まない）
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcCreateFileName")> _
    Public Property CreateFileName As String

    ''' <summary>
    ''' 圧縮ファイルの拡張子
    ''' </summary>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcExtention")> _
    Public Property Extention As String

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

    ''' <summary>
    ''' このコピー情報が属しているグループの識別子（未使用）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcGroup")> _
    Public Property Group As Guid

    ''' <summary>
    ''' 処理時間
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcRequiredTime")> _
    Public Property RequiredTime As TimeSpan

    ''' <summary>
    ''' コピー元のファイルサイズ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcSourceSize")> _
    Public Property SourceSize As Long

    ''' <summary>
    ''' 圧縮後のファイルサイズ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcCompressSize")> _
    Public Property CompressSize As Long

    ''' <summary>
    ''' 圧縮効率(Double)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Attributes.RelateDataColumn("dcCompressEfficiency")> _
    Public Property CompressEfficiency As Double

    ''' <summary>
    ''' Returns the file itself. TargetBasePath returns its containing BaseFolder, unlike
    ''' FolderInfoModel, where both return the target folder.
    ''' </summary>
    Public Overrides ReadOnly Property TargetPath As String
        Get
            Return TargetFile
        End Get
    End Property

    Public Overrides ReadOnly Property TargetBasePath As String
        Get
            Return Me.BaseFolder
        End Get
    End Property
End Class
End Namespace
