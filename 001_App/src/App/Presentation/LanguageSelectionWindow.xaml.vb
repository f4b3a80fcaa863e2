' Modal window for choosing the message language. On load, it fills the combo box with the
' language files from XmlMessageUtil. It then preselects either the saved language or a default
' that depends on the current UI culture. The title-bar close button is disabled, so the dialog
' ends through OK or Cancel, and the constructor flag can disable Cancel.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Windows
Imports RalroRixUtil.Model
Imports RalroRixUtil.Util

Namespace App.Presentation
    ''' <summary>
    ''' Lets the user pick a message language file. On OK, the label of the chosen file is saved to
    ''' the settings for the next start.
    ''' </summary>
    Public NotInheritable Class LanguageSelectionWindow

        ''' <summary>
        ''' Set once in the constructor and applied to the Cancel button on load.
        ''' </summary>
        Private ReadOnly isCancelable As Boolean

        Public Sub New(cancelable As Boolean)
            ' この呼び出しは、コンポーネント デザイナで必要です。
            InitializeComponent()

            isCancelable = cancelable
        End Sub

        Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
            Dim languages = XmlMessageUtil.GetLanguages()
            languageComboBox.ItemsSource = languages.Values.ToArray()

            'M64-RSUS
            cancelButton.IsEnabled = isCancelable

            ' With no saved language, the choice is made by an exact, case-sensitive comparison of
            ' the current UI culture name with a resource string.
            If String.IsNullOrEmpty(Setting.ExecuteFileConfig.GetInstance().Language) Then
                ' 選択されていない場合、システム言語を選択する.
                If ResourceStrings.anv(780178002).Equals(CultureInfo.CurrentUICulture.ToString()) Then
                    languageComboBox.SelectedValue = ResourceStrings.anv(780177990)
                Else
                    languageComboBox.SelectedValue = ResourceStrings.anv(780183473)
                End If
            Else
                ' 選択されている場合、選択された言語をコンボボックスに仮選択.
                Dim selectedLanguage As LanguageFileModel = Nothing
                For Each item In languages.Values
                    ' The code is the second extension of the file name. For a path such as
                    ' "Msg.xx.xml", GetFileNameWithoutExtension gives "Msg.xx" and GetExtension
                    ' gives ".xx", and then the resource string is removed from that.
                    Dim codeForXaml As String = System.IO.Path.GetExtension(System.IO.Path.GetFileNameWithoutExtension(item.FilePath)).Replace(ResourceStrings.anv(780177847), String.Empty)
                    ' The match ignores case because both sides are upper-cased; the first
                    ' matching file wins.
                    If Setting.ExecuteFileConfig.GetInstance().Language.ToUpper().Equals(codeForXaml.ToUpper()) Then
                        selectedLanguage = item
                        Exit For
                    End If
                Next
                ' If no file matched, Nothing leaves the combo box empty, so OK will show the
                ' warning until the user picks an entry.
                languageComboBox.SelectedItem = selectedLanguage
            End If

            FormUtil.EnableCloseButton(Me, False)
        End Sub

        Private Sub OkButton_Click(sender As Object, e As RoutedEventArgs) Handles okButton.Click
            ' SelectedValue is used below as a key into the GetLanguages dictionary.
            Dim selectedLabel As String = CStr(languageComboBox.SelectedValue)
            Dim languages As Dictionary(Of String, LanguageFileModel)
            Dim message As String
            If String.IsNullOrEmpty(selectedLabel) Then
                ' On an empty selection, the warning is shown and the method returns without
                ' setting DialogResult, so the window stays open.
                Dim warning As String = XmlMessageUtil.GetMessageAsAid(ResourceStrings.anv(780177855))
                DialogUtil.ShowDialogOk(DialogUtil.MessageKind.Warning, warning)
                Return
            End If
            DialogResult = True
            languages = XmlMessageUtil.GetLanguages()
            ' The dictionary is fetched again rather than reused from load, and the entry's Label
            ' is what gets stored.
            AppContext.Settings.Language = languages(selectedLabel).Label
            message = XmlMessageUtil.GetMessageAsAid(ResourceStrings.anv(780177819))
            DialogUtil.ShowDialogOk(DialogUtil.MessageKind.Information, message)
            Close()
        End Sub

        Private Sub CancelButton_Click(sender As Object, e As RoutedEventArgs) Handles cancelButton.Click
            ' DialogResultに値をセットする
            DialogResult = False
            ' Windowを閉じる
            Close()
        End Sub
    End Class
End Namespace
