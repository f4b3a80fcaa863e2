' Stores extraction settings in which CreateFolder and ExcludeFiles each keep two stored copies,
' one suffixed Store and one suffixed Free. The XmlIgnore properties route every read and write to
' one copy by ExecuteFileConfig.GetInstance.IsStoreApp, so the flag's value at the moment of
' access decides which copy is touched, while XML holds both copies.
Imports RalroRixUtil.Util

Namespace Model.Setting
    Public Class SettingExtractModel

        Public Sub New()
            ' Goes through the ExcludeFiles setter, so the list lands in the Store or the Free
            ' slot depending on IsStoreApp; the same assignment is repeated further down.
            Me.ExcludeFiles = New List(Of SettingExtractExcludeFileModel)
            Me.ExtractFolder = ExtractFolderType.ArchiverFolder
            Me.ExtractFolderPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Me.CodePage = Integer.MaxValue
            Me.AddName = 0
            ' Also routed by IsStoreApp. In free mode this sets CreateFolderFree to 1 and the next
            ' line sets CreateFolderStore to 1. In store mode both lines set CreateFolderStore,
            ' and CreateFolderFree stays 0.
            Me.CreateFolder = 1
            Me.CreateFolderStore = 1
            Me.FolderRestore = True
            Me.Recycle = False
            Me.SimpleExtractMode = True
            Me.ExcludeFiles = New List(Of SettingExtractExcludeFileModel)
            ' After this, both lists are non-null in either mode. In store mode, the Store list
            ' set just above is replaced by this new empty one.
            Me.ExcludeFilesStore = New List(Of SettingExtractExcludeFileModel)

            Me.IsScaling = False
            Me.ArchiveVewerTreeViewWidth = 200
        End Sub

        Public Property ExtractFolder As ExtractFolderType
        Public Property ExtractFolderPath As String
        Public Property CodePage As Integer
        Public Property AddName As Integer
        <Xml.Serialization.XmlIgnore()>
        Public Property CreateFolder As Integer
            Get
                ' Getter and setter test the same flag. If IsStoreApp changes between a write and
                ' a later read, the read returns the other copy.
                If ExecuteFileConfig.GetInstance.IsStoreApp Then
                    Return Me.CreateFolderStore
                Else
                    Return Me.CreateFolderFree
                End If
            End Get
            Set(value As Integer)
                If ExecuteFileConfig.GetInstance.IsStoreApp Then
                    Me.CreateFolderStore = value
                Else
                    Me.CreateFolderFree = value
                End If
            End Set
        End Property
        Public Property CreateFolderFree As Integer
        Public Property CreateFolderStore As Integer

        ''' <summary>
        ''' 圧縮したファイルのフォルダー構造を復元するか
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FolderRestore As Boolean
        Public Property Recycle As Boolean
        <Xml.Serialization.XmlIgnore()>
        Public Property ExcludeFiles As List(Of SettingExtractExcludeFileModel)
            Get
                ' Returns the list object itself, so callers that add or remove items change the
                ' stored Store or Free list directly.
                If ExecuteFileConfig.GetInstance.IsStoreApp Then
                    Return Me.ExcludeFilesStore
                Else
                    Return Me.ExcludeFilesFree
                End If
            End Get
            Set(value As List(Of SettingExtractExcludeFileModel))
                If ExecuteFileConfig.GetInstance.IsStoreApp Then
                    Me.ExcludeFilesStore = value
                Else
                    Me.ExcludeFilesFree = value
                End If
            End Set
        End Property
        Public Property ExcludeFilesFree As List(Of SettingExtractExcludeFileModel)
        Public Property ExcludeFilesStore As List(Of SettingExtractExcludeFileModel)
        ''' <summary>
        ''' 簡易解凍モードで起動するか。
        ''' </summary>
        ''' <returns></returns>
        Public Property SimpleExtractMode As Boolean
        Public Property IsScaling As Boolean
        Public Property ArchiveVewerTreeViewWidth As Double

        Public Enum ExtractFolderType
            '指定したフォルダー
            SpecifiedFolder = 0
            '解凍元フォルダー
            ArchiverFolder = 1
        End Enum

        ''' <summary>
        ''' フォルダー構成の復元(DefineDataSetCode.FOLDER_RESTORE_YES/NOと同じ値)
        ''' </summary>
        Public Enum RestoreType
            WITH_FOLDER_STRUCTURE = 0
            WITHOUT_FOLDER_STRUCTURE = 1
        End Enum

        ''' <summary>
        ''' 同名ファイルの扱い(DefineDataSetCode.ADD_NAME_NONE/ALWAYS/NECESSARYと同じ値)
        ''' </summary>
        Public Enum OverWriteType
            REPLACE = 0
            Add_NAME = 1
            SKIP = 2
        End Enum
    End Class
End Namespace
