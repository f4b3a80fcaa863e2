Imports System.Windows
Imports App.Resources
Imports CommunicationCommon
Imports CommunicationCommon.Model
Imports RalroRix.UtilUtilClass
Imports RalroRix.ViewModel
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.DataSet
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util
Imports RalroRixUtil.View.Trigger.Dialog
Imports RalroRixUtil.ViewModel

''' <summary>
''' メイン画面(MainWindowV2ViewModel)のビジネスロジック。解凍・フォルダー圧縮・ファイル圧縮の各タブの
''' ビジネスロジックを持ち、タブのコマンドと依存関係プロパティの変更をそれぞれのタブへ渡す。
''' タブのロジックは画面スレッドの同期コンテキストを取るため、画面スレッドで作ること。
''' </summary>
Public NotInheritable Class BusinessLogicHost
    Inherits AbstractBusinessLogic

    Private ReadOnly _viewModel As MainWindowV2ViewModel

    ''' <summary>
    ''' Each tab logic is created once in New and never replaced; GetCommandLogic hands them out by
    ''' the identity of the tab's view model.
    ''' </summary>
    Public ReadOnly Property ExtractLogic As ExtractBusinessLogic
    Public ReadOnly Property CompressLogic As CompressTabBusinessLogic
    Public ReadOnly Property FileCompLogic As CompressTabLogic

    ''' <summary>
    ''' シリアルキーによる他プロセスからの要求の受付状態(Initializeで取得)
    ''' </summary>
    Public ReadOnly Property InterProcessStatus As CommunicationConst.InterProcessStatus = CommunicationConst.InterProcessStatus.NG

    ''' <summary>
    ''' タブのViewModelはViewModelの作成中に作られるので、ここで揃っている。
    ''' </summary>
    Public Sub New(viewModel As MainWindowV2ViewModel)
        _viewModel = viewModel
        ' SettingUtil receives the same MySettings.Default instance that Initialize and Closed
        ' read and write.
        SettingUtil.Initialize(RalroRix.MySettings.Default)
        MultiLanguageUtil.Initialize()
        ' Each tab logic wraps exactly one tab view model of the main view model.
        ExtractLogic = New ExtractBusinessLogic(viewModel.ExtractTab)
        CompressLogic = New CompressTabBusinessLogic(viewModel.CompressTab)
        FileCompLogic = New CompressTabLogic(viewModel.FileCompTab)
    End Sub

    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return _viewModel
        End Get
    End Property

#Region "タブへの振り分け"
    Public Overrides Function GetCommandLogic(viewModel As AbstractViewModel) As AbstractBusinessLogic
        ' Matches by reference (Is), not by type. Any other view model, including the main one or
        ' Nothing from a failed TryCast, is handled by this host.
        If viewModel Is _viewModel.ExtractTab Then
            Return ExtractLogic
        ElseIf viewModel Is _viewModel.CompressTab Then
            Return CompressLogic
        ElseIf viewModel Is _viewModel.FileCompTab Then
            Return FileCompLogic
        End If
        Return Me
    End Function

    Public Overrides Sub DependencyPropertyChangedEventRedirect(sender As DependencyObject, e As DependencyPropertyChangedEventArgs)
        Dim logic = GetCommandLogic(TryCast(sender, AbstractViewModel))
        ' Changes on the main view model are not forwarded, because passing them to Me would call
        ' this same method again without end.
        If logic IsNot Me Then
            logic.DependencyPropertyChangedEventRedirect(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' どのコマンドの後でも、選ばれているタブのヒント行と解凍の可否を更新する
    ''' </summary>
    Public Overrides Sub ExecAfterProcess()
        ' All three tabs update after any command, not only the selected one, in the order
        ' extract, folder compress, file compress.
        ExtractLogic.ExecAfterProcess()
        CompressLogic.ExecAfterProcess()
        FileCompLogic.ExecAfterProcess()
    End Sub
#End Region

