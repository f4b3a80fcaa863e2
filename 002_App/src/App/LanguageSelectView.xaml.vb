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
    End Sub
End Class
End Namespace
