' Treats a single XZ file as an archive holding one GeneralEntry and decodes it with XZ.NET's
' XZInputStream. IsArchive probes a path by decoding one byte, and GetStream decodes the whole
' base-class stream into the caller's stream. NeedDoubleExtract tells callers that the decoded
' output must be extracted again when HasTar reports a tar or the name ends in .txz.
Imports RalroRixUtil.Archiver.Extract.Entries
Imports System.IO
Imports System.Threading
Imports XZ.NET

Namespace Archiver.Extract
    Public Class XzArchiver
        Inherits AbstractArchiveModel
        Implements ISingleFileExtract

        Private _entries As List(Of AbstractEntry)
        Public Shared ReadOnly SupportExtentions As String() = {".xz", ".txz"}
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
                ' The extension test is case-insensitive, so a name such as "BACKUP.TXZ" needs a
                ' second extraction even when HasTar returns False.
                If HasTar() OrElse IO.Path.GetExtension(FileName).ToLower().Equals(".txz") Then
                    Return True
                End If
                Return False
            End Get
        End Property
        ''' <summary>
        ''' This class's own Stream property always throws NotSupportedException, so GetStream reads
        ''' MyBase.Stream directly.
        ''' </summary>
        Public ReadOnly Property Stream As IO.Stream
            Get
                Throw New NotSupportedException()
            End Get
        End Property
        Public Overrides Sub SetPassword(password As String)
        End Sub

        Protected Overrides Sub InstanceDispose()
        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            Try
                Using stream As Stream = RalroRixUtil.Util.StreamUtil.FileReadStream(filePath, _useMemStm)
                    ' Reading one byte forces XZInputStream to parse the start of the data. Any
                    ' format error surfaces here and becomes UnRecognizableFileException.
                    Using xzi As New XZInputStream(stream)
                        Dim k As Byte = CByte(xzi.ReadByte())
                    End Using
                End Using
            Catch ex As Exception
                Throw New Exceptionmodel.UnRecognizableFileException(filePath)
            End Try

        End Sub
        Public Overrides Function Clone() As Object
            ' The copy is built with no password and with execTest and useMemStm set to False. It
            ' is then given the same ArchiverParent as this instance.
            Dim archiver As New XzArchiver(Me._fileFullPath, Me._currentPath, Nothing, Me._dataRow, False, False)
            archiver.ArchiverParent = Me.ArchiverParent
            Return archiver
        End Function
        Public Async Function GetStream(stream As IO.Stream, ct As CancellationToken) As Task Implements ISingleFileExtract.GetStream
            ' Rewinding first lets GetStream run again after an earlier read. The copy uses an
            ' 81920-byte buffer and stops when ct is cancelled.
            MyBase.Stream.Position = 0
            Using xzi As New XZInputStream(MyBase.Stream)
                Await xzi.CopyToAsync(stream, 81920, ct)
            End Using
        End Function
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                ' A null or empty cache gets exactly one GeneralEntry, which represents the whole
                ' decompressed content.
                _entries.Add(New GeneralEntry(Me))
            End If
            Return _entries
        End Function
    End Class
End Namespace
