' Compression item for a folder. It collects every file below the target folder, listing the
' folder's own files first and then each subdirectory depth-first. The files are exposed as paths
' or as FileInfo objects, and their lengths are summed. The path list and the FileInfo list come
' from separate walks, and each is cached after its first build.
Namespace Model.Compress.ItemModel
Public Class CompressItemFolderModel
    Inherits AbstractCompressItemModel

    Private _fileNames As List(Of String) = Nothing
    Private _fileInfos As List(Of IO.FileInfo)
    Private _size As Nullable(Of Long) = Nothing

    Sub New(row As FolderInfoModel, Optional isLock As Boolean = True)
        MyBase.New(row, isLock)
    End Sub

    Public Overrides Function GetFileNames() As List(Of String)
        If Not IO.Directory.Exists(Me.Row.TargetPath) Then
            Throw New Model.ExceptionModel.FolderNotFoundException(Me.Row.TargetPath)
        End If

        ' Only files are listed, so empty subfolders contribute nothing and an empty folder yields
        ' an empty list.
        If Me._fileNames Is Nothing Then
            Dim di As New IO.DirectoryInfo(Me.Row.TargetPath)
            Dim list As New List(Of String)
            'ファイルを取得
            For Each f In di.GetFiles
                list.Add(f.FullName)
            Next
            'フォルダを取得
            For Each dir As IO.DirectoryInfo In di.GetDirectories
                ' Example: folder A holds a.txt and subfolder B with b.txt, giving A\a.txt then
                ' A\B\b.txt.
                list.AddRange(GetAllFiles(dir)) '再帰的に取得
            Next
            Me._fileNames = list
        End If

        Return Me._fileNames
    End Function

    Public Overrides Function GetFileInfos() As List(Of IO.FileInfo)
        If Not IO.Directory.Exists(Me.Row.TargetPath) Then
            Throw New Model.ExceptionModel.FolderNotFoundException(Me.Row.TargetPath)
        End If

        ' Built independently of _fileNames, so the two lists reflect the folder at the times each
        ' was first requested.
        If Me._fileInfos Is Nothing Then
            Dim di As New IO.DirectoryInfo(Me.Row.TargetPath)
            Dim list As New List(Of IO.FileInfo)
            'ファイルを取得
            For Each f In di.GetFiles
                list.Add(f)
            Next
            'フォルダを取得
            For Each dir As IO.DirectoryInfo In di.GetDirectories
                list.AddRange(GetAllFileInfos(dir)) '再帰的に取得
            Next
            Me._fileInfos = list
        End If

        Return Me._fileInfos
    End Function

    ''' <summary>
    ''' 指定されたディレクトリ内から再帰的にファイルを取得する
    ''' </summary>
    Private Shared Function GetAllFiles(ByVal di As IO.DirectoryInfo) As List(Of String)
        'ファイルを取得
        Dim list As List(Of String) = New List(Of String)
        For Each f In di.GetFiles
            list.Add(f.FullName)
        Next
        '再帰的にディレクトリを取得する
        For Each dir As IO.DirectoryInfo In di.GetDirectories
            list.AddRange(GetAllFiles(dir))
        Next

        Return list
    End Function

    ''' <summary>
    ''' 指定されたディレクトリ内から再帰的にファイルを取得する（ファイル情報取得用）
    ''' </summary>
    Private Shared Function GetAllFileInfos(di As IO.DirectoryInfo) As List(Of IO.FileInfo)
        'ファイルを取得
        Dim list As List(Of IO.FileInfo) = New List(Of IO.FileInfo)
        For Each f In di.GetFiles
            list.Add(f)
        Next
        '再帰的にディレクトリを取得する
        For Each dir As IO.DirectoryInfo In di.GetDirectories
            list.AddRange(GetAllFileInfos(dir))
        Next

        Return list
    End Function

    ''' <summary>
    ''' フォルダ内の全てのファイルを合計したファイルサイズを取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetFileSize() As Long
        ' Example: files of 100 and 250 bytes give 350, which is cached. Later calls return it
        ' without rechecking the folder or its files.
        If Not Me._size Is Nothing Then
            Return Me._size
        End If

        Dim result As Long = 0
        For Each f In Me.GetFileInfos()
            result = result + f.Length
        Next

        Me._size = result

        Return result
    End Function
End Class
End Namespace
