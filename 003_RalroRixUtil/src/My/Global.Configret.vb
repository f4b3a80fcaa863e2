' Exposes the application's default settings object as My.Settings through a module whose name is
' hidden from callers.
Namespace My

    <HideModuleName(), DebuggerNonUserCode()>
    Friend Module MySettingsProperty

        <System.ComponentModel.Design.HelpKeyword("My.Settings")>
        Friend ReadOnly Property Settings() As My.MySettings
            Get
                Return My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
