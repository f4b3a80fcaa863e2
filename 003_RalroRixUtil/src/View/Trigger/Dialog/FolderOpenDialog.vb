Imports System.Windows
Imports System.Windows.Interop
Imports RalroRixUtil.Util

Namespace View.Trigger.Dialog
    ''' <summary>
    ''' The folder choice (Windows Forms FolderBrowserDialog) starting at initialPath; on True,
    ''' GetSelectItems(Of String) holds the chosen folder.
    ''' </summary>
    Public Class FolderOpenDialog
        Implements IDialog

        Private ReadOnly _initialPath As String
        Private _selectedPath As String

        ''' <summary>Every kind chooses one folder.</summary>
        Public Sub New(kind As DialogUtil.OpenFolderDialogKind, initialPath As String)
            _initialPath = initialPath
        End Sub

        Public Function ShowDialog(owner As Window) As Boolean? Implements IDialog.ShowDialog
            Using dialog As New System.Windows.Forms.FolderBrowserDialog()
                dialog.SelectedPath = _initialPath
                Dim result As System.Windows.Forms.DialogResult
                If owner Is Nothing Then
                    result = dialog.ShowDialog()
                Else
                    result = dialog.ShowDialog(New OwnerWindow(New WindowInteropHelper(owner).Handle))
                End If
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Return False
                End If
                _selectedPath = dialog.SelectedPath
                Return True
            End Using
        End Function

        ''' <summary>The chosen folder, or an empty list before a choice.</summary>
        Public Function GetSelectItems(Of T)() As List(Of T) Implements IDialog.GetSelectItems
            Dim result As New List(Of T)
            If _selectedPath IsNot Nothing Then
                result.Add(CType(CObj(_selectedPath), T))
            End If
            Return result
        End Function

        ''' <summary>A WPF window's handle as the owner of a Windows Forms dialog.</summary>
        Private Class OwnerWindow
            Implements System.Windows.Forms.IWin32Window

            Public ReadOnly Property Handle As IntPtr Implements System.Windows.Forms.IWin32Window.Handle

            Public Sub New(handle As IntPtr)
                Me.Handle = handle
            End Sub
        End Class
    End Class
End Namespace
