' Represents a single file that is not an archive container; its parent model implements
' ISingleFileExtract and produces the file's content. Both extraction routes delegate to that
' parent's GetStream, writing either to a target file or into memory. The name comes from the
' parent's file name, and size and date are reported as unknown.
Imports RalroRixUtil.Util
Imports SharpCompress.Common
Imports System.IO
Imports System.Threading.Tasks

Namespace Archiver.Extract.Entries
    ''' <summary>
    ''' アーカイブファイルではない単一のフアイルの情報を扱う
    ''' </summary>
    Public Class GeneralEntry
        Inherits AbstractEntry

        Public Sub New(archive As AbstractArchiveModel)
            MyBase.New(archive)
        End Sub

        Public Overrides ReadOnly Property ExtractSize As Long?
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property FullPath As String
            Get
                ' Drops only the last extension of the parent's file name, so data.csv.gz becomes
                ' data.csv.
                Return IO.Path.GetFileNameWithoutExtension(Me.Parent.FileName)
            End Get
        End Property

        Public Overrides ReadOnly Property IsRequestPassword As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property LastModified As Date?
            Get
                Return Nothing
            End Get
        End Property


        Public Overrides Async Function Extract(filePath As String, ct As System.Threading.CancellationToken) As System.Threading.Tasks.Task
            Try
                Using writer As New FileStream(filePath, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Write, 1024 * 1024)
                    ' The cast throws InvalidCastException if the parent does not implement
                    ' ISingleFileExtract; the catch below wraps that failure in ExtractException
                    ' naming the source path, not the target.
                    Await CType(Parent, ISingleFileExtract).GetStream(writer, ct)
                    writer.Position = 0
                    Await writer.FlushAsync(ct)
                End Using
            Catch ex As OperationCanceledException
                Throw
            Catch ex As Exception
                Throw New ExceptionModel.ExtractException(Parent.FilePath, ex)
            End Try
        End Function

        ''' <summary>
        ''' 常に成功扱い
        ''' </summary>
        Public Overrides Function CheckPassword(password As String) As Boolean
            Return True
        End Function

        Public Overrides Function GetStream() As MemoryStream
            Dim ms = New MemoryStream()
            ' Blocks until the parent has written all content; Wait surfaces failures as
            ' AggregateException, and unlike Extract there is no ExtractException wrapping or
            ' memory check here.
            CType(Parent, ISingleFileExtract).GetStream(ms, GetCancelletionToken).Wait()
            ms.Position = 0
            Return ms
        End Function
    End Class
End Namespace
