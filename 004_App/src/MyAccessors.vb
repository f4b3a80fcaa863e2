' Reaches shared per-application objects through module functions: the running StartupApplication,
' plus the Computer, User and Log objects and a WindowFactory, each kept in its own
' ThreadSafeObjectProvider. WindowFactory builds Window instances on demand through
' Create__Instance__. That method keeps a per-thread table of window types under construction, so
' a window whose constructor asks for its own type fails instead of recursing. Dispose__Instance__
' clears a caller's reference.
Imports System.ComponentModel

<HideModuleName()>
Friend Module MyAccessors
    Private computerProvider As New Global.My.MyProject.ThreadSafeObjectProvider(Of Global.Microsoft.VisualBasic.Devices.Computer)
    Private userProvider As New Global.My.MyProject.ThreadSafeObjectProvider(Of Global.Microsoft.VisualBasic.ApplicationServices.User)
    Private windowFactoryProvider As New Global.My.MyProject.ThreadSafeObjectProvider(Of WindowFactory)
    Private logProvider As New Global.My.MyProject.ThreadSafeObjectProvider(Of Global.Microsoft.VisualBasic.Logging.Log)

    ''' <summary>
    ''' Returns Nothing when no WPF application is running, and throws InvalidCastException if the
    ''' current application is not a StartupApplication.
    ''' </summary>
    Friend Function GetApplication() As Global.App.StartupApplication
        Return CType(Global.System.Windows.Application.Current, Global.App.StartupApplication)
    End Function

    Friend Function GetComputer() As Global.Microsoft.VisualBasic.Devices.Computer
        Return computerProvider.GetInstance
    End Function

    Friend Function GetUser() As Global.Microsoft.VisualBasic.ApplicationServices.User
        Return userProvider.GetInstance
    End Function

    Friend Function GetLog() As Global.Microsoft.VisualBasic.Logging.Log
        Return logProvider.GetInstance
    End Function

    <DebuggerHidden()>
    Friend Function GetWindowFactory() As WindowFactory
        Return windowFactoryProvider.GetInstance
    End Function

    ''' <summary>
    ''' The attribute groups the project's Window-derived types under this class, with
    ''' Create__Instance__ backing each getter and Dispose__Instance__ each setter, reachable
    ''' through the named default-instance expression.
    ''' </summary>
    <MyGroupCollection("System.Windows.Window", "Create__Instance__", "Dispose__Instance__", "My.MyWpfExtenstionModule.Windows")>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend NotInheritable Class WindowFactory
        ''' <summary>
        ''' ThreadStatic gives each thread its own table, so it starts as Nothing on every thread
        ''' and is created there on first use.
        ''' </summary>
        <ThreadStatic()> Private Shared windowsBeingCreated As Hashtable

        <EditorBrowsable(EditorBrowsableState.Never)>
        <DebuggerHidden()>
        Public Sub New()
        End Sub

        <DebuggerHidden()>
        Private Shared Function Create__Instance__(Of T As {Global.System.Windows.Window, New})(instance As T) As T
            Dim result As T
            If instance Is Nothing Then
                If windowsBeingCreated IsNot Nothing Then
                    ' Finding T already in the table means this thread is inside T's own
                    ' construction, for example a window's constructor reading its own default
                    ' instance. It throws rather than recursing without end.
                    If windowsBeingCreated.ContainsKey(GetType(T)) Then
                        Throw New InvalidOperationException("")
                    End If
                Else
                    windowsBeingCreated = New Hashtable()
                End If
                windowsBeingCreated.Add(GetType(T), Nothing)
                Try
                    result = New T()
                Finally
                    windowsBeingCreated.Remove(GetType(T))
                End Try
            Else
                result = instance
            End If
            Return result
        End Function

        <DebuggerHidden()>
        Private Sub Dispose__Instance__(Of T As Global.System.Windows.Window)(ByRef instance As T)
            instance = Nothing
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Function Equals(o As Object) As Boolean
            Return MyBase.Equals(o)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Function GetHashCode() As Integer
            Return MyBase.GetHashCode()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Friend Function GetWindowType() As Type
            Return GetType(WindowFactory)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Function ToString() As String
            Return MyBase.ToString()
        End Function
    End Class
End Module
