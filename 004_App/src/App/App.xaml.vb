' Enables a multicore JIT profile named after this application's assembly, so later startups can
' compile methods in the background. The constructor and the Startup handler make the same call.
' Both reach the application through GetApplication, which casts Application.Current to this
' class.
Imports System.Windows
Imports RalroRixUtil
Imports RalroRixUtil.Util

Namespace App
    Public NotInheritable Class StartupApplication
        Inherits Application

        Public Sub New()
            'マルチコア用のJITプロファイルを有効にする
            RalroRixUtil.Util.ThreadUtil.EnableMulticoreJit(GetApplication().GetAssemblyInfo().AssemblyName)
        End Sub

        Private Sub App_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
            ThreadUtil.EnableMulticoreJit(GetApplication().GetAssemblyInfo().AssemblyName)
        End Sub

        <DebuggerHidden()>
        Friend Function GetAssemblyInfo() As Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
            Return New Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(Global.System.Reflection.Assembly.GetExecutingAssembly())
        End Function
    End Class
End Namespace
