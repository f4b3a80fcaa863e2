' Turns a numeric log id into a displayable log entry that can check itself. Each LogId maps to a
' level and a message key through a shared table built once on first use. The constructors look up
' that pair, format the message from the key and the display parameters, and hash level, id,
' parameters and timestamp into SecurityCode. CreateLogFileDataModel writes the stored form. The
' constructor taking a LogFileDataModel rebuilds an entry from that form, recomputing the hash and
' comparing it with the stored one to set IsAlter.
Imports RalroRixUtil.Util
Imports ReadJEnc

Namespace Model.LogModel
    Public Class LogConstant
        ''' <summary>
        ''' Severity scale shared by all entries; values step by 10 from TraceInfo (0) to Fatal
        ''' (40), and the numeric value, not the name, goes into SecurityCode.
        ''' </summary>
        Enum LogLevel As Short
            TraceInfo = 0
            Info = 10
            Caution = 20
            Warn = 30
            Fatal = 40
        End Enum
    End Class

    ''' <summary>
    ''' ログEntry用のModelクラス
    ''' </summary>
    <Serializable>
Public Class LogEntryModel

        ''' <summary>
        ''' Every member must resolve to a row in SetValue, because GetMessage indexes the table
        ''' directly and an id with no row throws KeyNotFoundException while the entry is being
        ''' constructed. Numbered ids carry their number as their value, so a stored Short id
        ''' converts straight back.
        ''' </summary>
        Enum LogId As Short
        ID_00000 = 0
        ID_00001 = 1
        ID_00002 = 2
        ID_00003 = 3
        ID_00004 = 4
        ID_00005 = 5

        ID_00010 = 10
        ID_00011 = 11
        ID_00012 = 12
        ID_00013 = 13
        ID_00014 = 14

        ID_00020 = 20
        ID_00021 = 21
        ID_00022 = 22
        ID_00023 = 23
        ID_00024 = 24

        ID_00030 = 30
        ID_00031 = 31

        ID_00040 = 40
        ID_00041 = 41
        ID_00042 = 42
        ID_00043 = 43

        ID_00050 = 50

        ID_00060 = 60
        ID_00061 = 61

        ID_00070 = 70

        ID_00080 = 80
        ID_00081 = 81

        ID_10000 = 10000
        ID_10001 = 10001
        ID_10002 = 10002
        ID_10003 = 10003
        ID_10004 = 10004
        ID_10005 = 10005
        ID_10006 = 10006

        ID_10010 = 10010
        ID_10011 = 10011
        ID_10012 = 10012
        ID_10013 = 10013

        ID_10020 = 10020
        ID_10021 = 10021
        ID_10022 = 10022
        ID_10023 = 10023
        ID_10024 = 10024
        ID_10025 = 10025

        ID_10030 = 10030

        ' AbstractArchiver用
        ID_20000 = 20000
        ID_20001 = 20001
        ID_20003 = 20003
        ID_20004 = 20004
        ID_20005 = 20005
        ID_20006 = 20006

        ' Compress_SevenZip用
        ID_20010 = 20010
        ID_20011 = 20011
        ID_20012 = 20012
        ID_20013 = 20013

        ' Bzip2Archiver用
        ID_20020 = 20020
        ID_20021 = 20021
        ID_20022 = 20022

        ' ZipArchiver用
        ID_20030 = 20030

        ' GzipArchiver用
        ID_20040 = 20040

        ' TarArchiver系 用
        ID_20050 = 20050
        ID_20051 = 20051
        ID_20052 = 20052

        ' ZstdArchiver用
        ID_20060 = 20060

        ' ExtractEntries用
        ID_20070 = 20070
        ID_20071 = 20071
        ID_20072 = 20072
        ID_20073 = 20073

        ' DirectoryScan用
        ID_20080 = 20080
        ID_20081 = 20081

        ' アーカイブロード系
        ID_20090 = 20090

        ' アーカイブ作成系
        ' SevenZipArchiver用
        ID_20100 = 20100
        ID_20101 = 20101
        ID_20102 = 20102

        ' Bzip2Archiver用
        ID_20110 = 20110

        ' ZipArchiver用
        ID_20120 = 20120
        ID_20121 = 20121

        ' TarArchiver系用
        ID_20130 = 20130
        ' Names the callers use for the numbered ids above.
        B10002 = ID_10002
        C10001 = ID_10001
        C10004 = ID_10004
        E_10022 = ID_10022
        E_10023 = ID_10023
        E_10024 = ID_10024
        E_FORCED_TERMINATION_10025 = ID_10025
        S_10000 = ID_10000
        S_10003 = ID_10003
        I_CANCEL_EXECUTION_00020 = ID_00020
        I_LOG_MAX_THREADS_EXECUTE_20011 = ID_20011
        LOGID_E20 = ID_00020
        LOGID_E22 = ID_00022
        E20052 = ID_20052
        CL20030 = ID_20030
        I20000 = ID_20000
        I20001 = ID_20001
        E0040 = ID_00040
        E0050 = ID_00050
        I0012 = ID_00012
        Id20100 = ID_20100
        Form20100Detail = ID_20100
        ' Ids named only by their callers; each has its own row in SetValue.
        AbnormalProcessFinish = 30000
        AddListEntry = 30001
        CancelExtract = 30002
        CreateMultiThreading = 30003
        DELETE_TEMPORARY_FILE_SUCCESS = 30004
        DeleteTempFile = 30005
        DetailsReadFailedFileLongName = 30006
        DoubleExtract_SUCCESS = 30007
        EXCLUDE_ENTRY = 30008
        EXTRACT_CANCELED = 30009
        EXTRACT_COMPLETED = 30010
        EXTRACT_EXTRACTION_FAILED = 30011
        EXTRACT_EXTRACTION_UNEXPECTED = 30012
        ErrMsg1 = 30013
        ErrMsg3 = 30014
        Exclamation_MarkGetEntriesFailedFileEntryInfoCorrect = 30015
        ExcludeFileByExtractCondition = 30016
        ExcludeFileFaildGetImage = 30017
        ExtractArchiveFinish = 30018
        ExtractCanFelt = 30019
        ExtractCancel = 30020
        ExtractCanfeltNon = 30021
        ExtractFinish = 30022
        ExtractFinishChangeName = 30023
        ExtractFinishOverWrite = 30024
        ExtractMulti = 30025
        ExtractingCanfeltNon = 30026
        FileBusy = 30027
        FileDeletion = 30028
        FileDeletionFailed = 30029
        FileNotFound = 30030
        MOVE_FILE_FAILED = 30031
        MOVE_FILE_SUCCESS = 30032
        MOVE_FILE_SUCCESS_WITH_ADDNAME = 30033
        MOVE_FILE_SUCCESS_WITH_REPLACE = 30034
        PrepareTempFile = 30035
        SKIP_THRESHOLD_IMAGE_OVERED = 30036
        AboutExecTime = 30037
        BeforeApp = 30038
        CompressAdd_ok_nodetail = 30039
        CompressRemove_ok_nodetail = 30040
        CompressResultError = 30041
        Connection_UnhandledException = 30042
        EndCompress = 30043
        M_ERR_COMPRESS = 30044
        M_STA_COMPRESS_INIT = 30045
        NotCompress_SameFolderName = 30046
        RemoveTarget = 30047
        StartCompress = 30048
        WarningFolderNotFound = 30049
    End Enum

        ''' <summary>
        ''' Rebuilds an entry read back from storage. The level and message come from the current
        ''' table, not from the stored Level, and the hash is recomputed from the stored fields.
        ''' IsAlter becomes True when the recomputed code equals the stored SecurityCode and False
        ''' when it differs. IsVisible is not set here, so it stays False.
        ''' </summary>
        Public Sub New(log As LogFileDataModel)
            _Id = CType(log.Id, LogId)
            _params = log.Params
            _nonDisplayParams = log.NonDisplayParams
            ' GetMessage must run before GetSecurityCode because it writes _level through its
            ' ByRef argument and the level is part of the hash; in the reverse order every code
            ' would be computed with level 0.
            _message = GetMessage(CType(log.Id, LogId), log.Params, _level)
            _creationDate = log.CreateDate
            ' Computed last, after _level, _Id, both parameter arrays and the stored date are in
            ' place.
            _securityCode = GetSecurityCode()
            _isAlter = _securityCode.Equals(log.SecurityCode)
        End Sub

        ''' <summary>
        ''' Main constructor for a new entry. params and nonDisplayPrams must not be Nothing, since
        ''' GetSecurityCode loops over both. The timestamp is taken here, so the hash covers the
        ''' moment of construction.
        ''' </summary>
        Public Sub New(Id As LogId,
                       params As String(),
                       nonDisplayPrams As String(),
                       Optional isVisible As Boolean = True)
            _Id = Id
            _params = params
            _nonDisplayParams = nonDisplayPrams
            _message = GetMessage(Id, params, _level)
            _creationDate = DateTime.Now
            _securityCode = GetSecurityCode()
            ' Nothing marks an entry created in this process, which has no stored code to compare
            ' with.
            _isAlter = Nothing
            _isVisible = isVisible
        End Sub

        ''' <summary>
        ''' Same as the string overload, except the hidden parameters arrive as bytes and are turned
        ''' into a single hex string before hashing.
        ''' </summary>
        Public Sub New(Id As LogId,
                       params As String(),
                       nonDisplayPrams As Byte(),
                       Optional isVisible As Boolean = True)
            _Id = Id
            _params = params
            ' Converted before GetSecurityCode runs, so the hex text is part of the hash.
            _nonDisplayParams = ConvertBytesToStringArray(nonDisplayPrams)
            _message = GetMessage(Id, params, _level)
            _creationDate = DateTime.Now
            _securityCode = GetSecurityCode()
            _isAlter = Nothing
            _isVisible = isVisible
        End Sub

        ''' <summary>
        ''' Passes an empty array rather than Nothing so the hashing loops have something to
        ''' iterate.
        ''' </summary>
        Public Sub New(Id As LogId,
                       params As String(),
                       Optional isVisible As Boolean = True)
            Me.New(Id, params, New String() {}, isVisible)
        End Sub

        ''' <summary>
        ''' Both parameter lists become empty arrays, and GetMessageAsAid receives an empty params
        ''' array.
        ''' </summary>
        Public Sub New(Id As LogId,
                       Optional isVisible As Boolean = True)
            Me.New(Id, New String() {}, New String() {}, isVisible)
        End Sub

