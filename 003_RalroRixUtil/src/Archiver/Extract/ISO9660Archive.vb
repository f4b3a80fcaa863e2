' Reads an ISO 9660 disc image through DiscUtils' CDReader. One file stream and one CDReader are
' created in the constructor, kept for the object's lifetime and closed only by InstanceDispose.
' Every ISO9660Entry is handed this archive and the same lock object. GetEntries walks the whole
' directory tree once and caches the flat list.
Imports System.IO
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Util
Imports DiscUtils.Iso9660

Namespace Archiver.Extract
    Public Class ISO9660Archive
        Inherits AbstractArchiveModel

        Private _streamInstance As Stream
        Private _cdReaderInstance As CDReader
        Private _lock As Object
        Private _iso9660EntryList As List(Of AbstractEntry)

        Public Shared ReadOnly SupportExtentions() As String = {ISO_EXT}

        Public Sub New(FilePath As String,
                       currentPath As String,
                       password As String,
                       dataRow As Model.Extract.ItemModel.ArchiveInfoModel,
                       execTest As Boolean,
                       Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            '因為 Disposed 是瞬間的程序，很自然地就導致併發訪問裡的異常:  已放置物件無法再次被存取，如果要這個機制就要用同步鎖
            _streamInstance = StreamUtil.FileReadStream(FilePath, _useMemStm) '無法釋放，釋放了在使用時會出重複的異常，這是 CDReader 繼承結構的問題
            _cdReaderInstance = New CDReader(_streamInstance, True, True)
            _lock = New Object
        End Sub

        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsEnabled As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property IsSupportArchiveViewer As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub SetPassword(password As String)
            'nop
        End Sub

        Protected Overrides Sub InstanceDispose()
            ' The reader is disposed before the stream it reads from.
            _cdReaderInstance.Dispose()
            _streamInstance.Dispose()
        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            ' Validation uses its own short-lived stream and reader, separate from the instance
            ' pair; listing the root directories is enough to make a non-ISO file throw.
            Using fs = StreamUtil.FileReadStream(filePath, _useMemStm)
                Try
                    Using reader = New CDReader(fs, True)
                        reader.GetDirectories("")
                    End Using
                Catch ex As Exception
                    ' Any failure while opening or listing is reported as
                    ' UnRecognizableFileException.
                    Throw New ExceptionModel.UnRecognizableFileException(filePath)
                End Try
            End Using
        End Sub

        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' The tree is walked once and the list cached; a null or empty list triggers a fresh
            ' walk, and the code page is ignored.
            If _iso9660EntryList Is Nothing OrElse (_iso9660EntryList IsNot Nothing AndAlso _iso9660EntryList.Count = 0) Then
                _iso9660EntryList = New List(Of AbstractEntry)
                _iso9660EntryList.AddRange(ReadAllEntries(_cdReaderInstance, ""))
            End If
            Return _iso9660EntryList
        End Function

        Private Function ReadAllEntries(instance As CDReader, path As String) As List(Of AbstractEntry)
            Dim results As New List(Of AbstractEntry)
            ' Subdirectories are recursed before this folder's own files, so files in deeper
            ' folders come first: for a root file r.txt and A\a.txt, the list holds a.txt, then
            ' r.txt.
            For Each cate In instance.GetDirectories(path)
                results.AddRange(ReadAllEntries(instance, cate))
            Next
            For Each file In instance.GetFiles(path)
                Dim info = instance.GetFileInfo(file)
                ' Each entry gets this archive, its file info from the shared reader, and the
                ' shared lock object.
                Dim entry As New ISO9660Entry(Me, info, _lock)
                results.Add(entry)
            Next
            Return results
        End Function

    End Class
End Namespace
