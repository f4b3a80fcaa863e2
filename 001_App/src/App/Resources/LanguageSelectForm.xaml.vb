' Implements a dialog for picking the UI language from the entries returned by
' XmlMessageUtil.GetLanguages. On load it preselects an entry, either from
' AppContext.Settings.Language or, if that is empty, by comparing a fixed culture with the current
' UI culture. OK writes the chosen entry's Label back to the settings, while Cancel is enabled
' only when the constructor flag allows it.
Imports RalroRixUtil.Util
Namespace App.Resources
Partial Public NotInheritable Class LanguageSelectionDialog
    Private ReadOnly canCancel As Boolean

    Public Sub New(ByVal canCancel As Boolean)
        ' このコールは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.canCancel = canCancel

    End Sub

    Private Sub LanguageSelectionDialog_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles MyBase.Loaded
        ' 言語一覧
        Dim languages As Dictionary(Of String, RalroRixUtil.Model.LanguageFileModel) = XmlMessageUtil.GetLanguages
        ' The combo box lists the dictionary's values, but OkButton_Click uses SelectedValue as a
        ' key into the same dictionary, so the selected value must match one of its keys.
        Me.LanguageComboBox.ItemsSource = languages.Values.ToArray()

        Me.CancelButton.IsEnabled = Me.canCancel
        ' 現在の設定値から選択状態を設定する
        If String.IsNullOrEmpty(AppContext.Settings.Language) Then
            ' Language設定なしの場合、環境の言語設定から該当の言語セットを選択
            Dim culture As Globalization.CultureInfo = New Globalization.CultureInfo (ResourceStrings.GetString (-315331176))
            ' CultureInfo.Equals compares culture names, so a different culture selects the other
            ' fixed value.
            If (culture.Equals(Globalization.CultureInfo.CurrentUICulture)) Then
                Me.LanguageComboBox.SelectedValue = ResourceStrings.GetString (-315331180)
            Else
                Me.LanguageComboBox.SelectedValue = ResourceStrings.GetString (-315333221)
            End If
        Else
            ' Language設定ありの場合、一覧からLanguageの設定と一致する項目を選択
            Dim selectedLanguage As RalroRixUtil.Model.LanguageFileModel = Nothing
            For Each language As RalroRixUtil.Model.LanguageFileModel In languages.Values
                ' The code is the inner extension of the file name, so "msg.en.xml" becomes
                ' "msg.en", then ".en", and finally has a resource string stripped.
                Dim languageCode As String = IO.Path.GetExtension (IO.Path.GetFileNameWithoutExtension (language.FilePath)).Replace (ResourceStrings.GetString (-315331099), String.Empty)
                ' This comparison ignores case. The saved Label must equal this code for the entry
                ' to be preselected on the next load.
                If AppContext.Settings.Language.ToUpper.Equals (languageCode.ToUpper) Then
                    selectedLanguage = language
                    Exit For
                End If
            Next
            ' If no entry matches, this stays Nothing and nothing is selected.
            Me.LanguageComboBox.SelectedItem = selectedLanguage
        End If

        ' 閉じるボタンを無効にする
        FormUtil.EnableCloseButton(CType(Me, Window), False)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles CancelButton.Click
        DialogResult = False 
        Me.Close()
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles OkButton.Click
        Dim selectedKey As String = Me.LanguageComboBox.SelectedValue
        ' With no selection, a warning is shown and the dialog stays open.
        If String.IsNullOrEmpty(selectedKey) Then
            Dim message As String = XmlMessageUtil.GetMessageAsAid (ResourceStrings.GetString (-315331075))
            DialogUtil.ShowDialogOk (DialogUtil.MessageKind.AttentionKind, message)
            Return
        End If
        DialogResult = True
        Dim languageFiles As Dictionary(Of String, RalroRixUtil.Model.LanguageFileModel) = XmlMessageUtil.GetLanguages
        AppContext.Settings.Language = languageFiles (selectedKey).Label
        Dim notice As String = XmlMessageUtil.GetMessageAsAid (ResourceStrings.GetString (-315331119))
        DialogUtil.ShowDialogOk (DialogUtil.MessageKind.NotificationKind, notice)
        Me.Close()
    End Sub
End Class
End Namespace
