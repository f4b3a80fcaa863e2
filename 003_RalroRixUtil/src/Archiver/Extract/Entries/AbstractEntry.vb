' Base type for one item inside an archive, shown in a list where the user can select it and
' extract it. Subclasses supply the path, size, date and password handling, plus two extraction
' routes: writing to a file or returning a MemoryStream. This class adds the name parts derived
' from FullPath, change notification for Selected and ordering by FullPath. It also provides the
' memory and path checks that subclasses call before they buffer data or use a name.
Imports RalroRixUtil.Archiver.ExceptionModel
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Util
Imports SharpCompress
Imports SharpCompress.Common
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Threading.Tasks

Namespace Archiver.Extract.Entries
    ''' <summary>
    ''' デスクトップへドラッグされたアーカイブ内のファイル情報を扱う
    ''' </summary>
    Public MustInherit Class AbstractEntry
        Implements IComparable(Of AbstractEntry)
        Implements INotifyPropertyChanged
        '変更通知プロパティの実装
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' FileName and FolderName both re-read FullPath, so any validation a subclass performs
        ''' there also runs here, and can throw here.
        ''' </summary>
        Public ReadOnly Property FileName() As String
            Get
                Return Path.GetFileName(FullPath)
            End Get
        End Property

        Public ReadOnly Property FolderName() As String
            Get
                Return Path.GetDirectoryName(FullPath)
            End Get
        End Property

        Public ReadOnly Property Parent As AbstractArchiveModel
            Get
                Return _parent
            End Get
        End Property

        Private _selected As Boolean
        Public Property Selected() As Boolean
            Get
                Return _selected
            End Get
            Set(ByVal value As Boolean)
                _selected = value
                ' Raised on every set, even when the value is unchanged, so views bound to the
                ' selection refresh.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Selected)))
            End Set
        End Property
        Public MustOverride ReadOnly Property IsRequestPassword As Boolean
        Public MustOverride ReadOnly Property ExtractSize As Long?
        Public MustOverride ReadOnly Property FullPath() As String
        Public MustOverride ReadOnly Property LastModified() As Date?
        Private _parent As AbstractArchiveModel

        Public Sub New(archive As AbstractArchiveModel)
            _parent = archive
        End Sub


        ''' <summary>
        ''' Convenience overload that passes a token from GetCancelletionToken, whose source is not
        ''' held by any other code.
        ''' </summary>
        Public Async Function Extract(filePath As String) As System.Threading.Tasks.Task
            Await Extract(filePath, Me.GetCancelletionToken)
        End Function

        Public MustOverride Function CheckPassword(password As String) As Boolean

        ''' <summary>
        ''' ファイル名で並べ替える
        ''' </summary>
        Public Function CompareTo(other As AbstractEntry) As Integer Implements System.IComparable(Of Entries.AbstractEntry).CompareTo
            ' Ordering uses VB's string < operator, which follows the project's Option Compare
            ' setting, while equality uses String.Equals, which is ordinal; a null other throws
            ' NullReferenceException.
            Dim ret As Integer
            If FullPath < other.FullPath Then
                ret = -1
            ElseIf FullPath.Equals(other.FullPath) Then
                ret = 0
            Else
                ret = 1
            End If
            Return ret
        End Function

        Public MustOverride Function Extract(filePath As String, ct As CancellationToken) As Task

        Public MustOverride Function GetStream() As MemoryStream

        ''' <summary>
        ''' A size at or above maxSize throws at once. A positive smaller size is rounded up to
        ''' whole millions of bytes and reserved through MemoryFailPoint: for example, 12,500,000
        ''' bytes asks for 13, and a failed reservation becomes SizeOverException. Zero or negative
        ''' sizes pass unchecked.
        ''' </summary>
        Protected Sub CheckMemory(size As Long, maxSize As Integer)
            If size >= maxSize Then
                Throw New SizeOverException(size, maxSize)
            ElseIf size > 0 Then
                Dim tekng As Integer = Math.Ceiling(size / 1000000)
                'メモリチェック
                Try
                    Using memGuard As New Runtime.MemoryFailPoint(tekng)
                    End Using
                Catch ex As InsufficientMemoryException
                    Throw New SizeOverException(size, maxSize)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Collects every occurrence of an invalid character, so a name containing two bad
        ''' characters lists both. When there are none, the Path calls below run only for the
        ''' exceptions they can throw on a malformed or overlong path; their results are discarded.
        ''' </summary>
        Protected Sub CheckPathString(val As String)
            Dim invalidChars As Char() = Path.GetInvalidPathChars()
            Dim fatals As New List(Of Char)
            For Each c As Char In val
                For Each fc As Char In invalidChars
                    If c.Equals(fc) Then
                        fatals.Add(c)
                    End If
                Next
            Next

            If fatals.Count > 0 Then
                Throw New InvalidPathException(val, fatals)
            Else
                Path.GetDirectoryName(val)
                Path.GetFileName(val)
            End If
        End Sub

        ''' <summary>
        ''' Each call creates a new CancellationTokenSource and returns only its token.
        ''' </summary>
        Protected Function GetCancelletionToken() As CancellationToken
            Return New CancellationTokenSource().Token
        End Function
    End Class
End Namespace
