' Base for archive formats: it adds entry listing, password probing and double-extract decisions
' on top of AbstractFileModel's path and stream handling. Subclasses supply GetEntries(codePage),
' Clone, SetPassword, IsEnabled and NeedDoubleExtract, and the shared members here work only
' through those. IsRequestPassword and CheckPassword both list entries through the parameterless
' GetEntries. CheckPassword works on a clone, which opens its own stream in the constructor.
' Non-fatal problems met while listing can be gathered in NonFatalErrorExceptionGetEntries, which
' starts as an empty list.
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Util
Namespace Archiver.Extract

    Public MustInherit Class AbstractArchiveModel
        Inherits AbstractFileModel
        Implements ICloneable

        Public Sub New(FilePath As String, currentPath As String, row As Model.Extract.ItemModel.ArchiveInfoModel, execTest As Boolean, useMemStm As Boolean)
            MyBase.New(FilePath, currentPath, row, execTest, useMemStm)
            ' Sets the backing field of the read-only auto property, so the list exists and is
            ' never null before any subclass listing runs.
            _NonFatalErrorExceptionGetEntries = New List(Of NonFatalErrorException)
        End Sub

        Public MustOverride ReadOnly Property IsEnabled As Boolean

        Public Overridable ReadOnly Property ExtentionOfDoubleExtract As String
            Get
                Return ".tar"
            End Get
        End Property

        Public ReadOnly Property IsRequestPassword As Boolean
            Get
                ' Each read of this property enumerates the entry list again. The first entry that
                ' requests a password ends the scan, and an archive with no entries gives False.
                For Each entry In GetEntries()
                    If entry.IsRequestPassword Then
                        Return True
                    End If
                Next
                Return False
            End Get
        End Property

        Public MustOverride ReadOnly Property NeedDoubleExtract As Boolean

        Public MustOverride Sub SetPassword(password As String)

        Public ReadOnly Property IsNeedCodePage As Boolean
            Get
                Return ArchiveExtractUtil.IsSupportCodePage(FileName)
            End Get
        End Property

        Public Property IsSendRecycleBox As Boolean

        Public ReadOnly Property NonFatalErrorExceptionGetEntries As List(Of NonFatalErrorException)

        Public Function CheckPassword(password As String) As Boolean
            ' The probe runs against a clone, so the password test reads from the clone's own
            ' stream, not this instance's.
            Dim cloneModel = CType(Clone(), AbstractArchiveModel)
            Dim entries = cloneModel.GetEntries
            Dim biggestEntry As AbstractEntry = Nothing
            For Each entry In entries
                ' After the first entry is taken, a later entry replaces it only if the kept
                ' entry's ExtractSize is larger than the new one and the new size is above 0. Null
                ' sizes never cause a replacement. For example, sizes 500, 0, 200, 800 keep 500,
                ' skip 0, switch to 200, then skip 800, so the test runs on the 200 entry.
                If biggestEntry IsNot Nothing Then
                    Dim result = biggestEntry.ExtractSize > entry.ExtractSize
                    If result = False Then Continue For
                    Dim result2 = entry.ExtractSize > 0
                    If result2.GetValueOrDefault() = False OrElse result Is Nothing Then Continue For
                End If
                biggestEntry = entry
            Next
            ' With no entries there is nothing to test, so any password is accepted.
            If biggestEntry Is Nothing Then Return True
            Return biggestEntry.CheckPassword(password)
        End Function

        Public MustOverride Function GetEntries(codePage As Integer) As List(Of AbstractEntry)

        Public Function GetEntries() As List(Of AbstractEntry)
            Return GetEntries(Integer.MaxValue)
        End Function

        Public Function GetEntry(fullName As String, codePage As Integer) As AbstractEntry
            For Each entry In GetEntries(codePage)
                ' Matching ignores case by lowering both sides. The first matching entry in list
                ' order wins.
                If entry.FullPath.ToLower.Equals(fullName.ToLower) Then
                    Return entry
                End If
            Next
            ' A missing entry is reported as KeyNotFoundException with a localized message, not as
            ' null.
            Throw New KeyNotFoundException(XmlMessageUtil.GetMessageAsAid("EXTRACT.ERROR.ENTRY.NOTFOUND", fullName))
        End Function

        Public MustOverride Function Clone() As Object Implements ICloneable.Clone

        Protected Function HasTar() As Boolean
            ' FileName.Split(".") "file.tar.gz"=>{ file, tar, gz }
            Dim splits = FileName.Split(CChar("."))
            Dim maxIndex = splits.Count
            ' At least three dot-separated parts are needed, so "a.tar" (two parts) gives False.
            ' The check is case-sensitive: "A.TAR.GZ" also gives False.
            If maxIndex >= 3 Then
                Dim tarIndex = maxIndex - 2
                If splits(tarIndex).Equals("tar") Then
                    Return True
                End If
            End If
            Return False
        End Function


        ''' <summary>
        ''' 展開先フォルダーの作成(DefineDataSetCode.CREATE_FOLDER_NO/YES/SPECIALと同じ値)
        ''' </summary>
        Public Enum CreateFolderKind
            NOT_CREATE = 0
            EACH_FILE = 1
            ONLY_FOLDER_APPEND_ARCHIVE_FOLDER = 2
        End Enum
    End Class

End Namespace
