' Base for every file the extractor opens. It holds the path, the ArchiveInfoModel row, the
' creation time and one read stream from StreamUtil.FileReadStream, and it owns that stream's
' disposal. Construction can first validate the file through the subclass's IsArchive. That check
' runs before the stream opens, so a failed check throws before any stream is held. When
' ArchiverParent is set, GetModel and GetFileNameWithoutExtention answer for the parent instead of
' this file. Subclasses free their own resources in InstanceDispose, which Dispose calls before
' closing the stream.
Imports System.IO
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util

Namespace Archiver.Extract

    Public MustInherit Class AbstractFileModel
        Implements IDisposable

        Sub New(FilePath As String, currentPath As String, row As ArchiveInfoModel, execTest As Boolean, useMemStm As Boolean)
            _fileFullPath = FilePath
            _EntryDate = Date.Now
            _dataRow = row
            _currentPath = currentPath
            ' Must be stored before IsArchive runs, because IsArchive overrides read _useMemStm to
            ' open their own trial stream.
            _useMemStm = useMemStm
            If execTest Then
                ' This runs inside the base constructor, before the derived class's field
                ' initializers and constructor body. Overrides may therefore rely only on base
                ' fields and the filePath argument.
                IsArchive(FilePath)
            End If
            ArchiverParent = Nothing
            ' The stream opens last, only after any IsArchive check has passed.
            _stream = StreamUtil.FileReadStream(FilePath, useMemStm)
        End Sub

        Public MustOverride ReadOnly Property ArchiveFormat As Integer

        Public MustOverride ReadOnly Property IsSupportArchiveViewer As Boolean

        Public Property ArchiverParent As AbstractFileModel
        Public ReadOnly Property FilePath As String
            Get
                Return _fileFullPath
            End Get
        End Property
        Public ReadOnly Property FileName As String
            Get
                Return IO.Path.GetFileName(_fileFullPath)
            End Get
        End Property
        Public ReadOnly Property Extention As String
            Get
                Return IO.Path.GetExtension(_fileFullPath)
            End Get
        End Property
        Public ReadOnly Property EntryDate As Date
        Public Property DataRow As ArchiveInfoModel
            Get
                Return _dataRow
            End Get
            Set(value As ArchiveInfoModel)
                _dataRow = value
            End Set
        End Property
        Public ReadOnly Property Stream As System.IO.Stream
            Get
                Return _stream
            End Get
        End Property

        Protected Sub ReOpen()
            ' Once the model is disposed, it never reopens a stream.
            If _disposed = True Then
                Return
            End If
            ' Opens a new stream with the same memory-stream setting the constructor used and puts
            ' it in place of _stream.
            _stream = StreamUtil.FileReadStream(FilePath, _useMemStm)
        End Sub

        Protected _currentPath As String
        Protected _fileFullPath As String
        Protected _useMemStm As Boolean
        Protected _dataRow As ArchiveInfoModel

        Public Overrides Function ToString() As String
            Return _fileFullPath
        End Function

        Public Function GetModel() As AbstractFileModel
            ' Lets code holding an inner model reach the outer model it is linked to, or this
            ' model itself if no parent is set.
            If ArchiverParent Is Nothing Then
                Return Me
            End If
            Return ArchiverParent
        End Function

        Public Function GetFileNameWithoutExtention() As String
            If ArchiverParent Is Nothing Then
                Return Path.GetFileNameWithoutExtension(FileName)
            End If
            ' Strips two extensions from the parent's name. For example, a parent "logs.tar.gz"
            ' gives "logs", while a model with no parent named "logs.tar.gz" gives "logs.tar".
            Return Path.GetFileNameWithoutExtension(Path.GetFileNameWithoutExtension(ArchiverParent.FileName))
        End Function

#Region "  IDisposable "

        Public ReadOnly Property FileSize As Long
            Get
                ' Reports the length of the stream opened in the constructor or by ReOpen; the
                ' file on disk is not queried again.
                Return _stream.Length
            End Get
        End Property

        Private _disposed As Boolean

        Protected Overridable Sub Dispose(disposing As Boolean)

            ' Only the first call does work. Subclass cleanup through InstanceDispose runs before
            ' the shared stream is closed.
            If Not Me._disposed Then
                If disposing Then
                    InstanceDispose()
                    If _stream IsNot Nothing Then
                        _stream.Dispose()
                    End If
                End If
            End If

            ' This is set even when disposing is False. After it, later Dispose calls do nothing
            ' and ReOpen returns at once.
            Me._disposed = True

        End Sub

        Protected MustOverride Sub InstanceDispose()

        Protected MustOverride Sub IsArchive(filePath As String)

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
        End Sub

#End Region

        Private _stream As IO.Stream

    End Class
End Namespace