#Region "Property"

        ''' <summary>
        ''' Filled from the SetValue table during construction, never from the caller.
        ''' </summary>
        Public ReadOnly Property Level() As LogConstant.LogLevel
            Get
                Return _level
            End Get
        End Property

        Public ReadOnly Property Message() As String
            Get
                Return _message
            End Get
        End Property

        Public ReadOnly Property CreateDate() As DateTime
            Get
                Return _creationDate
            End Get
        End Property

        ''' <summary>
        ''' Hashed into SecurityCode like Parames, but never passed to the message formatter.
        ''' </summary>
        Public ReadOnly Property NonDisplayParams() As String()
            Get
                Return _nonDisplayParams
            End Get
        End Property

        Public ReadOnly Property Id() As LogId
            Get
                Return _Id
            End Get
        End Property

        ''' <summary>
        ''' Returns the array held since construction, not a copy; changing its elements afterwards
        ''' leaves Message and SecurityCode built from the old values.
        ''' </summary>
        Public ReadOnly Property Parames() As String()
            Get
                Return _params
            End Get
        End Property

        Public ReadOnly Property SecurityCode() As String
            Get
                Return _securityCode
            End Get
        End Property

        ''' <summary>
        ''' Three-valued: Nothing for entries created in this process, otherwise the result of
        ''' comparing the recomputed code with the stored one.
        ''' </summary>
        Public ReadOnly Property IsAlter() As Nullable(Of Boolean)
            Get
                Return _isAlter
            End Get
        End Property

        ''' <summary>
        ''' Nothing until the first entry is constructed, because GetMessage builds this map
        ''' together with the id table. After that it lists, for each level used in SetValue, the
        ''' ids that carry it.
        ''' </summary>
        Public Shared ReadOnly Property LogLevelDictionary As Dictionary(Of LogConstant.LogLevel, List(Of LogId))
            Get
                Return _logLevelDictionary
            End Get
        End Property

        ''' <summary>
        ''' Set only by the constructors that create new entries, where it defaults to True.
        ''' </summary>
        Public ReadOnly Property IsVisible() As Boolean
            Get
                Return _isVisible
            End Get
        End Property

