' Holds a path the user entered, plus the folder it came from when known. HasType classifies the
' path against the file system on every read, so its answer can change.
Namespace Model
''' <summary>
''' ユーザによって追加されたファイル名、フォルダ名を保持します。
''' もしファイルがD&Dによって追加された場合、CurrentFolderには追加されたファイルが属していたフォルダパスを保持します。
''' </summary>
''' <remarks></remarks>
Public Class EntryFileItem

    ''' <summary>
    ''' Itemに登録された項目のフォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    Public Property CurrentFolder As IO.DirectoryInfo

    Public ReadOnly Property HasCurrentFolder As Boolean
        Get
            Return Not Me.CurrentFolder Is Nothing
        End Get
    End Property

    ''' <summary>
    ''' ユーザーが登録した項目
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Item As String

    Public ReadOnly Property HasType As ModelType
        Get
            ' Files are tested before folders; a path that exists as neither, such as a deleted
            ' one, gives UnKnown.
            If Me.Item Is Nothing Then
                Return ModelType.NoItem
            ElseIf IO.File.Exists(Me.Item) Then
                Return ModelType.File
            ElseIf IO.Directory.Exists(Me.Item) Then
                Return ModelType.Folder
            Else
                Return ModelType.UnKnown
            End If
        End Get
    End Property

    Public Enum ModelType
        File
        Folder
        UnKnown
        ''' <summary>
        ''' Set to 10, apart from the 0 to 2 range of the other values.
        ''' </summary>
        NoItem = 10
    End Enum
End Class
End Namespace
