Imports Microsoft.Win32
Imports RalroRixSingle.ViewModel
Imports CommunicationCommon.View

Namespace App
Public NotInheritable Class LanguageSelectWindow
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Builds the controls declared in the XAML; named fields such as OkButton stay Nothing
        ' until this runs.
        Me.InitializeComponent()

        ' The window carries out what its business logic asks for; closing hands on the result.
        Dim viewModel As LanguageSelectViewModel = CType(Me.DataContext, LanguageSelectViewModel)
        viewModel.WindowInstance = Me
        AddHandler viewModel.BusinessLogic.ShowDialogEvent, Sub(s, e) e.ShowDialog(Me)
        AddHandler viewModel.BusinessLogic.CloseWindowEvent, Sub(s, e) Me.DialogResult = viewModel.DialogResult
        AddHandler Me.Loaded, Sub(s, e) viewModel.Loaded.Execute(Nothing)
    End Sub
End Class
End Namespace
