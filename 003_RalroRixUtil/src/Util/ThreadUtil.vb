Imports System.IO
Imports System.Management
Imports System.Runtime
Imports System.Threading

Namespace Util
    Public Class ThreadUtil
        Private Shared ReadOnly _random As New Random()

        ''' <summary>
        ''' Turns on multicore JIT with a profile kept per user under the program's data folder.
        ''' profileName Nothing uses the process name.
        ''' </summary>
        Public Shared Sub EnableMulticoreJit(profileName As String)
            Dim root As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "RalroRix", "Jit")
            Directory.CreateDirectory(root)
            ProfileOptimization.SetProfileRoot(root)
            ProfileOptimization.StartProfile(If(profileName, Process.GetCurrentProcess().ProcessName & ".jit"))
        End Sub

        Public Shared Function CountCpuLogicalCore() As Integer
            Return Environment.ProcessorCount
        End Function

        ''' <summary>
        ''' The physical cores of all processors, from WMI (Win32_Processor.NumberOfCores).
        ''' </summary>
        Public Shared Function CountCpuPhysicalCore() As Integer
            Dim cores As Integer = 0
            Using searcher As New ManagementObjectSearcher("SELECT NumberOfCores FROM Win32_Processor")
                For Each item As ManagementBaseObject In searcher.Get()
                    cores += CInt(item("NumberOfCores"))
                Next
            End Using
            Return cores
        End Function

        ''' <summary>
        ''' Completes when every thread of the list has ended, without blocking the caller.
        ''' </summary>
        Public Shared Function WaitThreadCompletion(threads As List(Of Thread)) As Task
            Return Task.Run(Sub()
                                For Each t As Thread In threads
                                    t.Join()
                                Next
                            End Sub)
        End Function

        ''' <summary>
        ''' Sleeps 1 to 50 ms, so that threads retrying the same thing do not retry in step.
        ''' </summary>
        Public Shared Sub RandomSleep()
            Dim wait As Integer
            SyncLock _random
                wait = _random.Next(1, 51)
            End SyncLock
            Thread.Sleep(wait)
        End Sub
    End Class
End Namespace
