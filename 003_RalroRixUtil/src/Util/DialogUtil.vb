Imports System.Windows

Namespace Util
    ''' <summary>
    ''' Message boxes and the folder choice, shown directly (not through a view model event).
    ''' </summary>
    Public Class DialogUtil
        ''' <summary>
        ''' The kind of a message, which sets its icon. The callers' several names for one kind
        ''' share its value.
        ''' </summary>
        Public Enum MessageKind
            Information
            Warning
            [Error]
            Question
            Info = Information
            Infomation = Information
            NotificationKind = Information
            Success = Information
            Exclamation = Warning
            AttentionKind = Warning
            Err = [Error]
            ErrorMessage = [Error]
            Confirm = Question
        End Enum

        ''' <summary>
        ''' What the chosen folder is for; every kind chooses one folder.
        ''' </summary>
        Public Enum OpenFolderDialogKind
            FolderSelect
            DirectoryOpen
            OpenFolder
            FolderOutputControl
            Save
            Fo202
        End Enum

        Public Enum CommonDialogResult
            Ok
            Cancel
        End Enum

        ''' <summary>A message box with an OK button.</summary>
        Public Shared Sub ShowDialogOk(kind As MessageKind, text As String)
            MessageBox.Show(text, String.Empty, MessageBoxButton.OK, GetImage(kind))
        End Sub

        ''' <summary>
        ''' Lets the user choose a folder, starting at initialPath; on Ok selectedPath holds it.
        ''' </summary>
        Public Shared Function OpenFolderDialog(kind As OpenFolderDialogKind, initialPath As String, ByRef selectedPath As String, owner As Window) As CommonDialogResult
            Dim dialog As New View.Trigger.Dialog.FolderOpenDialog(kind, initialPath)
            If dialog.ShowDialog(owner) = True Then
                selectedPath = dialog.GetSelectItems(Of String)()(0)
                Return CommonDialogResult.Ok
            End If
            Return CommonDialogResult.Cancel
        End Function

        ''' <summary>The message box icon of a kind.</summary>
        Friend Shared Function GetImage(kind As MessageKind) As MessageBoxImage
            Select Case kind
                Case MessageKind.Warning
                    Return MessageBoxImage.Warning
                Case MessageKind.Error
                    Return MessageBoxImage.Error
                Case MessageKind.Question
                    Return MessageBoxImage.Question
                Case Else
                    Return MessageBoxImage.Information
            End Select
        End Function
    End Class
End Namespace
