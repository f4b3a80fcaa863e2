' Drives the language selection dialog through the view model it is given. Loaded fills the view
' model's language list from the message files, preselects an entry and disables the window's
' close button, so the dialog is left through OK or Cancel. OK requires a selection, stores the
' chosen language's label in the app settings, reports success and closes. Cancel closes with
' DialogResult False and changes no setting.
Imports System.Windows.Controls

Imports RalroRixUtil.ViewModel
Imports RalroRixUtil.BusinessLogic
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model

Imports RalroRixUtil.View
Imports RalroRixUtil.View.Trigger
Imports RalroRixUtil.View.Trigger.Dialog

''' <summary>
''' 言語選択ビジネスロジック
''' </summary>
Public NotInheritable Class LanguageSelectBusinessLogic
    Inherits AbstractBusinessLogic

#Region "プライベートフィールド"

    ''' <summary>
    ''' Set once by the constructor; every event method reads and writes the dialog state through
    ''' it.
    ''' </summary>
    Private lSViewModel As RalroRixSingle.ViewModel.LanguageSelectViewModel

#End Region 'プライベートフィールド

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="selectViewModel">DIするviewmodel</param>
    Public Sub New(ByVal selectViewModel As RalroRixSingle.ViewModel.LanguageSelectViewModel)
        Me.lSViewModel = selectViewModel
    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 接続している画面のViewModelを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property ViewModel As AbstractViewModel
        Get
            Return Me.lSViewModel
        End Get
    End Property

#End Region 'プロパティ()

#Region "イベントメソッド"

    ''' <summary>
    ''' Loadedイベント
    ''' </summary>
    ''' <param name="param"></param>
    ''' <remarks></remarks>
    Public Sub Loaded(ByVal param As Object)

        Dim langs = XmlMessageUtil.GetLanguages()

        For Each lang In langs.Values
            Me.lSViewModel.LangFiles.Add(lang)
        Next

        ' With no stored language, only an exact en-US UI culture preselects English; any other
        ' culture, en-GB included, preselects Japanese.
        If (String.IsNullOrEmpty(SettingsAccess.AppSettings.Language)) Then
            '未指定の場合
            If (New System.Globalization.CultureInfo("en-US").Equals(System.Globalization.CultureInfo.CurrentUICulture)) Then
                'システム言語が英語の場合
                Me.lSViewModel.SelectedValue = MessageUtil.MESSAGE_EN_FILE_NAME
            Else
                '英語以外の場合
                Me.lSViewModel.SelectedValue = MessageUtil.MESSAGE_JA_FILE_NAME
            End If
        Else
            '2018インストーラに設定情報をわたす登録処理をするまでの当面の対応
            Dim langModel As LanguageFileModel = Nothing
            For Each value In langs.Values
                ' The language part comes from the file path: for a path ending in "a.b.xml" it is
                ' ".b", dot included, with any "Message" removed. It is compared to the stored
                ' language ignoring case, and the first match wins.
                Dim lang As String = IO.Path.GetExtension(IO.Path.GetFileNameWithoutExtension(value.FilePath)). _
                    Replace("Message", String.Empty)
                If (SettingsAccess.AppSettings.Language.ToUpper().Equals(lang.ToUpper())) Then
                    langModel = value
                    Exit For
                End If
            Next

            ' If no file matches the stored language, nothing is preselected.
            Me.lSViewModel.SelectedValue = langModel?.Id

        End If
        '閉じるボタンを無効にする
        FormUtil.EnableCloseButton(Me.lSViewModel.WindowInstance, False)

    End Sub

    ''' <summary>
    ''' OKイベント
    ''' </summary>
    ''' <param name="param"></param>
    ''' <remarks></remarks>
    Public Sub ClickOk(ByVal param As Object)

        Dim langCode As String = CStr(Me.lSViewModel.SelectedValue)

        ' An empty selection shows information message I00007S and returns, leaving the dialog
        ' open and the settings unchanged.
        If String.IsNullOrEmpty(langCode) Then

            Dim strMsg As String = XmlMessageUtil.GetMessageAsAid("I00007S")
            Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.INFORMATION, strMsg))

            Return
        End If

        ' DialogResult is set before the language is stored, the success message is shown and the
        ' window closes.
        Me.lSViewModel.DialogResult = True

        Dim langs As Dictionary(Of String, RalroRixUtil.Model.LanguageFileModel) =
            XmlMessageUtil.GetLanguages()
        ' The selected value is used as a key of the language dictionary; a value that is not a
        ' key makes this lookup throw KeyNotFoundException.
        SettingsAccess.AppSettings.Language = langs(langCode).Label
        Dim msgText As String = XmlMessageUtil.GetMessageAsAid("I00008S")
        Me.RaiseShowDaialogEvent(New MessageOkDialog(DialogUtil.MessageKind.SUCCESS, msgText))
        RaiseCloseWindowEvent()
    End Sub

    ''' <summary>
    ''' キャンセルイベント
    ''' </summary>
    ''' <param name="param"></param>
    ''' <remarks></remarks>
    Public Sub ClickCancel(ByVal param As Object)

        ' Cancel leaves AppSettings.Language as it was and only closes the dialog.
        Me.lSViewModel.DialogResult = False
        RaiseCloseWindowEvent()
    End Sub

#End Region 'イベントメソッド


End Class
