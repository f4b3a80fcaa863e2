''' <summary>
''' プログラムの設定(RalroRix.MySettings)への入口。AppInfo(DebugMode, IsStoreApp)、Settings(Language ほか)、
''' ViewModelSizePool(画面の大きさ: 設定名 MainWindowSize / ArchiveViewerSize で引く)はどれも同じ設定を指す。
''' </summary>
Friend NotInheritable Class AppContext
    ''' <summary>
    ''' All three properties return the same MySettings.Default instance, as does My.Settings below,
    ''' so a change made through one is seen through all.
    ''' </summary>
    Public Shared ReadOnly Property Settings As RalroRix.MySettings
        Get
            Return RalroRix.MySettings.Default
        End Get
    End Property

    Public Shared ReadOnly Property AppInfo As RalroRix.MySettings
        Get
            Return RalroRix.MySettings.Default
        End Get
    End Property

    Public Shared ReadOnly Property ViewModelSizePool As RalroRix.MySettings
        Get
            Return RalroRix.MySettings.Default
        End Get
    End Property
End Class

Namespace My
    <HideModuleName()>
    Friend Module MySettingsProperty
        ''' <summary>
        ''' Lets code use My.Settings for the same MySettings.Default instance that AppContext
        ''' returns.
        ''' </summary>
        Friend ReadOnly Property Settings As RalroRix.MySettings
            Get
                Return RalroRix.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

Namespace My.Resources
    <HideModuleName()>
    Friend Module AppResources
        ''' <summary>まとめて圧縮・展開のヘルプページ</summary>
        Friend ReadOnly Property CollectivelyMessageWeb As String
            Get
                ' BusinessLogicHost.WebHelp opens this page only after the user confirms the
                ' Yes/No dialog.
                Return "https://www.author.example/script/CollectivelyME"
            End Get
        End Property
    End Module
End Namespace
