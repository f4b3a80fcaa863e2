' Drives a log viewer screen by filling the list of log entries on one shared view model from the
' log file the user picks. Initialize switches on all five level flags. ContentRendered loads the
' file list and selects the first file. FilterExecute rereads that file inside a processing dialog
' and keeps only entries that match every typed word and a checked level, while NoFilterExecute
' lists every entry. Deleting and copying files go through confirmation, folder and message
' dialogs raised as events.
Imports System.Windows.Controls
Imports App.Resources
Imports RalroRix.ViewModel
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Util
Imports RalroRixUtil.View.Trigger.Dialog

Public NotInheritable Class LogViewerLogic
    Inherits AbstractBusinessLogic

    ''' <summary>
    ''' The only state here: every command reads and writes this view model, which is set once in
    ''' the constructor.
    ''' </summary>
    Private logViewModel As LogViewerV2ViewModel

    Public Sub New(ByVal pViewModel As LogViewerV2ViewModel)
        logViewModel = pViewModel
    End Sub

    Public Overrides ReadOnly Property ViewModel As RalroRixUtil.ViewModel.AbstractViewModel
        Get
            Return logViewModel
        End Get
    End Property

    Public Sub Initialize(ByVal param As Object)

        ' Every level flag starts on, so the first filtered listing keeps any entry whose id
        ' belongs to one of the five levels checked in IsSelectedLogId.
        logViewModel.IsSanko = True
        logViewModel.IsJoho = True
        logViewModel.IsChuI = True
        logViewModel.IsSoteiError = True
        logViewModel.IsSystemError = True

    End Sub

    Public Sub ContentRendered(ByVal param As Object)
        ' The file list is reloaded before index 0 is set, so the first file of the new list
        ' becomes the selection.
        logViewModel.LogFiles = LogUtil.GetLogFiles
        logViewModel.SelectedIndex = 0
    End Sub

    Public Sub FilterExecute(param As Object)

        ' The list is cleared before the selection check, so with no file selected the grid ends
        ' up empty.
        logViewModel.LogList.Clear()

        If logViewModel.SelectedItem Is Nothing Then
            Return
        End If

        Dim selectedLog = DirectCast(logViewModel.SelectedItem, LogFileInfoModel)
        Dim ReadList = LogUtil.ReadLogFile(selectedLog.FileInfo)

        Dim filter As String() = Nothing
        ' Text that is empty or only spaces leaves filter as Nothing, so only the level flags
        ' decide. Splitting on single spaces keeps empty tokens: "a  b" gives "a", "" and "b", and
        ' an empty token is contained in every string, so it never filters an entry out.
        If Not String.IsNullOrEmpty(logViewModel.TextFilter) AndAlso
           Not String.Empty.Equals(logViewModel.TextFilter.Trim) Then
            filter = logViewModel.TextFilter.Split(" "c)
        End If

        'ログ一覧取得処理
        Dim processingDelegate As ProcessDelegate.ProcessingDelegate =
                                 Async Function(cancellationToken As Threading.CancellationToken,
                                                setProcessInfo As ProcessDelegate.SetProcessInfoDelegate) As Task

                                     setProcessInfo.Invoke(-1, XmlMessageUtil.GetMessageAsAid(LocalizedStrings.LocalizedText133()), False)

                                     Dim filtered As Boolean = False
                                     For i = 0 To ReadList.Count - 1

                                         Dim log As LogReadPosition = ReadList(i)
                                         ' The division is floating point, then floored. Entry 50
                                         ' of 200 reports 25, and the last entry of 200 reports
                                         ' 99, not 100.
                                         setProcessInfo.Invoke(CInt(Math.Floor(i / ReadList.Count * 100)), Nothing, False)

                                         ' The text match runs on the thread pool and is awaited
                                         ' before the next entry, so the shared filtered flag
                                         ' always belongs to the current entry when it is read
                                         ' below.
                                         Await Task.Run(Sub()
                                                            filtered = False
                                                            If filter IsNot Nothing Then

                                                                Dim readedLog = LogUtil.GetLog(log)
                                                                Dim targetSentence = New System.Text.StringBuilder()
                                                                ' The timestamp is written in front of the message,
                                                                ' so a filter word can match part of the date text
                                                                ' as well as the message.
                                                                targetSentence.Append(readedLog.CreateDate.ToString("yyyy/MM/dd HH:mm:ss ffff"))
                                                                targetSentence.Append(Space(1))
                                                                targetSentence.Append(readedLog.Message)

                                                                Dim target As String
                                                                For Each searchTarget In filter
                                                                    target = CStr(searchTarget)
                                                                    ' Any word that is missing marks the entry as
                                                                    ' filtered, so an entry is kept only if it contains
                                                                    ' every word. The loop goes on through the remaining
                                                                    ' words, but the result no longer changes.
                                                                    If Not targetSentence.ToString.Contains(target) Then
                                                                        filtered = True
                                                                    End If
                                                                Next

                                                            End If
                                                        End Sub)

                                         ' The level check applies even when no text filter was
                                         ' given.
                                         If Not filtered AndAlso IsSelectedLogId(log.Id) Then
                                             logViewModel.LogList.Add(log)
                                         End If

                                     Next

                                 End Function

        '処理実行
        RaiseLegacyShowWindowEvent(GetType(ProcessingDialog), New Object() {processingDelegate})

    End Sub

    ''' <summary>
    ''' Adds every entry of the selected file directly, with no level flags, no text filter and no
    ''' processing dialog.
    ''' </summary>
    Public Sub NoFilterExecute(ByVal param As Object)

        logViewModel.LogList.Clear()

        If logViewModel.SelectedItem Is Nothing Then
            Return
        End If

        Dim selectedLog = DirectCast(logViewModel.SelectedItem, LogFileInfoModel)
        Dim ReadList = LogUtil.ReadLogFile(selectedLog.FileInfo)

        '読み込み処理
        For i = 0 To ReadList.Count - 1
            Dim log As LogReadPosition = ReadList(i)
            logViewModel.LogList.Add(log)
        Next

    End Sub

    Public Sub LogFileRemove(ByVal param As Object)

        Dim selectedLogFile = DirectCast(logViewModel.SelectedItem, LogFileInfoModel)

        If selectedLogFile Is Nothing Then
            Return
        End If

        Dim message = XmlMessageUtil.GetMessageAsAid(MessageId.M00010MSG, selectedLogFile.FileName)
        Dim dialog As MessageYesNoDialog = New MessageYesNoDialog(DialogUtil.MessageKind.Question, message)

        ' The file is deleted only after the user confirms. On success the file list is reloaded
        ' and the first file is selected again.
        If RaiseShowDaialogEvent(dialog) Then
            If LogUtil.DeleteLog(selectedLogFile) Then
                RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Infomation, XmlMessageUtil.GetMessageAsAid(MessageId.I00014HEL)))
                logViewModel.LogFiles = LogUtil.GetLogFiles
                logViewModel.SelectedIndex = 0
            Else
                RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Error, XmlMessageUtil.GetMessageAsAid(MessageId.E00061HELSYS)))
            End If
        End If

        Return

    End Sub

    Public Sub LogCopy(param As Object)

        Dim selectedLogFile = DirectCast(logViewModel.SelectedItem, LogFileInfoModel)

        If selectedLogFile Is Nothing Then
            Return
        End If

        Dim initialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim dialog As FolderOpenDialog = New FolderOpenDialog(DialogUtil.OpenFolderDialogKind.Save, initialDirectory)

        If RaiseShowDaialogEvent(dialog) Then

            'コピー処理
            Dim copyToPath As String = dialog.GetSelectItems(Of String)()(0)
            ' Both paths are lowercased, so a folder that differs from the log's own folder only
            ' by letter case counts as the same folder and the copy is refused.
            Dim directoryName = IO.Path.GetDirectoryName(selectedLogFile.FileInfo.FullName).ToLower
            Dim copyToDirectoryName = copyToPath.ToLower
            Dim saveFilePath As String = IO.Path.Combine(copyToPath, IO.Path.GetFileName(selectedLogFile.FileInfo.FullName))

            If directoryName.Equals(copyToDirectoryName) Then
                RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Error, XmlMessageUtil.GetMessageAsAid(MessageId.E00063HELSYS)))
            Else
                Try
                    ' The true argument overwrites any file with the same name in the target
                    ' folder. Any exception during the copy shows the error dialog instead.
                    selectedLogFile.FileInfo.CopyTo(saveFilePath, True)
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Infomation, XmlMessageUtil.GetMessageAsAid(MessageId.I00010HEL)))
                Catch
                    RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Error, XmlMessageUtil.GetMessageAsAid(MessageId.E00062HELSYS)))
                End Try
            End If
            Return
        End If

    End Sub

    Public Sub LoadingRow(ByVal param As Object)

        Dim eventArgs As DataGridRowEventArgs = DirectCast(param, DataGridRowEventArgs)
        ' Row headers are one-based: the row at index 0 shows "1".
        eventArgs.Row.Header = (eventArgs.Row.GetIndex + 1).ToString

    End Sub

    Public Sub WindowClose(param As Object)

        '画面終了処理イベント通知
        RaiseCloseWindowEvent()

    End Sub

    ''' <summary>
    ''' Returns True as soon as the id is listed under any level whose flag is on: IsSanko maps to
    ''' TraceInfo, IsJoho to Info, IsChuI to Caution, IsSoteiError to Warn and IsSystemError to
    ''' Fatal. An id listed under no checked level returns False.
    ''' </summary>
    Private Function IsSelectedLogId(ByVal pLogId As LogEntryModel.LogId) As Boolean

        Dim levelDic = LogEntryModel.LogLevelDictionary
        If logViewModel.IsSanko AndAlso
           levelDic(LogConstant.LogLevel.TraceInfo).Contains(pLogId) Then
            Return True
        End If

        If logViewModel.IsJoho AndAlso
           levelDic(LogConstant.LogLevel.Info).Contains(pLogId) Then
            Return True
        End If

        If logViewModel.IsChuI AndAlso
           levelDic(LogConstant.LogLevel.Caution).Contains(pLogId) Then
            Return True
        End If

        If logViewModel.IsSoteiError AndAlso
           levelDic(LogConstant.LogLevel.Warn).Contains(pLogId) Then
            Return True
        End If

        If logViewModel.IsSystemError AndAlso
           levelDic(LogConstant.LogLevel.Fatal).Contains(pLogId) Then
            Return True
        End If

        Return False

    End Function

End Class
