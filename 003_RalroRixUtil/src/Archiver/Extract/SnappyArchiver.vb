' Handles single-stream Snappy files, which hold one compressed payload rather than named entries.
' IsArchive accepts a path only if decoding its first byte succeeds. GetEntries exposes one
' GeneralEntry, and GetStream decodes the whole base Stream into a caller's stream.
' NeedDoubleExtract defers to HasTar(), so the decoded content can be unpacked in a second step.
Imports System.Collections.Generic
Imports System.IO
Imports System.Threading
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util

Namespace Archiver.Extract
    ''' <summary>
    ''' Snappy流方案
    ''' </summary>
    Public Class SnappyArchiver
        Inherits AbstractArchiveModel

        Implements ISingleFileExtract
        ''' <summary>
        ''' Holds the single GeneralEntry once GetEntries has run.
        ''' </summary>
        Private _entries As List(Of AbstractEntry)
        Public Shared ReadOnly SupportExtentions As String() = {".sz", ".snappy"}

        ''' <summary>
        ''' Nothing is opened here; decoding starts only in GetStream, over the base class's Stream.
        ''' </summary>
        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As ArchiveInfoModel,
                       execTest As Boolean, Optional useMemStm As Boolean = False)
            ' ReSharper disable once VirtualMemberCallInConstructor
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
        End Sub

        ''' <inheritdoc />
        Public Overrides ReadOnly Property ArchiveFormat As Integer
            Get
                Return 0
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property IsEnabled As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <inheritdoc />
        Public Overrides ReadOnly Property IsSupportArchiveViewer As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides ReadOnly Property NeedDoubleExtract As Boolean
            Get
                ' True exactly when HasTar() returns True.
                If HasTar() Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        ''' <inheritdoc />
        Public Overrides Sub SetPassword(password As String)
        End Sub

        ''' <inheritdoc />
        Protected Overrides Sub InstanceDispose()
        End Sub

        ''' <inheritdoc />
        Protected Overrides Sub IsArchive(filePath As String)
            ' Any failure while opening or decoding becomes UnRecognizableFileException. Example:
            ' input that decodes to zero bytes makes ReadByte return -1, CByte(-1) throws
            ' OverflowException, and the file is rejected.
            Try
                Using inStm = StreamUtil.FileReadStream(filePath, _useMemStm)
                    Dim reader = New Snappy.SnappyStream(inStm, Compression.CompressionMode.Decompress)
                    Using reader
                        Dim firstByte = CByte(reader.ReadByte)
                    End Using
                End Using
            Catch ex As Exception
                Throw New ExceptionModel.UnRecognizableFileException(filePath)
            End Try
        End Sub

        ''' <inheritdoc />
        Public Overrides Function Clone() As Object
            Return New SnappyArchiver(_fileFullPath, _currentPath, Nothing, _dataRow, False) With
                   {
                       .ArchiverParent = ArchiverParent
                   }
        End Function

        ''' <summary>
        ''' 获取提取流
        ''' </summary>
        ''' <param name="targetStream">目标流</param>
        ''' <param name="ct">取消令牌</param>
        Public Async Function GetStream(targetStream As Stream, ct As CancellationToken) As Task Implements ISingleFileExtract.GetStream
            ' Rewinding lets repeated calls each decode from the start; leaveOpen True keeps the
            ' base stream usable after the SnappyStream is disposed.
            Me.Stream.Position = 0
            Using reader = New Snappy.SnappyStream(Me.Stream, Compression.CompressionMode.Decompress, True)
                ' Copies in 81920-byte chunks; ct can cancel the copy part-way, leaving
                ' targetStream partly written.
                Await reader.CopyToAsync(targetStream, 81920, ct)
            End Using
        End Function

        ''' <inheritdoc />
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) Then
                _entries = New List(Of AbstractEntry)
                ' One entry stands for the whole decompressed content; codePage is not used.
                _entries.Add(New GeneralEntry(Me))
            End If
            Return _entries
        End Function


    End Class
End Namespace
