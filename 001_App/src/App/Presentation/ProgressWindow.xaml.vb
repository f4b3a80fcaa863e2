' Modal progress dialog that runs a caller-supplied async job. The job starts once the window's
' content has rendered, and it receives a cancellation token and a progress callback. The callback
' posts its updates to the UI thread: the message text, the progress bar, the taskbar progress and
' the Cancel button. While the job runs, the status label blinks once per second. Any exception
' from the job is kept for GetError instead of being rethrown, and the window closes itself when
' the job ends.
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows
Imports System.Windows.Media
Imports System.Windows.Threading
Imports Microsoft.WindowsAPICodePack.Taskbar

Namespace App.Presentation
    Partial Public NotInheritable Class ProgressWindow
        Inherits System.Windows.Window

        Public Delegate Function WorkCallback(token As CancellationToken, report As ProgressCallback) As Task
        ''' <summary>
        ''' A Nothing progress leaves the bar unchanged, a negative value makes it indeterminate,
        ''' and any other value is shown out of 100 on the taskbar. A Nothing message keeps the
        ''' current text.
        ''' </summary>
        Public Delegate Sub ProgressCallback(progress As Integer?, message As String, cancelEnabled As Boolean)

        Private cancellation As CancellationTokenSource
        Private work As WorkCallback
        ''' <summary>
        ''' The caller reads this through GetError after the window closes. It also catches
        ''' OperationCanceledException, so a job that throws on cancellation is reported here.
        ''' </summary>
        Private lastError As Exception
        Private blinkTimer As DispatcherTimer
        Private ReadOnly normalBrush As Brush = Brushes.Black
        Private ReadOnly highlightBrush As Brush = Brushes.Cyan
        Private isHighlighted As Boolean

        Public Sub New(job As WorkCallback)
            InitializeComponent()
            isHighlighted = False
            cancellation = New CancellationTokenSource()
            work = job
            lastError = Nothing
        End Sub

        Public Function GetError() As Exception
            Return lastError
        End Function

        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            RalroRixUtil.Util.FormUtil.EnableCloseButton(Me, False)
            ' The timer is created here but started only in ContentRendered. The label starts cyan
            ' and isHighlighted starts False, so the first tick sets cyan again and the second
            ' tick turns it black.
            blinkTimer = New DispatcherTimer(DispatcherPriority.Normal)
            blinkTimer.Interval = New TimeSpan(0, 0, 1)
            AddHandler blinkTimer.Tick, Sub(timerSender As Object, timerArgs As EventArgs)
                                            If isHighlighted Then
                                                statusLabel.Foreground = normalBrush
                                            Else
                                                statusLabel.Foreground = highlightBrush
                                            End If
                                            isHighlighted = Not isHighlighted
                                        End Sub
            statusLabel.Foreground = highlightBrush
        End Sub

        ''' <summary>
        ''' Starting in ContentRendered means the window is visible before the job begins. Finally
        ''' stops the blinking whether the job succeeds or throws, and Close follows in both cases.
        ''' </summary>
        Private Async Sub Window_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
            blinkTimer.Start()
            Try
                Await work.Invoke(cancellation.Token, New ProgressCallback(AddressOf ReportProgress))
            Catch ex As Exception
                lastError = ex
            Finally
                blinkTimer.Stop()
            End Try
            Close()
        End Sub

        Private Sub CancelButton_Click(sender As Object, e As RoutedEventArgs) Handles cancelButton.Click
            ' Cancel only signals the token, and the job must observe it. Once requested,
            ' ReportProgress no longer re-enables the button.
            cancellation.Cancel()
            cancelButton.IsEnabled = False
        End Sub

        Private Sub Window_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
            ' The taskbar indicator is reset on close, so it does not keep showing progress after
            ' the dialog is gone.
            SetTaskbarState(TaskbarProgressBarState.NoProgress)
        End Sub

        Private Sub SetTaskbarState(state As TaskbarProgressBarState)
            TaskbarManager.Instance.SetProgressState(state)
        End Sub

        Private Sub SetTaskbarProgress(value As Integer)
            ' The maximum is fixed at 100, so callers report progress as a percentage.
            TaskbarManager.Instance.SetProgressValue(value, 100)
        End Sub

        Private Sub ReportProgress(progress As Integer?, message As String, cancelEnabled As Boolean)
            ' BeginInvoke lets the job report from any thread; the update runs later on the UI
            ' thread, not before this call returns.
            Me.Dispatcher.BeginInvoke(Sub()
                                          If message IsNot Nothing Then
                                              messageTextBlock.Text = message
                                          End If
                                          If progress.HasValue Then
                                              ' For example, -1 shows an indeterminate bar and
                                              ' taskbar, while 40 sets the bar to 40 and the
                                              ' taskbar to 40 of 100.
                                              If progress < 0 Then
                                                  taskProgressBar.IsIndeterminate = True
                                                  SetTaskbarState(TaskbarProgressBarState.Indeterminate)
                                              Else
                                                  taskProgressBar.IsIndeterminate = False
                                                  taskProgressBar.Value = progress.Value
                                                  SetTaskbarState(TaskbarProgressBarState.Normal)
                                                  SetTaskbarProgress(progress.Value)
                                              End If
                                          End If
                                          ' This check stops a later report from re-enabling
                                          ' Cancel after the user has already pressed it.
                                          If Not cancellation.IsCancellationRequested Then
                                              cancelButton.IsEnabled = cancelEnabled
                                          End If
                                      End Sub)
        End Sub
    End Class
End Namespace
