Imports System.Runtime.InteropServices

Namespace Util
    Partial Public Class CopyDataStructUtil
        ''' <summary>
        ''' Sends data (BinaryFormatter, LZ4-compressed, as ReadObject reads it) with kind msg as
        ''' WM_COPYDATA to the window hWnd, and returns the receiver's answer. The send runs on a
        ''' worker thread; the copy of the data is freed once the receiver has returned.
        ''' </summary>
        Public Shared Async Function ConnectProcess(hWnd As IntPtr, msg As DW_DATA_KIND, data As Model.CommunicationDataModel) As Task(Of RESPONSE_CODE)
            Dim cds As CDS = Await CreateCopyDataAsync(msg, data, True)
            Try
                Dim result As IntPtr = Await Task.Run(Function() SendMessage(hWnd, WM_COPYDATA, IntPtr.Zero, cds))
                Return ConvertIntPtrToResponseCode(result)
            Finally
                If cds.lpData <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(cds.lpData)
                End If
            End Try
        End Function
    End Class
End Namespace
