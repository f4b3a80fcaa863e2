Imports System.Threading
Imports System.Windows
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.ExceptionModel

Namespace Util
    ''' <summary>
    ''' ドラッグアンドドロップされたファイル・フォルダーの取得
    ''' </summary>
    Public Class DragDropFilesUtil
        ''' <summary>
        ''' ドロップされた各パスを、そのパスが属していたフォルダーと共に返す。
        ''' データはドロップの処理中に読む必要があるため、最初の待機の前に読む。
        ''' </summary>
        ''' <exception cref="DragDropException">ファイル・フォルダーがドロップされていない</exception>
        Public Shared Function GetFileList(args As DragEventArgs, ct As CancellationToken) As Task(Of List(Of EntryFileItem))
            ' TryCast gives Nothing when the drop holds no file list, for example dropped text,
            ' and that case throws below.
            Dim paths = TryCast(args.Data.GetData(DataFormats.FileDrop, True), String())
            If paths Is Nothing OrElse paths.Length = 0 Then
                Throw New DragDropException()
            End If
            Dim result As New List(Of EntryFileItem)
            For Each path In paths
                ' Cancellation is checked before each path; because the method is not Async,
                ' OperationCanceledException is thrown from the call itself and not through the
                ' returned task.
                ct.ThrowIfCancellationRequested()
                ' CurrentFolder is the parent folder, for dropped files and folders alike.
                result.Add(New EntryFileItem With {.CurrentFolder = New IO.FileInfo(path).Directory, .Item = path})
            Next
            ' All the work is already done, so the task is returned completed.
            Return Task.FromResult(result)
        End Function
    End Class
End Namespace
