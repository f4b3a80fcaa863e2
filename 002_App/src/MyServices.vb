''' <summary>
''' WPF アプリケーションで利用するサービスへのアクセスを提供する
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleName()>
Friend Module MyServices

    ''' <summary>
    ''' Each holder keeps one object for the getter below it, which returns whatever that holder's
    ''' GetInstance gives.
    ''' </summary>
    Private _computer As New My.LazyHolder(Of Global.Microsoft.VisualBasic.Devices.Computer)
    Private _user As New My.LazyHolder(Of Global.Microsoft.VisualBasic.ApplicationServices.User)
    Private _windowHolder As New My.LazyHolder(Of WindowHolder)
    Private _log As New My.LazyHolder(Of Global.Microsoft.VisualBasic.Logging.Log)

    ''' <summary>
    ''' 実行中のアプリケーションを取得する
    ''' </summary>
    Friend Function GetApplication() As Global.App.RalroRixApplication
        ' DirectCast gives Nothing when there is no current application, and throws
        ' InvalidCastException when the current application is of another Application type.
        ' Startup uses this to read assembly information.
        Return DirectCast(Global.System.Windows.Application.Current, Global.App.RalroRixApplication)
    End Function

    ''' <summary>
    ''' コンピューター情報を取得する
    ''' </summary>
    Friend Function GetComputer() As Global.Microsoft.VisualBasic.Devices.Computer
        Return _computer.GetInstance()
    End Function

    ''' <summary>
    ''' ユーザー情報を取得する
    ''' </summary>
    Friend Function GetUser() As Global.Microsoft.VisualBasic.ApplicationServices.User
        Return _user.GetInstance()
    End Function

    ''' <summary>
    ''' ログを取得する
    ''' </summary>
    Friend Function GetLog() As Global.Microsoft.VisualBasic.Logging.Log
        Return _log.GetInstance()
    End Function

    ''' <summary>
    ''' ウィンドウの既定インスタンスを保持するオブジェクトを取得する
    ''' </summary>
    <Global.System.Diagnostics.DebuggerHidden()>
    Friend Function GetWindowHolder() As WindowHolder
        Return _windowHolder.GetInstance()
    End Function

    ''' <summary>
    ''' ウィンドウの既定インスタンス保持クラス
    ''' </summary>
    <Global.Microsoft.VisualBasic.MyGroupCollection("System.Windows.Window", "Create__Instance__", "Dispose__Instance__", "My.MyWpfExtenstionModule.Windows")>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    Friend NotInheritable Class WindowHolder

        ''' <summary>
        ''' ThreadStatic gives each thread its own table of window types under construction. On a
        ''' thread that has not used it yet the field is Nothing, hence the lazy creation below.
        ''' </summary>
        <Global.System.ThreadStatic()>
        Private Shared _windowBeingCreated As Global.System.Collections.Hashtable

        <Global.System.Diagnostics.DebuggerHidden()>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' MyGroupCollection on this class routes default Window instances through this method. An
        ''' existing instance is returned unchanged; otherwise a new T is built. T is marked in the
        ''' table while its constructor runs, so a constructor that reaches its own default instance
        ''' hits the ContainsKey check and gets InvalidOperationException instead of recursing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerHidden()>
        Private Shared Function Create__Instance__(Of T As {New, Global.System.Windows.Window})(ByVal instance As T) As T
            Dim result As T
            If instance Is Nothing Then
                If _windowBeingCreated IsNot Nothing Then
                    If _windowBeingCreated.ContainsKey(GetType(T)) Then
                        Throw New Global.System.InvalidOperationException("")
                    End If
                Else
                    _windowBeingCreated = New Global.System.Collections.Hashtable()
                End If
                _windowBeingCreated.Add(GetType(T), Nothing)
                Try
                    result = New T()
                Finally
                    ' Finally removes the mark even when the constructor throws, so a later access
                    ' can try again.
                    _windowBeingCreated.Remove(GetType(T))
                End Try
            Else
                result = instance
            End If
            Return result
        End Function

        <Global.System.Diagnostics.DebuggerHidden()>
        Private Sub Dispose__Instance__(Of T As Global.System.Windows.Window)(ByRef instance As T)
            ' Clearing the caller's reference lets the next access create a fresh window.
            instance = Nothing
        End Sub

        ''' <summary>
        ''' These overrides only call the base implementations; EditorBrowsable Never hides them
        ''' from IntelliSense.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Public Overrides Function Equals(ByVal o As Object) As Boolean
            Return MyBase.Equals(o)
        End Function

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Public Overrides Function GetHashCode() As Integer
            Return MyBase.GetHashCode()
        End Function

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Friend Function GetHolderType() As Global.System.Type
            Return GetType(WindowHolder)
        End Function

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Public Overrides Function ToString() As String
            Return MyBase.ToString()
        End Function
    End Class
End Module
