' Exposes a WIM image file as an archive. The constructor opens the file stream and wraps it in a
' DiscUtils WimFile, and both stay open until InstanceDispose closes the stream. GetEntries walks
' the root directory of each image and recurses through its subdirectories, turning each file into
' a WimEntry. Each WimEntry holds this archive and a lock object that all entries share. IsArchive
' opens a separate stream of its own, so probing a path does not touch the instance's WimFile.
Imports System.IO
Imports RalroRixUtil.Archiver.Extract.Entries
Imports DiscUtils.Wim

Namespace Archiver.Extract
    Public Class WimArchive
        Inherits AbstractArchiveModel

        Private _stream As Stream
        Private m_WimFile As WimFile
        ''' <summary>
        ''' The same lock object is passed to every WimEntry built in GetEntries. The constructor
        ''' creates it after m_WimFile, so entries never receive a null lock.
        ''' </summary>
        Private _WimFileLock As Object
        ''' <summary>
        ''' Cached entry list. A null or empty list makes GetEntries rebuild it, so an archive with
        ''' no files is rescanned on each call.
        ''' </summary>
        Private _entries As List(Of AbstractEntry)

        Public Shared ReadOnly SupportExtentions As String() = {".wim"}

        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As RalroRixUtil.Model.Extract.ItemModel.ArchiveInfoModel, execTest As Boolean, Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            _stream = RalroRixUtil.Util.StreamUtil.FileReadStream(FilePath, _useMemStm)
            m_WimFile = New WimFile(_stream)

            _WimFileLock = New Object()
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
        End Sub

        Protected Overrides Sub InstanceDispose()
            _stream.Dispose()
        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            Using stream As Stream = RalroRixUtil.Util.StreamUtil.FileReadStream(filePath, _useMemStm)
                Try
                    Dim wimFile As WimFile = New WimFile(stream)
                    ' Only a failure to open the WIM or to read its image count is reported as
                    ' unrecognizable. An image whose root cannot be read is skipped by the inner
                    ' Catch, which only breaks into an attached debugger.
                    For index As Integer = 0 To wimFile.ImageCount - 1
                        Try
                            Dim dir = wimFile.GetImage(index).Root
                        Catch ex As Exception
                            If Debugger.IsAttached Then Debugger.Break()
                        End Try
                    Next
                Catch ex As Exception
                    Throw New Exceptionmodel.UnRecognizableFileException(filePath)
                End Try
            End Using
        End Sub

        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function

        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                ' Entries from all images are concatenated in image order. For example, two images
                ' with 3 and 5 files give one list of 8 entries, and an image whose root throws
                ' adds none.
                For i As Integer = 0 To m_WimFile.ImageCount - 1
                    Try
                        Dim entry As DiscUtils.DiscDirectoryInfo = m_WimFile.GetImage(i).Root
                        _entries.AddRange(GetEntries(entry))
                    Catch ex As Exception
                        If Debugger.IsAttached Then Debugger.Break()
                    End Try
                Next
            End If
            Return _entries
        End Function

        ''' <summary>
        ''' Works depth-first: the files of each subdirectory are added before the files directly in
        ''' this directory. Directories produce no entry of their own, so the result holds files
        ''' only.
        ''' </summary>
        Private Overloads Function GetEntries(entry As DiscUtils.DiscDirectoryInfo) As List(Of AbstractEntry)
            Dim alEntries As List(Of AbstractEntry) = New List(Of AbstractEntry)

            Dim dirs As DiscUtils.DiscDirectoryInfo() = entry.GetDirectories()
            For Each dir As DiscUtils.DiscDirectoryInfo In dirs
                alEntries.AddRange(GetEntries(dir))
            Next
            Dim files As DiscUtils.DiscFileInfo() = entry.GetFiles()
            For Each file As DiscUtils.DiscFileInfo In files
                Dim wimEntry As New WimEntry(Me, file, _WimFileLock)
                alEntries.Add(wimEntry)
            Next
            Return alEntries
        End Function
    End Class
End Namespace