#End Region

#Region "Private Field"
        ''' <summary>
        ''' Written only through GetMessage's ByRef argument.
        ''' </summary>
        Private _level As LogConstant.LogLevel
        Private _message As String

        Private _creationDate As DateTime
        Private _nonDisplayParams As String()
        Private _Id As LogId
        Private _params As String()
        Private _securityCode As String
        Private _isAlter As Nullable(Of Boolean)

        Private _isVisible As Boolean
#End Region

#Region "Private Function"
        ''' <summary>
        ''' メッセージ文字列を取得します。
        ''' </summary>
        Private Overloads Shared Function GetMessage(id As LogId, params As String(), ByRef level As LogConstant.LogLevel) As String
            SyncLock _lockObject
                ' The null check sits inside the lock, so a second thread waiting there sees the
                ' finished table and skips the build.
                If _logKeys Is Nothing Then
                    _logKeys = New Dictionary(Of LogId, LogKeyInfo)
                    ' SetValue fills _logKeys before the level map is derived from it, so both
                    ' hold the same ids.
                    SetValue(_logKeys)
                    _logLevelDictionary = New Dictionary(Of LogConstant.LogLevel, List(Of LogId))
                    ' Groups ids by level: for example, ID_00000 (Info) creates the Info list, and
                    ' ID_00003 (Info) is appended to that same list.
                    For Each k In _logKeys.Keys
                        Dim val = _logKeys(k)
                        If _logLevelDictionary.ContainsKey(val.GetLevel()) = False Then
                            _logLevelDictionary.Add(val.GetLevel(), New List(Of LogId))
                        End If
                        _logLevelDictionary(val.GetLevel()).Add(k)
                    Next
                End If
            End SyncLock
            ' Throws KeyNotFoundException for an id that has no SetValue row.
            Dim result As LogKeyInfo = _logKeys(id)
            level = result.GetLevel()
            ' The message key and the display parameters go to XmlMessageUtil.GetMessageAsAid;
            ' NonDisplayParams never reach it.
            Return XmlMessageUtil.GetMessageAsAid(result.GetInfo(), params)
        End Function

        ''' <summary>
        ''' Concatenates the level, the id, each display and hidden parameter, the timestamp and a
        ''' fixed string, then returns the MD5 of that text via CryptUtil.CalcMD5. Level Warn (30)
        ''' with id 10022 and params {"x"} starts the text as "3010022x". A change in any of these
        ''' inputs, including the table's level for the id, gives a different code.
        ''' </summary>
        Private Function GetSecurityCode() As String
            Dim sb As New System.Text.StringBuilder
            sb.Append(CShort(_level))
            sb.Append(CShort(_Id))
            For Each prm As String In _params
                ' A Nothing element is written as "<NULL>" so that it still leaves a mark in the
                ' text.
                If prm Is Nothing Then
                    sb.Append("<NULL>")
                Else
                    ' Only the exact sequence "<A " is lowered to "<a " before hashing, so two
                    ' values that differ only there yield the same code.
                    sb.Append(prm.Replace("<A ", "<a "))
                End If
            Next
            For Each prm As String In _nonDisplayParams
                If prm Is Nothing Then
                    sb.Append("<NULL>")
                Else
                    sb.Append(prm.Replace("<A ", "<a "))
                End If
            Next
            ' The date is appended in its default culture-dependent text form, which omits
            ' fractions of a second; the same entry read back under a different date format would
            ' hash differently.
            sb.Append(_creationDate)
            ' Changing this fixed string changes every code, so entries already stored would no
            ' longer match.
            sb.Append("1eae6910-09d6-4199-883c-312f77b02ba9")
            Return CryptUtil.CalcMD5(sb.ToString)
        End Function

        ''' <summary>
        ''' Writes each byte as lowercase hex without padding and returns the result as a single
        ''' element: {&amp;H0A, &amp;HFF} gives {"aff"}, and an empty array gives {""}.
        ''' </summary>
        Private Function ConvertBytesToStringArray(prms As Byte()) As String()
            Dim sb As New Text.StringBuilder()
            For Each v As Byte In prms
                sb.Append(Convert.ToString(v, 16))
            Next
            Return {sb.ToString}
        End Function