#Region "シリアルキー"
    ''' <summary>
    ''' シリアルキーの取得状態: 本プログラムのライセンス(StoreLicenseUtil)があればOK
    ''' </summary>
    Public Function GetSerialNo() As CommunicationConst.InterProcessStatus
        ' Only StoreAppLicenseOk yields OK; every other AppType yields NG.
        If StoreLicenseUtil.GetHasLicense() = StoreLicenseUtil.AppType.StoreAppLicenseOk Then
            Return CommunicationConst.InterProcessStatus.OK
        End If
        Return CommunicationConst.InterProcessStatus.NG
    End Function

    Public Function GetInterProcessStatus() As CommunicationConst.InterProcessStatus
        ' Returns the value cached by Initialize or LicensePurchase, without a fresh license
        ' check.
        Return InterProcessStatus
    End Function
#End Region

#Region "他プロセスからの要求"
    ''' <summary>
    ''' 他プロセスからの要求を受け持つタブへ渡す(展開 → 解凍タブ、フォルダーだけの圧縮 → フォルダー圧縮タブ、
    ''' それ以外の圧縮 → ファイル圧縮タブ)。そのタブのシリアルキーの状態がOKでなければ受け付けない。
    ''' </summary>
    ''' <returns>受け付けたらTrue</returns>
    Public Function ReceiveCommunication(model As CommunicationModel) As Boolean
        ' Extract requests go to the extract tab. Otherwise, if every path is an existing
        ' directory, the request goes to the folder tab; anything else goes to the file tab. For
        ' example, {C:\a, C:\b.txt} has a file, so it goes to the file tab, while an empty list
        ' passes TrueForAll and goes to the folder tab.
        If model.SendData = CommunicationModel.DataType.Extract Then
            ' Checks the receiving tab's own status, not this host's InterProcessStatus, and
            ' returns False before the tab is handed the request.
            If ExtractLogic.GetInterProcessStatus() <> CommunicationConst.InterProcessStatus.OK Then
                Return False
            End If
            ExtractLogic.SendCommunication(model)
        ElseIf model.FileOrFolderList.TrueForAll(AddressOf IO.Directory.Exists) Then
            If CompressLogic.GetInterProcessStatus() <> CommunicationConst.InterProcessStatus.OK Then
                Return False
            End If
            CompressLogic.StartCompressOnUi(model)
        Else
            If FileCompLogic.GetInterProcessStatus() <> CommunicationConst.InterProcessStatus.OK Then
                Return False
            End If
            FileCompLogic.AddFilesFromCommunication(model)
        End If
        Return True
    End Function
#End Region

