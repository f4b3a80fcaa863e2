Imports RalroRixUtil.Archiver.Process
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices
Imports System.Threading

Namespace Util
    Partial Public Class CopyDataStructUtil
        Public Const WM_COPYDATA As Integer = &H4A

        Public Enum RESPONSE_CODE
            RES_TRUE
            RES_FALSE
        End Enum
        Public Enum DW_DATA_KIND
            Ready = &H10
            Started
            OrderCompress
            OrderFileCompress
            OrderDecommpress
            OrderDecompressLoadFileV2
            OrderOk
            OrderNg
            ExecuteDecompressFileV2
            ExecuteOk
            ExecuteNG
            ProgressAddFiles
            ProgressExtractFile
            ProgressOk
            Cancel
            Cancelled
            Compressed
            Decompressed
            CompleteOk
            ProcessEnd
            ProcessEndOk
            ExceptionOccurrence
            ExceptionOccurrenceOk
        End Enum

        Public Const DW_DATA_START As Integer = &H10
        Private Structure CDS
            Public dwData As IntPtr
            Public cbData As Integer
            Public lpData As IntPtr
        End Structure

        Public Shared Function IsMemberDwData(Of E)(lParam As IntPtr) As Boolean
            Dim obj As CDS = Marshal.PtrToStructure(Of CDS)(lParam)
            For Each itm In GetType(E).GetEnumValues()
                If CInt(itm).Equals(obj.dwData.ToInt32()) Then
                    Return True
                End If
            Next
            Return False
        End Function

        Private Declare Auto Function SendMessage Lib "user32.dll" (p0 As IntPtr, p1 As UInt32, p2 As IntPtr, ByRef p3 As CDS) As IntPtr
        Private Declare Auto Function SendMessage Lib "user32.dll" (p0 As IntPtr, p1 As UInt32, p2 As IntPtr, p3 As IntPtr) As IntPtr

        Private Shared Async Function CreateCopyDataAsync(msg As DW_DATA_KIND, data As Object, IsCompress As Boolean) As Task(Of CDS)
            Dim copyData As CDS = Nothing
            copyData.dwData = New IntPtr(CInt(msg))
            If data IsNot Nothing Then
                Await Task.Run(Sub()
                                   Dim bytes As Byte()
                                   Using stream As New MemoryStream()
                                       Dim bf As New BinaryFormatter()
                                       bf.Serialize(stream, data)
                                       stream.Position = 0
                                       If IsCompress Then
                                           Using ms As New MemoryStream()
                                               Using cs = LZ4.LZ4Stream.CreateCompressor(stream, LZ4.LZ4StreamMode.Read)
                                                   cs.CopyTo(ms)
                                                   ms.Position = 0
                                                   bytes = ms.ToArray()
                                               End Using
                                           End Using
                                       Else
                                           bytes = stream.ToArray()
                                       End If
                                   End Using
                                   copyData.lpData = Marshal.AllocHGlobal(bytes.Length)
                                   Marshal.Copy(bytes, 0, copyData.lpData, bytes.Length)
                                   copyData.cbData = bytes.Length
                                   bytes = Nothing
                               End Sub)
            End If
            Return copyData
        End Function

        Public Shared Function ReadObject(Of T)(ptr As IntPtr, IsCompress As Boolean) As Model.ReadObjectResult(Of T)
            Dim obj As CDS = Marshal.PtrToStructure(Of CDS)(ptr)
            Dim result As New Model.ReadObjectResult(Of T) With {
                .WmAppMsg = obj.dwData.ToInt32()
            }
            If obj.cbData > 0 Then
                Dim data As Byte() = New Byte(obj.cbData - 1) {}
                Marshal.Copy(obj.lpData, data, 0, data.Length)
                Using stream As New MemoryStream()
                    If IsCompress Then
                        Using ms As New MemoryStream(data)
                            ms.Position = 0
                            Using ds = LZ4.LZ4Stream.CreateDecompressor(ms, LZ4.LZ4StreamMode.Read, False)
                                ds.CopyTo(stream)
                            End Using
                        End Using
                    Else
                        Using ms As New MemoryStream(data)
                            ms.Position = 0
                            ms.CopyTo(stream)
                        End Using
                    End If
                    stream.Position = 0
                    Dim bf As New BinaryFormatter()
                    result.Data = DirectCast(bf.Deserialize(stream), T)
                    Return result
                End Using
            End If
            Return result
        End Function

        Public Shared Async Function ReadObjectAsync(Of T)(ptr As IntPtr, IsCompress As Boolean) As Task(Of Model.ReadObjectResult(Of T))
            Dim obj As Model.ReadObjectResult(Of T)
            Dim copyData As CDS = Marshal.PtrToStructure(Of CDS)(ptr)
            Dim result As New Model.ReadObjectResult(Of T) With {
                .WmAppMsg = copyData.dwData.ToInt32()
            }
            If copyData.cbData > 0 Then
                Dim data As Byte() = New Byte(copyData.cbData - 1) {}
                Marshal.Copy(copyData.lpData, data, 0, data.Length)

                obj = Await Task.Run(Function()
                                         Using stream As New MemoryStream()
                                             If IsCompress Then
                                                 Using ms As New MemoryStream(data)
                                                     ms.Position = 0
                                                     Using ds = LZ4.LZ4Stream.CreateDecompressor(ms, LZ4.LZ4StreamMode.Read, False)
                                                         ds.CopyTo(stream)
                                                     End Using
                                                 End Using
                                             Else
                                                 Using ms As New MemoryStream(data)
                                                     ms.Position = 0
                                                     ms.CopyTo(stream)
                                                 End Using
                                             End If
                                             stream.Position = 0
                                             Dim bf As New BinaryFormatter()
                                             result.Data = DirectCast(bf.Deserialize(stream), T)
                                             Return result
                                         End Using
                                     End Function)
                Return obj
            End If
            Return result
        End Function

        Public Shared Async Function ConnectProcess(hWnd As IntPtr, msg As DW_DATA_KIND) As Task(Of RESPONSE_CODE)
            Return Await ConnectProcess(hWnd, msg, New Model.CommunicationDataModel())
        End Function

        Public Shared Async Function CreateTaskAsync(msg As DW_DATA_KIND, lParam As IntPtr, process As IProcessAsync, ct As CancellationToken, cbs As ProcessCallback) As Task
            Dim obj As Model.ReadObjectResult(Of Object) = Await ReadObjectAsync(Of Object)(lParam, True)
            Await process.Work(obj.Data, ct, cbs)
        End Function

        Public Shared Async Function CreateTaskAsync(msg As DW_DATA_KIND, lParam As IntPtr, process As IProcessAsync) As Task
            Dim obj As Model.ReadObjectResult(Of Object) = Await ReadObjectAsync(Of Object)(lParam, True)
            Await process.Work(obj.Data, Nothing, Nothing)
        End Function

        Public Shared Sub CreateTask(msg As DW_DATA_KIND, lParam As IntPtr, process As IProcess)
            Dim obj = ReadObject(Of Object)(lParam, True)
            process.Work(obj.Data, Nothing, Nothing)
        End Sub

        Public Shared Function ConvertResponseCodeToIntPtr(res As RESPONSE_CODE) As IntPtr
            Return New IntPtr(DirectCast(res, Integer))
        End Function

        Public Shared Function ConvertIntPtrToResponseCode(ptr As IntPtr) As RESPONSE_CODE
            Return DirectCast(ptr.ToInt32(), RESPONSE_CODE)
        End Function


    End Class
End Namespace
