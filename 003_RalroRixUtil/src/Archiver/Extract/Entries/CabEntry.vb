' Represents one file inside a cabinet, backed by the item information that CabExtractUtil
' reports. The stored name is decoded lazily with the code page chosen when the entry was created
' and is validated on each read. Extraction works by setting the item's ExtractPath and calling
' CabExtractUtil.Extract. GetStream reuses that route through a temporary file and then copies the
' result into memory. EntryWithImage pairs an entry with a shell icon, and the icons are cached
' per file extension for all instances.
Imports RalroRixUtil.Archiver.Util
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Util
Imports SharpCompress.Common
Imports SharpCompress.Readers
Imports System.ComponentModel
Imports System.IO

Namespace Archiver.Extract.Entries
    ''' <summary>
    ''' デスクトップへドラッグされたアーカイブ内のファイル情報を扱う
    ''' </summary>
    Public Class CabEntry
        Inherits AbstractEntry
        Private _archive As AbstractArchiveModel
        ''' <summary>
        ''' Item information from CabExtractUtil.GetFileList; Extract and GetStream overwrite its
        ''' ExtractPath to tell CabExtractUtil where to write.
        ''' </summary>
        Private _entry As Util.CabExtractItemInfo
        Private _codePage As Integer
        Private _fullPath As String
        Public Sub New(entry As Util.CabExtractItemInfo, archive As AbstractArchiveModel, codePage As Integer)
            MyBase.New(archive)
            ' Supplies the cabinet's FilePath for extraction; the same archive is also passed to
            ' the base class as Parent.
            _archive = archive
            _entry = entry
            _codePage = codePage
            _fullPath = Nothing
        End Sub

        Public Overrides ReadOnly Property ExtractSize As Long?
            Get
                Return _entry.FileSize
            End Get
        End Property

        Public Overrides ReadOnly Property FullPath As String
            Get
                ' Decoding runs once and is cached, but the checks below repeat on every read, so
                ' each access can throw. Code page Integer.MaxValue selects automatic detection
                ' from the raw name bytes, falling back to NameInCabinet when detection throws
                ' DetectEncodingException; any other value goes to Encoding.GetEncoding.
                If _fullPath Is Nothing Then
                    Dim name As String = Nothing
                    Dim bytes As Byte() = _entry.NameInCabinetBytes
                    If _codePage = Integer.MaxValue Then
                        Try
                            name = MultiLanguageUtil.GetString(bytes)
                        Catch ex As DetectEncodingException
                            name = _entry.NameInCabinet
                        End Try
                    Else
                        name = MultiLanguageUtil.GetString(bytes, System.Text.Encoding.GetEncoding(_codePage))
                    End If
                    _fullPath = name
                End If

                ' Names flagged by AncestorPathCheckUtil raise AncestorDirectoryException naming
                ' the parent archive's file.
                If AncestorPathCheckUtil.IsAncestorCheck(_fullPath) Then
                    Throw New ExceptionModel.AncestorDirectoryException(Parent.FileName, _fullPath)
                End If
                CheckPathString(_fullPath)
                Return _fullPath
            End Get
        End Property

        Public Overrides ReadOnly Property IsRequestPassword As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property LastModified As Date?
            Get
                Return _entry.Modified
            End Get
        End Property

        Public Overrides Function CheckPassword(password As String) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' CabExtractUtil.Extract writes the file synchronously before the await, and ct is never
        ''' consulted. OperationCanceledException is rethrown; any other failure is wrapped in
        ''' ExtractException carrying the target path.
        ''' </summary>
        Public Overrides Async Function Extract(filePath As String, ct As Threading.CancellationToken) As Threading.Tasks.Task
            Try
                _entry.ExtractPath = filePath
                CabExtractUtil.Extract(_archive.FilePath, _entry)
                Await Task.Run(Sub()

                               End Sub)
            Catch ex As OperationCanceledException
                Throw ex
            Catch ex As Exception
                Throw New ExceptionModel.ExtractException(filePath, ex)
            End Try
        End Function

        Public Overrides Function GetStream() As MemoryStream
            ' Rejects entries of 50 MiB (52,428,800 bytes) or more, and smaller ones when
            ' MemoryFailPoint cannot reserve their rounded-up size.
            CheckMemory(ExtractSize, 50 * 1024 * 1024)
            Dim ms As New MemoryStream
            ' GetTempFileName creates an empty temporary file; the entry is extracted into it and
            ' copied into memory, and the Finally block deletes that file whether or not
            ' extraction succeeded.
            _entry.ExtractPath = IO.Path.GetTempFileName
            Try
                CabExtractUtil.Extract(_archive.FilePath, _entry)
                Using rfs As New IO.FileStream(_entry.ExtractPath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
                    rfs.CopyTo(ms)
                End Using
            Finally
                File.Delete(_entry.ExtractPath)
            End Try
            ' Rewound so callers read the content from the start.
            ms.Position = 0
            Return ms
        End Function
    End Class

    ''' <summary>
    ''' アイコン取得用
    ''' </summary>
    Public Class EntryWithImage
        Implements INotifyPropertyChanged
        '変更通知プロパティの実装
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' _lock guards the check-then-add in GetThumbnail; _holder is shared by all instances and
        ''' caches one image per lowercased extension, including Nothing when no icon was found, so
        ''' the native lookup runs once per extension.
        ''' </summary>
        Private Shared _lock As New Object
        Private Shared _holder As Concurrent.ConcurrentDictionary(Of String, System.Windows.Media.ImageSource) = New Concurrent.ConcurrentDictionary(Of String, System.Windows.Media.ImageSource)
        Private _entry As AbstractEntry
        Private _thumbnail As System.Windows.Media.ImageSource

        Public Sub New(entry As AbstractEntry)
            _entry = entry
            ' The requested size depends on the OS major version: 10 or later asks for 256,
            ' earlier versions ask for 48.
            If Environment.OSVersion.Version.Major >= 10 Then
                'win10以降なら最大サイズ
                _thumbnail = GetThumbnail(entry, 256)
            Else
                'win10以前なら大アイコンサイズでも潰れる場合があるので
                _thumbnail = GetThumbnail(entry, 48)
            End If
        End Sub

        Public ReadOnly Property Entry As AbstractEntry
            Get
                Return _entry
            End Get
        End Property

        Public Property Thumbnail As System.Windows.Media.ImageSource
            Get
                Return _thumbnail
            End Get
            Set(value As System.Windows.Media.ImageSource)
                _thumbnail = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Thumbnail)))
            End Set
        End Property


        ''' <summary>
        ''' Sizes above 48 select SHIL_JUMBO; otherwise SHIL_EXTRALARGE is used. Because the cache
        ''' key is only the extension, the first size requested for an extension is what every later
        ''' entry with that extension receives; for example, README.TXT and notes.txt share the .txt
        ''' image.
        ''' </summary>
        Private Shared Function GetThumbnail(entry As AbstractEntry, size As Integer) As System.Windows.Media.ImageSource
            Dim itemSize As RalroRixUtil.Util.NativeMethods.SHIL_ICONSIZE = RalroRixUtil.Util.NativeMethods.SHIL_ICONSIZE.SHIL_EXTRALARGE
            If size > 48 OrElse size > 48 Then
                itemSize = RalroRixUtil.Util.NativeMethods.SHIL_ICONSIZE.SHIL_JUMBO
            End If
            Dim image As System.Windows.Media.ImageSource = Nothing
            SyncLock _lock

                Dim ext As String = Path.GetExtension(entry.FileName.ToLower)
                If Not _holder.ContainsKey(ext) Then
                    Dim x = RalroRixUtil.Util.NativeMethods.GetIcon2(entry.FileName, itemSize)
                    If x IsNot Nothing Then
                        Dim imageSurce = RalroRixUtil.Util.NativeMethods.GetImageSource(x.ToBitmap)
                        _holder.AddOrUpdate(ext, imageSurce,
                            Function(key As String, arg As System.Windows.Media.ImageSource) arg)
                    Else
                        _holder.AddOrUpdate(ext, CType(Nothing, System.Windows.Media.ImageSource),
                            Function(key As String, arg As System.Windows.Media.ImageSource) arg)
                    End If
                End If
                image = _holder(ext)
            End SyncLock
            Return image
        End Function

    End Class

End Namespace
