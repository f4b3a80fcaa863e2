' Raises an event asking subscribers to open a window of a given type. It returns whatever view
' model the handlers left on the shared event arguments.
Imports RalroRixUtil.Model.EventArg
Imports RalroRixUtil.ViewModel

''' <summary>
''' 窗体服务，负责新建窗体
''' </summary>
Public NotInheritable Class WindowNavigator
    Public Event ShowWindowEvent As EventHandler(Of ShowWindowEventArgs)
    Public Function RaiseShowWindow(ByVal windowType As Type) As AbstractViewModel
        Dim windowInfo As New ShowWindowEventArgs(windowType, Nothing)
        RaiseEvent ShowWindowEvent(Me, windowInfo)
        Return windowInfo.ViewModel
    End Function

End Class