#End Region

#Region "Public Function"
        ''' <summary>
        ''' Produces the form that the LogFileDataModel constructor reads back. The parameters,
        ''' timestamp and code are copied so a later rebuild can recompute and compare the hash.
        ''' IsVisible and the message text are not stored.
        ''' </summary>
        Public Function CreateLogFileDataModel() As LogFileDataModel
            Dim result As New LogFileDataModel
            ' Stored as Short; LogId is Short-based, so every member fits.
            result.Id = CShort(_Id)
            result.Level = _level
            result.Params = _params
            result.CreateDate = _creationDate
            result.NonDisplayParams = _nonDisplayParams
            result.SecurityCode = _securityCode
            Return result
        End Function

#End Region

#Region "Private Class/Constant"

        ''' <summary>
        ''' Guards the one-time build of the two shared tables.
        ''' </summary>
        Private Shared _lockObject As New Object
        ''' <summary>
        ''' Nothing until the first GetMessage call; built once and only read afterwards.
        ''' </summary>
        Private Shared _logKeys As Dictionary(Of LogId, LogKeyInfo)
        Private Shared _logLevelDictionary As Dictionary(Of LogConstant.LogLevel, List(Of LogId))

        ''' <summary>
        ''' Registers each LogId once with its level and message key; Dictionary.Add throws if an id
        ''' is added twice. Numbered ids use a key whose trailing digits match the id. The level
        ''' chosen here is what Level reports and what SecurityCode hashes.
        ''' </summary>
        Private Shared Sub SetValue(logKeys As Dictionary(Of LogId, LogKeyInfo))
            logKeys.Add(LogId.ID_00000, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00000"))
            logKeys.Add(LogId.ID_00001, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(M)-00001"))
            logKeys.Add(LogId.ID_00002, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(M)-00002"))

            logKeys.Add(LogId.ID_00003, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00003"))
            logKeys.Add(LogId.ID_00004, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00004"))
            logKeys.Add(LogId.ID_00005, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00005"))

            logKeys.Add(LogId.ID_00010, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00010"))
            logKeys.Add(LogId.ID_00011, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(M)-00011"))
            logKeys.Add(LogId.ID_00012, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00012"))
            logKeys.Add(LogId.ID_00013, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00013"))
            logKeys.Add(LogId.ID_00014, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00014"))

            logKeys.Add(LogId.ID_00020, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00020"))
            logKeys.Add(LogId.ID_00021, New LogKeyInfo(LogConstant.LogLevel.Fatal, "ERP-M(L)-00021"))

            logKeys.Add(LogId.ID_00022, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-00022"))
            logKeys.Add(LogId.ID_00023, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-00023"))
            logKeys.Add(LogId.ID_00024, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-00024"))

            logKeys.Add(LogId.ID_00030, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(M)-00030"))
            logKeys.Add(LogId.ID_00031, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(M)-00031"))
            logKeys.Add(LogId.ID_00040, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(S)-00040"))
            logKeys.Add(LogId.ID_00041, New LogKeyInfo(LogConstant.LogLevel.Fatal, "ERP-M(L)-00041"))
            logKeys.Add(LogId.ID_00042, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-00042"))
            logKeys.Add(LogId.ID_00043, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(L)-00043"))
            logKeys.Add(LogId.ID_00050, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-00050"))
            logKeys.Add(LogId.ID_00060, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(M)-00060"))
            logKeys.Add(LogId.ID_00061, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00061"))

            logKeys.Add(LogId.ID_00070, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(S)-00070"))
            logKeys.Add(LogId.ID_00080, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(M)-00080"))
            logKeys.Add(LogId.ID_00081, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-00081"))

            logKeys.Add(LogId.ID_10000, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10000"))
            logKeys.Add(LogId.ID_10001, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10001"))
            logKeys.Add(LogId.ID_10002, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10002"))
            logKeys.Add(LogId.ID_10003, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10003"))
            logKeys.Add(LogId.ID_10004, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10004"))
            logKeys.Add(LogId.ID_10005, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10005"))
            logKeys.Add(LogId.ID_10006, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10006"))

            logKeys.Add(LogId.ID_10010, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10010"))
            logKeys.Add(LogId.ID_10011, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10011"))
            logKeys.Add(LogId.ID_10012, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10012"))
            logKeys.Add(LogId.ID_10013, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10013"))

            logKeys.Add(LogId.ID_10020, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-10020"))
            logKeys.Add(LogId.ID_10021, New LogKeyInfo(LogConstant.LogLevel.Fatal, "ERP-M(L)-10021"))
            logKeys.Add(LogId.ID_10022, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10022"))
            logKeys.Add(LogId.ID_10023, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10023"))
            logKeys.Add(LogId.ID_10024, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10024"))
            logKeys.Add(LogId.ID_10025, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10025"))

            logKeys.Add(LogId.ID_10030, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-10030"))

            ' AbstractArchiver系
            logKeys.Add(LogId.ID_20000, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20000"))
            logKeys.Add(LogId.ID_20001, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20001"))
            logKeys.Add(LogId.ID_20003, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20003"))
            logKeys.Add(LogId.ID_20004, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20004"))
            logKeys.Add(LogId.ID_20005, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20005"))
            logKeys.Add(LogId.ID_20006, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20006"))

            ' sevenzip系
            ' ExtractArchive
            logKeys.Add(LogId.ID_20010, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20010"))
            logKeys.Add(LogId.ID_20011, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20011"))
            ' CreateArchive
            logKeys.Add(LogId.ID_20012, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20012"))
            logKeys.Add(LogId.ID_20013, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20013"))

            ' Bzip2
            logKeys.Add(LogId.ID_20020, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20020"))
            logKeys.Add(LogId.ID_20021, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20021"))
            logKeys.Add(LogId.ID_20022, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20022"))

            ' Zip
            logKeys.Add(LogId.ID_20030, New LogKeyInfo(LogConstant.LogLevel.Fatal, "ERP-M(S)-20030"))

            ' GZip
            logKeys.Add(LogId.ID_20040, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20040"))

            ' TarXXX
            logKeys.Add(LogId.ID_20050, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-20050"))
            logKeys.Add(LogId.ID_20051, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-20051"))
            logKeys.Add(LogId.ID_20052, New LogKeyInfo(LogConstant.LogLevel.Fatal, "ERP-M(S)-20052"))

            ' Zstandard
            logKeys.Add(LogId.ID_20060, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20060"))

            ' ExtractEntries
            logKeys.Add(LogId.ID_20070, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20070"))
            logKeys.Add(LogId.ID_20071, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(S)-20071"))
            logKeys.Add(LogId.ID_20072, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(S)-20072"))
            logKeys.Add(LogId.ID_20073, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20073"))

            ' DirectoryScan
            logKeys.Add(LogId.ID_20080, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-20080"))
            logKeys.Add(LogId.ID_20081, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20081"))

            logKeys.Add(LogId.ID_20090, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20090"))

            ' アーカイブ作成系
            ' SevenZip
            logKeys.Add(LogId.ID_20100, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20100"))
            logKeys.Add(LogId.ID_20101, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20101"))
            logKeys.Add(LogId.ID_20102, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ERP-M(S)-20102"))
            ' Bzip2
            logKeys.Add(LogId.ID_20110, New LogKeyInfo(LogConstant.LogLevel.Warn, "ERP-M(S)-20110"))
            ' Zip
            logKeys.Add(LogId.ID_20120, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-20120"))
            logKeys.Add(LogId.ID_20121, New LogKeyInfo(LogConstant.LogLevel.Info, "ERP-M(S)-20121"))
            ' TarXXX
            logKeys.Add(LogId.ID_20130, New LogKeyInfo(LogConstant.LogLevel.Caution, "ERP-M(S)-20130"))
            ' Ids named only by their callers: the message key is the id's name.
            logKeys.Add(LogId.AbnormalProcessFinish, New LogKeyInfo(LogConstant.LogLevel.Fatal, "AbnormalProcessFinish"))
            logKeys.Add(LogId.AddListEntry, New LogKeyInfo(LogConstant.LogLevel.Info, "AddListEntry"))
            logKeys.Add(LogId.CancelExtract, New LogKeyInfo(LogConstant.LogLevel.Caution, "CancelExtract"))
            logKeys.Add(LogId.CreateMultiThreading, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "CreateMultiThreading"))
            logKeys.Add(LogId.DELETE_TEMPORARY_FILE_SUCCESS, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "DELETE_TEMPORARY_FILE_SUCCESS"))
            logKeys.Add(LogId.DeleteTempFile, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "DeleteTempFile"))
            logKeys.Add(LogId.DetailsReadFailedFileLongName, New LogKeyInfo(LogConstant.LogLevel.Warn, "DetailsReadFailedFileLongName"))
            logKeys.Add(LogId.DoubleExtract_SUCCESS, New LogKeyInfo(LogConstant.LogLevel.Info, "DoubleExtract_SUCCESS"))
            logKeys.Add(LogId.EXCLUDE_ENTRY, New LogKeyInfo(LogConstant.LogLevel.Info, "EXCLUDE_ENTRY"))
            logKeys.Add(LogId.EXTRACT_CANCELED, New LogKeyInfo(LogConstant.LogLevel.Caution, "EXTRACT_CANCELED"))
            logKeys.Add(LogId.EXTRACT_COMPLETED, New LogKeyInfo(LogConstant.LogLevel.Info, "EXTRACT_COMPLETED"))
            logKeys.Add(LogId.EXTRACT_EXTRACTION_FAILED, New LogKeyInfo(LogConstant.LogLevel.Warn, "EXTRACT_EXTRACTION_FAILED"))
            logKeys.Add(LogId.EXTRACT_EXTRACTION_UNEXPECTED, New LogKeyInfo(LogConstant.LogLevel.Fatal, "EXTRACT_EXTRACTION_UNEXPECTED"))
            logKeys.Add(LogId.ErrMsg1, New LogKeyInfo(LogConstant.LogLevel.Warn, "ErrMsg1"))
            logKeys.Add(LogId.ErrMsg3, New LogKeyInfo(LogConstant.LogLevel.Warn, "ErrMsg3"))
            logKeys.Add(LogId.Exclamation_MarkGetEntriesFailedFileEntryInfoCorrect, New LogKeyInfo(LogConstant.LogLevel.Warn, "Exclamation_MarkGetEntriesFailedFileEntryInfoCorrect"))
            logKeys.Add(LogId.ExcludeFileByExtractCondition, New LogKeyInfo(LogConstant.LogLevel.Info, "ExcludeFileByExtractCondition"))
            logKeys.Add(LogId.ExcludeFileFaildGetImage, New LogKeyInfo(LogConstant.LogLevel.Warn, "ExcludeFileFaildGetImage"))
            logKeys.Add(LogId.ExtractArchiveFinish, New LogKeyInfo(LogConstant.LogLevel.Info, "ExtractArchiveFinish"))
            logKeys.Add(LogId.ExtractCanFelt, New LogKeyInfo(LogConstant.LogLevel.Caution, "ExtractCanFelt"))
            logKeys.Add(LogId.ExtractCancel, New LogKeyInfo(LogConstant.LogLevel.Caution, "ExtractCancel"))
            logKeys.Add(LogId.ExtractCanfeltNon, New LogKeyInfo(LogConstant.LogLevel.Caution, "ExtractCanfeltNon"))
            logKeys.Add(LogId.ExtractFinish, New LogKeyInfo(LogConstant.LogLevel.Info, "ExtractFinish"))
            logKeys.Add(LogId.ExtractFinishChangeName, New LogKeyInfo(LogConstant.LogLevel.Info, "ExtractFinishChangeName"))
            logKeys.Add(LogId.ExtractFinishOverWrite, New LogKeyInfo(LogConstant.LogLevel.Info, "ExtractFinishOverWrite"))
            logKeys.Add(LogId.ExtractMulti, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "ExtractMulti"))
            logKeys.Add(LogId.ExtractingCanfeltNon, New LogKeyInfo(LogConstant.LogLevel.Caution, "ExtractingCanfeltNon"))
            logKeys.Add(LogId.FileBusy, New LogKeyInfo(LogConstant.LogLevel.Warn, "FileBusy"))
            logKeys.Add(LogId.FileDeletion, New LogKeyInfo(LogConstant.LogLevel.Info, "FileDeletion"))
            logKeys.Add(LogId.FileDeletionFailed, New LogKeyInfo(LogConstant.LogLevel.Warn, "FileDeletionFailed"))
            logKeys.Add(LogId.FileNotFound, New LogKeyInfo(LogConstant.LogLevel.Warn, "FileNotFound"))
            logKeys.Add(LogId.MOVE_FILE_FAILED, New LogKeyInfo(LogConstant.LogLevel.Warn, "MOVE_FILE_FAILED"))
            logKeys.Add(LogId.MOVE_FILE_SUCCESS, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "MOVE_FILE_SUCCESS"))
            logKeys.Add(LogId.MOVE_FILE_SUCCESS_WITH_ADDNAME, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "MOVE_FILE_SUCCESS_WITH_ADDNAME"))
            logKeys.Add(LogId.MOVE_FILE_SUCCESS_WITH_REPLACE, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "MOVE_FILE_SUCCESS_WITH_REPLACE"))
            logKeys.Add(LogId.PrepareTempFile, New LogKeyInfo(LogConstant.LogLevel.TraceInfo, "PrepareTempFile"))
            logKeys.Add(LogId.SKIP_THRESHOLD_IMAGE_OVERED, New LogKeyInfo(LogConstant.LogLevel.Info, "SKIP_THRESHOLD_IMAGE_OVERED"))
            logKeys.Add(LogId.AboutExecTime, New LogKeyInfo(LogConstant.LogLevel.Info, "AboutExecTime"))
            logKeys.Add(LogId.BeforeApp, New LogKeyInfo(LogConstant.LogLevel.Fatal, "BeforeApp"))
            logKeys.Add(LogId.CompressAdd_ok_nodetail, New LogKeyInfo(LogConstant.LogLevel.Info, "CompressAdd_ok_nodetail"))
            logKeys.Add(LogId.CompressRemove_ok_nodetail, New LogKeyInfo(LogConstant.LogLevel.Info, "CompressRemove_ok_nodetail"))
            logKeys.Add(LogId.CompressResultError, New LogKeyInfo(LogConstant.LogLevel.Warn, "CompressResultError"))
            logKeys.Add(LogId.Connection_UnhandledException, New LogKeyInfo(LogConstant.LogLevel.Fatal, "Connection_UnhandledException"))
            logKeys.Add(LogId.EndCompress, New LogKeyInfo(LogConstant.LogLevel.Info, "EndCompress"))
            logKeys.Add(LogId.M_ERR_COMPRESS, New LogKeyInfo(LogConstant.LogLevel.Warn, "M_ERR_COMPRESS"))
            logKeys.Add(LogId.M_STA_COMPRESS_INIT, New LogKeyInfo(LogConstant.LogLevel.Info, "M_STA_COMPRESS_INIT"))
            logKeys.Add(LogId.NotCompress_SameFolderName, New LogKeyInfo(LogConstant.LogLevel.Warn, "NotCompress_SameFolderName"))
            logKeys.Add(LogId.RemoveTarget, New LogKeyInfo(LogConstant.LogLevel.Info, "RemoveTarget"))
            logKeys.Add(LogId.StartCompress, New LogKeyInfo(LogConstant.LogLevel.Info, "StartCompress"))
            logKeys.Add(LogId.WarningFolderNotFound, New LogKeyInfo(LogConstant.LogLevel.Warn, "WarningFolderNotFound"))
        End Sub


        ''' <summary>
        ''' Immutable pair of level and message key, held for each id in _logKeys.
        ''' </summary>
        Private NotInheritable Class LogKeyInfo
            Private _Level As LogConstant.LogLevel
            Public Function GetLevel() As LogConstant.LogLevel
                Return _Level
            End Function
            Private _Info As String
            Public Function GetInfo() As String
                Return _Info
            End Function
            Public Sub New(level As LogConstant.LogLevel, info As String)
                _Level = level
                _Info = info
            End Sub
        End Class

#End Region

    End Class

End Namespace
