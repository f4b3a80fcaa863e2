' Compression item for a single file: its file list holds just the target path, and its size is
' that file's length. Each result is computed once and cached in a field.
Namespace Model.Compress.ItemModel
Public Class CompressItemFileModel
    Inherits AbstractCompressItemModel

    Private _fileNames As List(Of String)
    Private _fileInfos As List(Of IO.FileInfo)
    Private _size As Nullable(Of Long)

    ''' <summary>
    ''' Locks by default, so the file is held open unless the caller passes False.
    ''' </summary>
    Sub New(row As FileInfoModel, Optional isLock As Boolean = True)
        MyBase.New(row, isLock)
    End Sub

    Public Overrides Function GetFileNames() As List(Of String)
        ' Existence is checked on every call, even when the list is cached, so a file removed
        ' later still raises FilePathNotFoundException.
        If Not IO.File.Exists(Me.Row.TargetPath) Then
            Throw New Model.ExceptionModel.FilePathNotFoundException(Me.Row.TargetPath)
        End If

        If Me._fileNames Is Nothing Then
            Me._fileNames = New List(Of String)({Me.Row.TargetPath})
        End If
        Return Me._fileNames
    End Function


    Public Overrides Function GetFileInfos() As List(Of IO.FileInfo)
        If Not IO.File.Exists(Me.Row.TargetPath) Then
            Throw New Model.ExceptionModel.FilePathNotFoundException(Me.Row.TargetPath)
        End If

        If Me._fileInfos Is Nothing Then
            Me._fileInfos = New List(Of IO.FileInfo)({New IO.FileInfo(Me.Row.TargetPath)})
        End If
        Return Me._fileInfos
    End Function

    Public Overrides Function GetFileSize() As Long
        ' Once cached, the size is returned without rechecking the file; the first call goes
        ' through GetFileInfos and can throw if the file is gone.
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