#Region "コマンド"
    ''' <summary>
    ''' 設定とマスターデータを読み込み、各タブを初期化する
    ''' </summary>
    Public Sub Initialize(param As Object)
        ' The master data set is built only when DataSetUtil holds none yet; later calls reuse it.
        If DataSetUtil.GetDataSet() Is Nothing Then
            DataSetUtil.CreateMastaerData(New DataGridDataSet())
        End If
        Dim master = DataSetUtil.GetDataSet()
        ' The lookup tables are filled before the tab logics initialize at the end of this method.
        DataTableCopyUtil.CopyTable(master.dtExtractStatus, _viewModel.ExtractStatus)
        DataTableCopyUtil.CopyTable(master.dtCodePage, _viewModel.CodePage)
        DataTableCopyUtil.CopyTable(master.dtExtractCreateFolder, _viewModel.ExtractCreateFolder)
        DataTableCopyUtil.CopyTable(master.dtExtractAddName, _viewModel.ExtractAddName)
        DataTableCopyUtil.CopyTable(master.dtExtractFolderRestore, _viewModel.ExtractFolderRestore)
        DataTableCopyUtil.CopyTable(master.dtExtractExcludeType, _viewModel.ExtractExcludeType)
        DataTableCopyUtil.CopyTable(master.dtCompressStatus, _viewModel.CompressStatus)
        DataTableCopyUtil.CopyTable(master.dtFormat, _viewModel.CompressFormat)
        DataTableCopyUtil.CopyTable(master.dtCompressGroup, _viewModel.CompressGroup)
        DataTableCopyUtil.CopyTable(master.dtCompressFeature, _viewModel.CompressFeature)
        DataTableCopyUtil.CopyTable(master.dtSupportPassword, _viewModel.CompressSupportPassword)
        DataTableCopyUtil.CopyTable(master.dtFileFormat, _viewModel.CompressFileFormat)

        Dim settings = RalroRix.MySettings.Default
        ' Window size and selected tab are restored here; Closed writes them back.
        _viewModel.Width = settings.MainWindowSize.Width
        _viewModel.Height = settings.MainWindowSize.Height
        _viewModel.SelectedTabIndex = settings.MainWindowTabSelected
        _viewModel.IsRibbonMinisized = settings.RibbonMinisized
        _viewModel.IsRibbonQuickAccessToolBarOnTop = settings.RibbonQuickAccessToolBarOnTop
        _viewModel.CpuPriority = settings.EnableLowCpuMode
        _viewModel.IsHighPerformance = settings.IsHighPerformance
        _viewModel.IsWindowStatusMin = settings.IsWindowStatusMin
        _viewModel.IsExpandedHint = settings.IsExpandedHint
        ' Low-CPU mode goes both to the view model and to ExecuteFileConfig, the same pair that
        ' LowCpuChange updates later.
        ExecuteFileConfig.GetInstance().EnableLowCpuMode = settings.EnableLowCpuMode

        ' Assigns the backing field, because the property is ReadOnly. Apart from this call, only
        ' LicensePurchase reads the license again.
        _InterProcessStatus = GetSerialNo()
        UpdateLicenseStatus()

        ' The tabs initialize last, once master tables and settings are in place, and each gets
        ' the same param.
        ExtractLogic.ExtractInitialize(param)
        CompressLogic.CompressInitialize(param)
        FileCompLogic.CompressInitialize(param)
    End Sub

    Public Sub Loaded(param As Object)
    End Sub

    Public Sub ContentRendered(param As Object)
    End Sub

    ''' <summary>
    ''' 画面の状態と設定を保存する
    ''' </summary>
    Public Sub Closed(param As Object)
        Dim settings = RalroRix.MySettings.Default
        ' A size of zero or less is not stored, so the previously saved size stays.
        If _viewModel.Width > 0 AndAlso _viewModel.Height > 0 Then
            settings.MainWindowSize = New Size(_viewModel.Width, _viewModel.Height)
        End If
        settings.MainWindowTabSelected = _viewModel.SelectedTabIndex
        settings.RibbonMinisized = _viewModel.IsRibbonMinisized
        settings.RibbonQuickAccessToolBarOnTop = _viewModel.IsRibbonQuickAccessToolBarOnTop
        ' The low-CPU, high-performance, window-minimized and hint settings were already set on
        ' MySettings.Default by their change handlers and are not touched here.
        SettingUtil.SaveSetting()
    End Sub

    Public Sub SelectedTabChanged(param As Object)
    End Sub

    Public Sub TabSelectionChanged(param As Object)
    End Sub

    Public Sub LogViewerOpen(param As Object)
        RaiseShowWindowEvent(GetType(ViewerWindow))
    End Sub

    ''' <summary>
    ''' バージョン情報と使用しているコンポーネントの一覧
    ''' </summary>
    Public Sub VersionInitialize(param As Object)
        Dim info = FileVersionInfo.GetVersionInfo(GetType(BusinessLogicHost).Assembly.Location)
        _viewModel.ThisProduct = info.ProductName
        _viewModel.ThisVersion = info.ProductVersion
        _viewModel.ThisCopyRight = info.LegalCopyright
        Dim components As New SoftwareLicenseCollection()
        For Each component In LicenseUtil.GetComponentsLicenses()
            components.Add(component)
        Next
        _viewModel.Components = components
    End Sub

    ''' <summary>
    ''' コンポーネントのライセンス(パラメータ: SoftwareLicenseModel、LicenseTextはライセンスのページ)を開く
    ''' </summary>
    Public Sub VersionViewLicense(param As Object)
        OpenWeb(DirectCast(param, SoftwareLicenseModel).LicenseText)
    End Sub

    Public Sub SettingLangage(param As Object)
        ' True.Equals treats a DialogResult of Nothing and False alike, so settings are saved only
        ' on an explicit True.
        If True.Equals(RaiseLegacyShowWindowEvent(GetType(LanguageSelectionDialog), True).DialogResult) Then
            RalroRix.MySettings.Default.Save()
        End If
    End Sub

    Public Sub ApplicationEnd(param As Object)
        RaiseCloseWindowEvent()
    End Sub

    ''' <summary>
    ''' 一覧の名前の入力エラー(パラメータ: ValidationErrorEventArgs)を表示する
    ''' </summary>
    Public Sub FileNameError(param As Object)
        Dim args = DirectCast(param, Controls.ValidationErrorEventArgs)
        ' Only Added errors show a warning; a Removed action, the error clearing, shows nothing.
        ' CStr needs ErrorContent to be a string or convertible to one.
        If args.Action = Controls.ValidationErrorEventAction.Added Then
            RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Warning, CStr(args.Error.ErrorContent)))
        End If
    End Sub

    Public Sub WebHelp(param As Object)
        ' The help page opens only if the user answers Yes.
        If RaiseShowDaialogEvent(New MessageYesNoDialog(DialogUtil.MessageKind.Information, XmlMessageUtil.GetMessageAsAid("CP106200"))) Then
            OpenWeb(My.Resources.CollectivelyMessageWeb)
        End If
    End Sub

    Public Sub LowCpuChange(param As Object)
        RalroRix.MySettings.Default.EnableLowCpuMode = _viewModel.CpuPriority
        ExecuteFileConfig.GetInstance().EnableLowCpuMode = _viewModel.CpuPriority
    End Sub

    ''' <summary>
    ''' 購入の案内を表示する。購入後はライセンスの状態を取り直す(ストアの代わりは未購入と答える)。
    ''' </summary>
    Public Sub LicensePurchase(param As Object)
        ' The window's result is cast to AdvertisingViewModel. A result of Nothing skips the
        ' refresh below.
        Dim purchase = DirectCast(RaiseShowWindowEvent(GetType(InfoWindow), New PurchaseWindowModel With {
            .CMText = App.LocalizedStrings.AdvertisingPurchase,
            .CloseText = App.LocalizedStrings.TextReaderButtonClose,
            .PurchaseIsVisibled = Visibility.Visible,
            .WindowTitle = App.LocalizedStrings.MainWindowV2PurchaseButton
        }), AdvertisingViewModel)
        ' Only a completed purchase re-reads the license, which refreshes both the request status
        ' and the purchase button.
        If purchase IsNot Nothing AndAlso purchase.IsPurchase Then
            _InterProcessStatus = GetSerialNo()
            UpdateLicenseStatus()
        End If
    End Sub

    Public Sub HighPerformanceChange(param As Object)
        RalroRix.MySettings.Default.IsHighPerformance = _viewModel.IsHighPerformance
        ExecuteFileConfig.GetInstance().IsHighPerformance = _viewModel.IsHighPerformance
    End Sub

    Public Sub WindowStatusMinChange(param As Object)
        RalroRix.MySettings.Default.IsWindowStatusMin = _viewModel.IsWindowStatusMin
        ExecuteFileConfig.GetInstance().IsWindowStatusMin = _viewModel.IsWindowStatusMin
    End Sub

    Public Sub ExpandedStatusChange(param As Object)
        ' Unlike the other change handlers, only the setting is updated; nothing goes to
        ' ExecuteFileConfig.
        RalroRix.MySettings.Default.IsExpandedHint = _viewModel.IsExpandedHint
    End Sub

    ''' <summary>
    ''' メッセージIDのメッセージを表示する
    ''' </summary>
    Public Sub ShowXmlMessage(param As Object)
        ' param must be a message key string; CStr converts it before the lookup.
        RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Info, XmlMessageUtil.GetMessageAsAid(CStr(param))))
    End Sub
#End Region

    ''' <summary>
    ''' 購入ボタンはライセンスがない時だけ表示する
    ''' </summary>
    Private Sub UpdateLicenseStatus()
        ' Hides the purchase button for StoreAppLicenseOk and shows it for every other state.
        _viewModel.BackstagePurchase = If(StoreLicenseUtil.GetHasLicense() = StoreLicenseUtil.AppType.StoreAppLicenseOk, Visibility.Collapsed, Visibility.Visible)
    End Sub

    Private Sub OpenWeb(url As String)
        ' Any exception from Process.Start becomes a message dialog instead of leaving the
        ' command.
        Try
            Process.Start(url)
        Catch ex As Exception
            RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.Exclamation, XmlMessageUtil.GetMessageAsAid("CP106300")))
        End Try
    End Sub

End Class
