' Code-behind for the TestView XAML view, registered under the name TestView.
Namespace App.Presentation
  ''' <summary>
  ''' TestView.xaml の相互作用ロジック
  ''' </summary>
  <RegisteredType("TestView")>
  Public NotInheritable Class TestView

    Public Sub New()
      Me.InitializeComponent()
    End Sub

  End Class
End Namespace
