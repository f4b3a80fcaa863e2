' Simulates a key press by building a KeyDown event with timestamp zero for each current
' presentation source and pushing it through the input manager.
Imports System.Windows
Imports System.Windows.Input

Public NotInheritable Class KeyDownBroadcaster

    Public Shared Sub BroadcastKeyDown(Key As Key)

        For Each pSource As PresentationSource In PresentationSource.CurrentSources
            Dim keyEventArg As New KeyEventArgs(Keyboard.PrimaryDevice, pSource, 0, Key)
            keyEventArg.RoutedEvent = UIElement.KeyDownEvent
            InputManager.Current.ProcessInput(keyEventArg)

        Next

    End Sub
End Class
