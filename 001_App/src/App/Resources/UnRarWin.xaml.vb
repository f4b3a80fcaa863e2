' Shows a list of non-fatal errors with a message. The constructor stores both values, and the
' Loaded handler later copies the errors into the window's "ExceptionModel" collection resource.
Imports System.Windows
Imports RalroRixUtil.Model
Imports RalroRixUtil.Util

Namespace App.Resources
Partial Public Class ErrorWindow
    Private msg As String
    Private errorItems As List(Of RalroRixUtil.Model.ExceptionModel.NonFatalErrorException)

    Sub New(ByVal errorItems As List(Of RalroRixUtil.Model.ExceptionModel.NonFatalErrorException), ByVal msg As String)

        ' Loaded fires only after construction finishes, so the fields assigned below are already
        ' set when this handler reads them.
        AddHandler Loaded,
         Sub()
             MessageText.Text = XmlMessageUtil.GetMessageAsAid(Me.msg)
             Dim errorCollection As NonFatalErrorCollection = Me.FindResource("ExceptionModel")

             For Each Erroritm As ExceptionModel.NonFatalErrorException In Me.errorItems
                 errorCollection.Add(Erroritm)
             Next
         End Sub

        InitializeComponent()
        Me.errorItems = errorItems
        Me.msg = msg
    End Sub

    Private Sub OkClick(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
End Namespace
