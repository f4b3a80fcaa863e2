Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.Setting

Namespace Util
    ''' <summary>
    ''' The program's log. Each process writes its own file "&lt;prefix&gt;.yyyyMMddHHmmssfff" (e.g.
    ''' ApplicationLog.20191014100555001) in the log folder; each line of it is one LogFileDataModel
    ''' written by XmlSerializer, carrying the entry's security code. Entries created as not visible
    ''' are not written. Log files older than ExecuteFileConfig.StoragePeriodOfTheLog days are
    ''' deleted when the log starts.
    ''' </summary>
    Public Class LogUtil
        Public Const LOG_FILE_PREFIX As String = "ApplicationLog"
        Private Const FILE_DATE_FORMAT As String = "yyyyMMddHHmmssfff"
        Private Const LINE_END As Byte = 10

        Private Shared ReadOnly _serializer As New XmlSerializer(GetType(LogFileDataModel))
        ''' <summary>Guards the log file, the folder settings and the read cache.</summary>
        Private Shared ReadOnly _fileLock As New Object
        ''' <summary>Guards _pending, the chain of writes AddLog has queued.</summary>
        Private Shared ReadOnly _queueLock As New Object
        Private Shared _pending As Task = Task.CompletedTask
        Private Shared _folder As String
        Private Shared _prefix As String
        Private Shared _currentFile As String
        Private Shared _writer As FileStream
        ''' <summary>The file last read by ReadLogFile, which GetLog reads from.</summary>
        Private Shared _readData As Byte()

        ''' <summary>
        ''' Starts a new log file in logFolder (Nothing: the user's local program data folder) named
        ''' after filePrefix (Nothing: ApplicationLog), and deletes the expired ones. A process that
        ''' logs without calling it gets the defaults.
        ''' </summary>
        Public Shared Sub Initialize(logFolder As String, filePrefix As String)
            WaitPending()
            SyncLock _fileLock
                Start(logFolder, filePrefix)
            End SyncLock
        End Sub

        ''' <summary>Initialize without waiting for the queue; runs under _fileLock.</summary>
        Private Shared Sub Start(logFolder As String, filePrefix As String)
            CloseWriter()
            _folder = If(logFolder, Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "RalroRix", "Log"))
            _prefix = If(filePrefix, LOG_FILE_PREFIX)
            _currentFile = Path.Combine(_folder, _prefix & "." & DateTime.Now.ToString(FILE_DATE_FORMAT, CultureInfo.InvariantCulture))
            Dim period As Integer = ExecuteFileConfig.GetInstance().StoragePeriodOfTheLog
            If period > 0 Then
                For Each info In ListLogFiles()
                    If info.FileNameDate < DateTime.Now.AddDays(-period) Then
                        Try
                            info.FileInfo.Delete()
                        Catch ex As IOException
                            ' still open in another running process: left for a later start
                        Catch ex As UnauthorizedAccessException
                        End Try
                    End If
                Next
            End If
        End Sub

        ''' <summary>Queues the entry; it is written in order on a worker thread.</summary>
        Public Shared Sub AddLog(entry As LogEntryModel)
            Enqueue(entry)
        End Sub

        ''' <summary>Writes the entry (after those queued before it) before returning.</summary>
        Public Shared Sub AddLogSync(entry As LogEntryModel)
            Enqueue(entry).GetAwaiter().GetResult()
        End Sub

        ''' <summary>Writes what is queued and closes the log file.</summary>
        Public Shared Sub ReleaseLogFile()
            WaitPending()
            SyncLock _fileLock
                CloseWriter()
            End SyncLock
        End Sub

        ''' <summary>The log files in the log folder, newest first.</summary>
        Public Shared Function GetLogFiles() As List(Of LogFileInfoModel)
            SyncLock _fileLock
                EnsureInitialized()
                Return ListLogFiles()
            End SyncLock
        End Function

        ''' <summary>
        ''' Where each entry of the file starts, in file order (Counter from 1). A file holding a
        ''' line that is not a log entry with a security code is not the program's log and gives an
        ''' empty list. GetLog then reads entries from this file.
        ''' </summary>
        Public Shared Function ReadLogFile(file As FileInfo) As List(Of LogReadPosition)
            WaitPending()
            Dim data As Byte()
            Using stream As New FileStream(file.FullName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
                data = New Byte(CInt(stream.Length) - 1) {}
                Dim read As Integer = 0
                While read < data.Length
                    Dim n As Integer = stream.Read(data, read, data.Length - read)
                    If n = 0 Then Exit While
                    read += n
                End While
            End Using
            Dim result As New List(Of LogReadPosition)
            Dim start As Integer = 0
            Dim lineEnd As Integer = Array.IndexOf(data, LINE_END, start)
            ' A last line without its line end is still being written and is left out.
            While lineEnd >= 0
                Dim model As LogFileDataModel = ParseLine(data, start, lineEnd)
                If model Is Nothing Then
                    Return New List(Of LogReadPosition)
                End If
                result.Add(New LogReadPosition With {.Postion = start, .Level = model.Level, .Id = CType(model.Id, LogEntryModel.LogId), .Counter = result.Count + 1})
                start = lineEnd + 1
                lineEnd = Array.IndexOf(data, LINE_END, start)
            End While
            SyncLock _fileLock
                _readData = data
            End SyncLock
            Return result
        End Function

        ''' <summary>
        ''' The entry at the position, from the file last read by ReadLogFile. Its IsAlter tells
        ''' whether the stored security code still matches.
        ''' </summary>
        Public Shared Function GetLog(position As LogReadPosition) As LogEntryModel
            Dim data As Byte()
            SyncLock _fileLock
                data = _readData
            End SyncLock
            Dim start As Integer = CInt(position.Postion)
            Return New LogEntryModel(ParseLine(data, start, Array.IndexOf(data, LINE_END, start)))
        End Function

        ''' <summary>
        ''' Deletes a log file. The file this process is writing is refused, and so is one that
        ''' cannot be deleted; both return False.
        ''' </summary>
        Public Shared Function DeleteLog(logFile As LogFileInfoModel) As Boolean
            SyncLock _fileLock
                If logFile.IsCurrentLog OrElse logFile.FileInfo.FullName.Equals(_currentFile) Then
                    Return False
                End If
                Try
                    logFile.FileInfo.Delete()
                    Return True
                Catch ex As IOException
                    Return False
                Catch ex As UnauthorizedAccessException
                    Return False
                End Try
            End SyncLock
        End Function

        Private Shared Function Enqueue(entry As LogEntryModel) As Task
            SyncLock _queueLock
                _pending = _pending.ContinueWith(Sub(previous) WriteEntry(entry), TaskScheduler.Default)
                Return _pending
            End SyncLock
        End Function

        ''' <summary>
        ''' Waits for the queued writes. A failed queued write has no caller left to tell, so its
        ''' error is not raised here.
        ''' </summary>
        Private Shared Sub WaitPending()
            Dim last As Task
            SyncLock _queueLock
                last = _pending
            End SyncLock
            DirectCast(last, IAsyncResult).AsyncWaitHandle.WaitOne()
        End Sub

        Private Shared Sub WriteEntry(entry As LogEntryModel)
            If Not entry.IsVisible Then
                Return
            End If
            Dim settings As New XmlWriterSettings With {
                .OmitXmlDeclaration = True,
                .Indent = False,
                .NewLineHandling = NewLineHandling.None
            }
            Dim text As New StringBuilder()
            Using writer As XmlWriter = XmlWriter.Create(text, settings)
                _serializer.Serialize(writer, entry.CreateLogFileDataModel())
            End Using
            ' Line breaks inside values become character references, so one entry stays one line.
            text.Replace(vbCr, "&#xD;").Replace(vbLf, "&#xA;").Append(ChrW(LINE_END))
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(text.ToString())
            SyncLock _fileLock
                EnsureInitialized()
                If _writer Is Nothing Then
                    Directory.CreateDirectory(_folder)
                    _writer = New FileStream(_currentFile, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                End If
                _writer.Write(bytes, 0, bytes.Length)
                _writer.Flush()
            End SyncLock
        End Sub

        ''' <summary>One line as a log entry, or Nothing when it is none or has no security code.</summary>
        Private Shared Function ParseLine(data As Byte(), start As Integer, lineEnd As Integer) As LogFileDataModel
            Dim model As LogFileDataModel
            Try
                Using reader As New StringReader(Encoding.UTF8.GetString(data, start, lineEnd - start))
                    model = TryCast(_serializer.Deserialize(reader), LogFileDataModel)
                End Using
            Catch ex As InvalidOperationException
                Return Nothing
            End Try
            If model Is Nothing OrElse String.IsNullOrEmpty(model.SecurityCode) Then
                Return Nothing
            End If
            Return model
        End Function

        Private Shared Sub EnsureInitialized()
            If _folder Is Nothing Then
                Start(Nothing, Nothing)
            End If
        End Sub

        Private Shared Sub CloseWriter()
            If _writer IsNot Nothing Then
                _writer.Dispose()
                _writer = Nothing
            End If
        End Sub

        Private Shared Function ListLogFiles() As List(Of LogFileInfoModel)
            Dim result As New List(Of LogFileInfoModel)
            If Not Directory.Exists(_folder) Then
                Return result
            End If
            For Each file As String In Directory.GetFiles(_folder, _prefix & ".*")
                Dim fileDate As DateTime
                If DateTime.TryParseExact(Path.GetExtension(file).TrimStart("."c), FILE_DATE_FORMAT, CultureInfo.InvariantCulture, DateTimeStyles.None, fileDate) Then
                    result.Add(New LogFileInfoModel With {.FileNameDate = fileDate, .FileInfo = New FileInfo(file), .IsCurrentLog = file.Equals(_currentFile)})
                End If
            Next
            Return result.OrderByDescending(Function(f) f.FileNameDate).ToList()
        End Function
    End Class
End Namespace
