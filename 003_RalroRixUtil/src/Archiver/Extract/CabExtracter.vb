' Lists the files inside a Microsoft cabinet and turns each one into a CabEntry that can be shown
' and extracted. The file is first checked for the cabinet signature. GetEntries then builds the
' entry list from CabExtractUtil.GetFileList, decoding names with the requested code page. It
' caches that list and reuses it until the code page changes. Names that fail validation are
' logged and kept aside as non-fatal errors, so one bad name does not stop the rest of the
' listing.
Imports System.Text
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Util
Imports SharpCompress.Readers
Imports SharpCompress.Common
Imports RalroRixUtil.Archiver.Util
Imports RalroRixUtil.ViewModel
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Model.ExceptionModel
Imports System.IO
Imports RalroRixUtil.Model.Extract.ItemModel

Namespace Archiver.Extract

    Public Class CabExtracter
        Inherits AbstractArchiveModel

        ''' <summary>
        ''' File extensions this class handles, written with the leading dot.
        ''' </summary>
        Public Shared ReadOnly SupportExtentions() As String = {".cab"}
        ''' <summary>
        ''' The code page that built _entries; GetEntries compares it with the requested one to
        ''' decide whether the cached list can be reused.
        ''' </summary>
        Private _currentCodePage As Integer
        Private _entries As List(Of AbstractEntry)

        ''' <summary>
        ''' The password argument is not used here; SetPassword is also empty, and CabEntry reports
        ''' that no password is needed.
        ''' </summary>
        Public Sub New(FilePath As String, currentPath As String, password As String,
            dataRow As ArchiveInfoModel, execTest As Boolean, Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            ' Rewinds the inherited Stream to offset 0 once base construction has finished.
            Stream.Position = 0
        End Sub

        Public Overrides ReadOnly Property ArchiveFormat() As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsEnabled() As Boolean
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

        Protected Overrides Sub InstanceDispose()
        End Sub

        ''' <summary>
        ''' Reads the first four bytes as ASCII and throws UnRecognizableFileException unless they
        ''' equal MS_CABINET_SIGNATURE; this check opens its own stream, which the Using block
        ''' closes.
        ''' </summary>
        Protected Overrides Sub IsArchive(filePath As String)
            Using stm = StreamUtil.FileReadStream(filePath, _useMemStm)
                Dim sb(3) As Byte
                stm.Read(sb, 0, sb.Length)
                Dim sig = Encoding.ASCII.GetString(sb)
                If Not (MS_CABINET_SIGNATURE).Equals(sig) Then
                    Throw New UnRecognizableFileException(filePath)
                End If
            End Using
        End Sub


        Public Overrides Sub SetPassword(password As String)
        End Sub

        Public Overrides Function Clone() As Object
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            NonFatalErrorExceptionGetEntries.Clear()
            ' The list is rebuilt when it is missing, empty or built for another code page: for
            ' example, a call with 932 builds it, a second call with 932 returns the same list,
            ' and a call with 65001 rebuilds it.
            If _entries Is Nothing OrElse
                _entries IsNot Nothing AndAlso _entries.Count = 0 OrElse
                _entries IsNot Nothing AndAlso _currentCodePage <> codePage Then
                _entries = New List(Of AbstractEntry)
                For Each ent In CabExtractUtil.GetFileList(_fileFullPath).Values

                    Dim entry As New CabEntry(ent, Me, codePage)
                    Try
                        ' Reading FullPath forces name decoding and validation; an entry that
                        ' fails with either caught exception is logged, recorded in
                        ' NonFatalErrorExceptionGetEntries and left out of the list, while
                        ' exceptions of other types end the whole call.
                        Dim fullPath As String = entry.FullPath
                        _entries.Add(entry)
                    Catch ex As InvalidPathException
                        RalroRixUtil.Util.LogUtil.AddLog(New RalroRixUtil.Model.LogModel.LogEntryModel(RalroRixUtil.Model.LogModel.LogEntryModel.LogId.LOGID_E20, {ex.InvalidPath}, True))
                        NonFatalErrorExceptionGetEntries.Add(ex)
                    Catch ex As PathTooLongException
                        RalroRixUtil.Util.LogUtil.AddLog(New RalroRixUtil.Model.LogModel.LogEntryModel(RalroRixUtil.Model.LogModel.LogEntryModel.LogId.LOGID_E22, {Me.FileName,
                                     ent.ExtractPath}, {ex.ToString}, True))
                        NonFatalErrorExceptionGetEntries.Add(New PathLongNameException(Me.FileName, ent.ExtractPath))
                    End Try
                Next
                ' Sorts by FullPath through AbstractEntry.CompareTo.
                _entries.Sort()
            End If
            ' Stored after the build, so a later call with the same code page returns this same
            ' list instance.
            _currentCodePage = codePage
            Return _entries
        End Function
    End Class
End Namespace
