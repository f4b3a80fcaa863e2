Option Strict On
Option Explicit On
Option Infer On

Imports System.Windows
Imports RalroRixUtil
Imports RalroRixUtil.Util

Namespace App
Partial Public NotInheritable Class StartupApplication
    Inherits System.Windows.Application

    Private Sub App_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
        ' Runs first at startup so profiling covers as much early JIT work as possible.
        ThreadUtil.EnableMulticoreJit(My.Application.Info.AssemblyName)
    End Sub

End Class
End Namespace
