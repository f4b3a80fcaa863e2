' Polls the process's main window handle every 25 ms, refreshing the process between polls, until
' a window exists. The first overload waits indefinitely; the second gives up and returns False
' after a bounded number of polls.
Namespace Util

    Public Class ProcessUtil
        Public Shared Function WaitForInputIdle(proc As Process) As Boolean
            While IntPtr.Zero.Equals(proc.MainWindowHandle)
                Using sleeper As Task = Task.Delay(25)
                    sleeper.Wait()
                End Using
                ' Refresh is required because MainWindowHandle is cached on the Process object and
                ' would otherwise never change inside the loop.
                proc.Refresh()
            End While
            Return True
        End Function


        Public Shared Function WaitForInputIdle(proc As Process, waitTime As UInt32) As Boolean
            ' The division yields a Double that is rounded up. For example, 100 gives 4 polls and
            ' 110 gives 5. A waitTime of 0 returns False at once if no window exists yet.
            Dim waitCount As Long = Math.Ceiling(waitTime / 25)
            Dim nowTime As Long = 0

            Do While IntPtr.Zero.Equals(proc.MainWindowHandle)
                If nowTime < waitCount Then
                    Using sleeper As Task = Task.Delay(25)
                        sleeper.Wait()
                    End Using
                    nowTime += 1
                    proc.Refresh()
                Else
                    Return False
                End If
            Loop

            Return True
        End Function
    End Class

End Namespace
