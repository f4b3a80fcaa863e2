' Shows a list of non-fatal errors below a heading message. The constructor stores the caller's
' error list and a message key. Loaded then resolves the key into the heading text. It also
' appends each error to the collection resource that the window's list displays. Close just closes
' the dialog.
Imports System.Windows
Imports RalroRixUtil.Util

Namespace App.Presentation
Public NotInheritable Class ErrorListWindow
    Inherits Window

    Private msQryPath As String
    Private listError As List(Of RalroRixUtil.Model.ExceptionModel.NonFatalErrorException)

    Public Sub New(eError As List(Of RalroRixUtil.Model.ExceptionModel.NonFatalErrorException),
                   sQryPath As String)
        InitializeComponent()
        listError = eError
        msQryPath = sQryPath
    End Sub

    Private Sub ErrorListWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        Me.MessageText.Text = XmlMessageUtil.GetMessageAsAid(msQryPath)

        ' CType throws if the dtNonFatalError resource is missing or is not a NonFatalErrorList.
        Dim dtError As NonFatalErrorList = CType(Me.FindResource("dtNonFatalError"), NonFatalErrorList)

        ' Errors are appended in list order; a Nothing list passed to the constructor throws here.
        For Each exceptionRow As RalroRixUtil.Model.ExceptionModel.NonFatalErrorException In listError
            dtError.Add(exceptionRow)
        Next

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As RoutedEventArgs) Handles CloseButton.Click
        Close()
    End Sub
End Class
End Namespace
