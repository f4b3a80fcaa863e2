' Treats a Zstandard file as an archive with one GeneralEntry and uses ZstdNet's DecompressStream
' both to probe the format and to extract. GetStream rewinds the base-class stream and
' decompresses all of it into the caller's stream on a thread-pool task. NeedDoubleExtract is True
' only when HasTar reports a tar inside.
Imports System.IO
Imports RalroRixUtil.Archiver.Extract.Entries
Imports System.Threading
Imports ZstdNet

Namespace Archiver.Extract
    Public Class ZstdArchiver
        Inherits AbstractArchiveModel
        Implements ISingleFileExtract

        Private _entries As List(Of AbstractEntry)
        Public Shared ReadOnly SupportExtentions As String() = {".zst", ".zstd"}
        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As RalroRixUtil.Model.Extract.ItemModel.ArchiveInfoModel, execTest As Boolean, Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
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
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                If HasTar() Then
                    Return True
                End If
                Return False
            End Get
        End Property
        Public Overrides Sub SetPassword(password As String)
        End Sub

        Protected Overrides Sub InstanceDispose()
        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            Try
                ' The probe decompresses the whole file into a MemoryStream, so its memory use
                ' grows with the decompressed size. Any exception becomes
                ' UnRecognizableFileException.
                Using str As New MemoryStream()
                    Using stream As Stream = RalroRixUtil.Util.StreamUtil.FileReadStream(filePath, _useMemStm)
                        Call New DecompressStream().Decompress(stream, str, True)
                    End Using
                End Using
            Catch ex As Exception
                Throw New Exceptionmodel.UnRecognizableFileException(filePath)
            End Try
        End Sub

        Public Async Function GetStream(stream As Stream, ct As CancellationToken) As Task Implements ISingleFileExtract.GetStream
            ' Rewinds before each call so that a repeated extraction starts again from the
            ' beginning of the file.
            Me.Stream.Position = 0
            ' Decompress is called synchronously, so Task.Run moves it off the caller's thread
            ' while the method still awaits its completion.
            Await Task.Run(Sub()
                               Call New DecompressStream().Decompress(Me.Stream, stream, False)
                           End Sub)
        End Function
        Public Overrides Function Clone() As Object
            ' Clones carry no password and set execTest and useMemStm to False. They keep only the
            ' path, row data and ArchiverParent.
            Dim archiver As New ZstdArchiver(Me._fileFullPath, Me._currentPath, Nothing, Me._dataRow, False, False)
            archiver.ArchiverParent = Me.ArchiverParent
            Return archiver
        End Function
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            ' A null or empty cache is filled with exactly one GeneralEntry for the decompressed
            ' content.
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                _entries.Add(New GeneralEntry(Me))
            End If
            Return _entries
        End Function
    End Class
End Namespace
