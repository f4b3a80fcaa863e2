' Reads ZIP-family files (zip, jar, apk, docx) with DotNetZip's Ionic.Zip.ZipFile, which is opened
' once in the constructor over the base-class stream and disposed in InstanceDispose. GetEntries
' wraps each non-directory ZipEntry in a ZipFileEntry. Each one gets a copy of a ZipCDHPosition
' that is advanced in step with the entry order. The entry list is cached per code page, and
' SetPassword invalidates it.
Imports System.IO
Imports RalroRixUtil.Util
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Archiver.Extract.Model
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Model.LogModel

Namespace Archiver.Extract
    ''' <summary>
    ''' zip文件压缩
    ''' </summary>
    Public Class ZipFileArchiver
        Inherits AbstractArchiveModel

        Private _zipFile As Ionic.Zip.ZipFile
        Private _lastCodepage As Integer
        Private _passwd As String

        Private _entries As List(Of AbstractEntry)

        Public Shared ReadOnly SupportExtentions As String() = {".zip", ".jar", ".apk", ".docx"}
        Public Sub New(FilePath As String, currentPath As String, password As String, dataRow As RalroRixUtil.Model.Extract.ItemModel.ArchiveInfoModel, execTest As Boolean, Optional useMemStm As Boolean = False)
            MyBase.New(FilePath, currentPath, dataRow, execTest, useMemStm)
            ' Rewinds the shared base stream before ZipFile.Read so that parsing starts at the
            ' beginning of the archive.
            Me.Stream.Position = 0
            _zipFile = Ionic.Zip.ZipFile.Read(Me.Stream)
            If execTest Then
                For Each entry As Ionic.Zip.ZipEntry In _zipFile.Entries
                    ' Under execTest, any entry compressed with a method other than BZip2, Deflate
                    ' or stored (None) rejects the whole file. The ZipFile is disposed before the
                    ' throw because the caller never gets an instance it could dispose.
                    If entry.CompressionMethod <> Ionic.Zip.CompressionMethod.BZip2 AndAlso entry.CompressionMethod <> Ionic.Zip.CompressionMethod.Deflate AndAlso entry.CompressionMethod <> Ionic.Zip.CompressionMethod.None Then
                        InstanceDispose()
                        Throw New Exceptionmodel.UnRecognizableFileException(FilePath)
                    End If
                Next
            End If
            _passwd = password
        End Sub

        Friend Function GetZipFile() As Ionic.Zip.ZipFile
            Return _zipFile
        End Function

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
            _zipFile.Password = password
            _passwd = password
            ' Clearing the cache rather than setting it to Nothing is enough, because GetEntries
            ' rebuilds on an empty list and the next entries then use the new password.
            If _entries IsNot Nothing Then _entries.Clear()
        End Sub

        Protected Overrides Sub InstanceDispose()
            _zipFile.Dispose()
        End Sub

        Protected Overrides Sub IsArchive(filePath As String)
            Using stream As Stream = StreamUtil.FileReadStream(filePath, _useMemStm)
                If Not Ionic.Zip.ZipFile.IsZipFile(stream, False) Then
                    Throw New Exceptionmodel.UnRecognizableFileException(filePath)
                End If
            End Using
        End Sub
        Public Overrides Function Clone() As Object
            Dim archiver As New ZipFileArchiver(Me._fileFullPath, Me._currentPath, Me._passwd, Me._dataRow, False, False)
            archiver.ArchiverParent = Me.ArchiverParent
            ' The constructor only stores the password in _passwd. SetPassword is the call that
            ' also assigns it to the new ZipFile.
            archiver.SetPassword(Me._passwd)
            Return archiver
        End Function
        Public Overrides Function GetEntries(codePage As Integer) As List(Of AbstractEntry)
            NonFatalErrorExceptionGetEntries.Clear()
            ' Rebuilds when the cache is missing, empty or built for another code page. For
            ' example, a call with 932 after one with 65001 rebuilds, since each ZipFileEntry is
            ' created with the code page passed in.
            If _entries Is Nothing OrElse (_entries IsNot Nothing AndAlso _entries.Count = 0) OrElse (_entries IsNot Nothing AndAlso _lastCodepage <> codePage) Then
                _entries = New List(Of AbstractEntry)
                Dim entry As Ionic.Zip.ZipEntry
                ' Reads the central directory offset from DotNetZip's private fields by
                ' reflection. The 64-bit field is used when it is non-zero and the 32-bit one
                ' otherwise, and L64 passes that choice to ZipCDHPosition.
                Dim len As Long = ReflectionUtil.GetField(Of Long)(_zipFile, "_OffsetOfCentralDirectory64")
                Dim L64 As Boolean = True
                If len = 0 Then
                    len = ReflectionUtil.GetField(Of UInteger)(_zipFile, "_OffsetOfCentralDirectory")
                    L64 = False
                End If

                Dim cdhEntryInfo As ZipCDHPosition = New ZipCDHPosition(Me, len, Me.Stream, L64)
                For Each entry In _zipFile.Entries
                    If Not entry.IsDirectory Then
                        Dim zipEntry As New ZipFileEntry(entry, Me, codePage, cdhEntryInfo.Clone())
                        Try
                            ' Reading FullPath validates the entry's path. If that throws, the
                            ' entry is logged, recorded in NonFatalErrorExceptionGetEntries and
                            ' left out, and the loop goes on.
                            Dim f As String = zipEntry.FullPath
                            _entries.Add(zipEntry)
                        Catch ex As Exceptionmodel.InvalidPathException
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.ErrMsg1, New String() {ex.InvalidPath}, True))
                            NonFatalErrorExceptionGetEntries.Add(ex)
                        Catch ex As PathTooLongException
                            LogUtil.AddLog(New LogEntryModel(LogEntryModel.LogId.ErrMsg3, New String() {Me.FileName, entry.FileName}, New String() {ex.ToString()}, True))
                            NonFatalErrorExceptionGetEntries.Add(New Exceptionmodel.PathLongNameException(Me.FileName, entry.FileName))
                        End Try
                    End If
                    ' Advanced for every entry, directories included, so the position stays
                    ' aligned with the order of _zipFile.Entries.
                    cdhEntryInfo.CalcNextHeaderPosition()
                Next
                ' The cache stores the list already sorted, using the ordering the entry type
                ' defines.
                _entries.Sort()
            End If
            ' Recorded on every call, including cache hits, so the next call compares against the
            ' latest code page.
            _lastCodepage = codePage
            Return _entries
        End Function
    End Class
End Namespace
