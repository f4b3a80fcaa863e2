' Shows a modal progress dialog that starts a caller-supplied asynchronous process once its
' content has rendered. The process receives a cancellation token and a report callback. The
' callback marshals each report onto the UI thread to update the detail text, the progress bar,
' the Windows taskbar progress and the Cancel button. Loaded creates the blink timer that
' ContentRendered then starts, so the status text alternates colour every second while work runs.
' Any exception is kept for the caller to read through GetError after the dialog closes.
Imports System.Windows
Imports System.Windows.Media
Imports System.Windows.Threading
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports RalroRixUtil.Model

Namespace App.Resources

    ''' <summary>
    ''' 処理中ダイアログ
    ''' </summary>
    Public NotInheritable Class ProcessDialogView

        ''' <summary>
        ''' Shared by the process and the Cancel button; cancelling only signals this token and does
        ''' not stop the work directly.
        ''' </summary>
        Private _cancellationTokenSource As System.Threading.CancellationTokenSource
        Private _processing As ProcessDelegate.ProcessingDelegate
        ''' <summary>
        ''' Stays Nothing unless the process throws.
        ''' </summary>
        Private _error As Exception
        Private _blinkTimer As DispatcherTimer
        Private ReadOnly _normalBrush As Brush = Brushes.Black
        Private ReadOnly _highlightBrush As Brush = Brushes.Cyan
        Private _isHighlighted As Boolean

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="processing">実行する処理</param>
        Public Sub New(ByVal processing As ProcessDelegate.ProcessingDelegate)
            InitializeComponent()
            _isHighlighted = False
            _cancellationTokenSource = New System.Threading.CancellationTokenSource()
            _processing = processing
            _error = Nothing
        End Sub

        ''' <summary>
        ''' 処理中に発生した例外
        ''' </summary>
        Public Function GetError() As Exception
            Return _error
        End Function

        Private Sub Window_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles Me.Loaded
            RalroRixUtil.Util.FormUtil.EnableCloseButton(Me, False)
            ' Ticks on the dispatcher thread, so BlinkTimer_Tick can touch StatusText directly.
            _blinkTimer = New DispatcherTimer(DispatcherPriority.Normal)
            _blinkTimer.Interval = New TimeSpan(0, 0, 1)
            AddHandler _blinkTimer.Tick, AddressOf BlinkTimer_Tick
            ' Starts highlighted, so the first tick switches the text to the normal brush.
            StatusText.Foreground = _highlightBrush
            _isHighlighted = True
        End Sub

        Private Async Sub Window_ContentRendered(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ContentRendered
            _blinkTimer.Start()
            Try
                ' The report callback takes a percent, a message and a flag that says whether
                ' cancelling is allowed.
                Await _processing(_cancellationTokenSource.Token,
                    Sub(percent As Integer?, message As String, enableClose As Boolean)
                        ' Reports may come from worker threads, and BeginInvoke queues each update
                        ' on the UI thread without blocking the reporter.
                        Me.Dispatcher.BeginInvoke(
                            Sub()
                                If message IsNot Nothing Then
                                    DetailText.Text = message
                                End If
                                ' A percent of Nothing leaves the bar as it is, and a negative one
                                ' makes it indeterminate. A percent of 40 sets the bar to 40 and
                                ' the taskbar to 40 of 100.
                                If percent.HasValue Then
                                    If percent < 0 Then
                                        ProgressBar.IsIndeterminate = True
                                        SetTaskbarProgressState(TaskbarProgressBarState.Indeterminate)
                                    Else
                                        ProgressBar.IsIndeterminate = False
                                        ProgressBar.Value = percent.Value
                                        SetTaskbarProgressState(TaskbarProgressBarState.Normal)
                                        SetTaskbarProgressValue(percent.Value)
                                    End If
                                End If
                                ' After a cancel request the button stays disabled, even if a
                                ' report allows closing.
                                If Not _cancellationTokenSource.IsCancellationRequested Then
                                    CancelButton.IsEnabled = enableClose
                                End If
                            End Sub)
                    End Sub)
            Catch ex As Exception
                ' The exception is stored and not rethrown, so the window still closes normally.
                _error = ex
            Finally
                ' Stopping in Finally halts the blinking on both success and failure.
                _blinkTimer.Stop()
            End Try
            Me.Close()
        End Sub

        Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles CancelButton.Click
            _cancellationTokenSource.Cancel()
            CancelButton.IsEnabled = False
        End Sub

        Private Sub Window_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
            SetTaskbarProgressState(TaskbarProgressBarState.NoProgress)
        End Sub

        Private Sub BlinkTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
            If _isHighlighted Then
                StatusText.Foreground = _normalBrush
            Else
                StatusText.Foreground = _highlightBrush
            End If
            _isHighlighted = Not _isHighlighted
        End Sub

        Private Sub SetTaskbarProgressState(ByVal state As TaskbarProgressBarState)
            TaskbarManager.Instance.SetProgressState(state)
        End Sub

        Private Sub SetTaskbarProgressValue(ByVal value As Integer)
            ' The maximum of 100 matches the percent scale used for ProgressBar.
            TaskbarManager.Instance.SetProgressValue(value, 100)
        End Sub

    End Class

End Namespace
