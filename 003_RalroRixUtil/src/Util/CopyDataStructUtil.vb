Imports RalroRixUtil.Archiver.Process
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices
Imports System.Threading

Namespace Util
    Partial Public Class CopyDataStructUtil
        ''' <summary>
        ''' Standard Windows message number for WM_COPYDATA; the receiver handles it with lParam
        ''' pointing at a CDS.
        ''' </summary>
        Public Const WM_COPYDATA As Integer = &H4A

        ''' <summary>
        ''' Replies travel back as the SendMessage result, so RES_TRUE and its aliases are 0 and
        ''' RES_FALSE and its aliases are 1.
        ''' </summary>
        Public Enum RESPONSE_CODE
            RES_TRUE
            ACCEPTABLE = RES_TRUE
            OKAY = RES_TRUE
            RES_FALSE
            NOT_ACCEPTABLE = RES_FALSE
            KEEP = RES_FALSE
        End Enum
        ''' <summary>
        ''' VB gives an unassigned member the previous member's value plus one, and an alias does
        ''' not advance the count: Ready and its two aliases are &amp;H10, Started is &amp;H11,
        ''' OrderCompress is &amp;H12, and so on up to ExceptionOccurrenceOk at &amp;H24.
        ''' </summary>
        Public Enum DW_DATA_KIND
            ' Each step under the host's name, then under the worker's names (004: ArchiveHostWindow, MainBusinessLogic).
            Ready = &H10
            DW_DATA_COMPRESS_PROCESS = Ready
            CS_SETTING = Ready
            Started
            DW_DATA_COMPRESS_PROCESS_CHANGE_NOTICE = Started
            CS_SETTING_COMPLETED = Started
            OrderCompress
            DW_DATA_COMPRESS_PROCESS_CALLBACK_NOTICE = OrderCompress
            GUI_COMPRESS = OrderCompress
            OrderFileCompress
            DW_DATA_COMPRESSFILE_PROCESS_CALLBACK_NOTICE = OrderFileCompress
            GUI_COMPRESS_FILE = OrderFileCompress
            OrderDecommpress
            DW_DATA_EXTRACT_PROCESS_CALLBACK_NOTICE = OrderDecommpress
            GUI_EXTRACT_ARCHIVE = OrderDecommpress
            OrderDecompressLoadFileV2
            GUI_EXTRACT_ARCHIVE_LOAD = OrderDecompressLoadFileV2
            OrderOk
            DW_DATA_COMPRESS_START_NOTICE = OrderOk
            GUI_EXTRACT_ARCHIVE_LOADED = OrderOk
            OrderNg
            DW_DATA_COMPRESS_PROCESS_COMPLETED_NOTIFICATION = OrderNg
            GUI_EXTRACT_ARCHIVE_UNLOAD = OrderNg
            ExecuteDecompressFileV2
            GUI_EXTRACTING_ARCHIVE = ExecuteDecompressFileV2
            ExecuteOk
            GUI_EXTRACTING_ARCHIVE_FINISH = ExecuteOk
            ExecuteNG
            GUI_PASSWORD_VERIFY_REQUEST = ExecuteNG
            ProgressAddFiles
            DW_DATA_COMPRESS_PROCESS_PROGRESS_NOTICE = ProgressAddFiles
            GUI_COMPRESS_PROGRESS = ProgressAddFiles
            ProgressExtractFile
            DW_DATA_EXTRACT_PROCESS_PROGRESS_NOTICE = ProgressExtractFile
            GUI_EXTRACT_PROGRESS = ProgressExtractFile
            ProgressOk
            DW_EXTRACT_REQUEST = ProgressOk
            CR_ERROR_IMAGE_TYPE_TASK_CONFIG = ProgressOk
            Cancel
            DW_EXTRACT_CANCEL_REQUEST = Cancel
            GUI_STOP_CURRENT_TASK = Cancel
            Cancelled
            DW_DATA_PROCESS_CANCEL_NOTICE = Cancelled
            GUI_TASK_CANCELED = Cancelled
            Compressed
            DW_DATA_COMPRESS_PROCESS_FINISH_NOTICE = Compressed
            GUI_COMPRESS_FINISH = Compressed
            Decompressed
            DW_DATA_EXTRACT_PROCESS_FINISH_NOTICE = Decompressed
            GUI_EXTRACT_FINISH = Decompressed
            CompleteOk
            DW_DATA_EXTRACT_CHANGE_NOTICE = CompleteOk
            CR_UNLOAD_CACHE_FILE_COMPLETED = CompleteOk
            ProcessEnd
            DW_DATA_WORKER_EXIT_REQUEST = ProcessEnd
            GUI_CANCEL_ALL_MISSION = ProcessEnd
            ProcessEndOk
            DW_DATA_WORKER_EXIT_NOTICE = ProcessEndOk
            GUI_CLOSE_WINDOW = ProcessEndOk
            ExceptionOccurrence
            DW_DATA_PROCESS_ERR_NOTICE = ExceptionOccurrence
            GUI_TASK_ERROR = ExceptionOccurrence
            ExceptionOccurrenceOk
            DW_DATA_EXTRACT_GUI_INTERCEPTION = ExceptionOccurrenceOk
            GUI_EXTRACT_RESULT = ExceptionOccurrenceOk
        End Enum

        ''' <summary>
        ''' Same value as DW_DATA_KIND.Ready, the lowest message kind.
        ''' </summary>
        Public Const DW_DATA_START As Integer = &H10
        ''' <summary>
        ''' Field order and types follow the Win32 COPYDATASTRUCT (pointer-sized tag, 32-bit byte
        ''' count, data pointer), so Marshal can read the struct straight from a WM_COPYDATA lParam.
        ''' </summary>
        Private Structure CDS
            Public dwData As IntPtr
            Public cbData As Integer
            Public lpData As IntPtr
        End Structure

        ''' <summary>
        ''' Checks whether the tag in the CDS at lParam equals any value of enum E, so a window
        ''' procedure can tell its own messages from others. E must be an enum, or GetEnumValues
        ''' throws. Aliases only repeat a value, which is harmless.
        ''' </summary>
        Public Shared Function IsMemberDwData(Of E)(lParam As IntPtr) As Boolean
            Dim obj As CDS = Marshal.PtrToStructure(Of CDS)(lParam)
            For Each itm In GetType(E).GetEnumValues()
                If CInt(itm).Equals(obj.dwData.ToInt32()) Then
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' The ByRef overload marshals the CDS and passes its address as lParam, which is the form
        ''' WM_COPYDATA expects. The IntPtr overload passes an already-built pointer or a plain
        ''' value.
        ''' </summary>
        Private Declare Auto Function SendMessage Lib "user32.dll" (p0 As IntPtr, p1 As UInt32, p2 As IntPtr, ByRef p3 As CDS) As IntPtr
        Private Declare Auto Function SendMessage Lib "user32.dll" (p0 As IntPtr, p1 As UInt32, p2 As IntPtr, p3 As IntPtr) As IntPtr

        ''' <summary>
        ''' Builds the CDS to send. dwData always holds msg. With Nothing data, cbData and lpData
        ''' stay zero, so the receiver reads no payload.
        ''' </summary>
        Private Shared Async Function CreateCopyDataAsync(msg As DW_DATA_KIND, data As Object, IsCompress As Boolean) As Task(Of CDS)
            Dim copyData As CDS = Nothing
            copyData.dwData = New IntPtr(CInt(msg))
            If data IsNot Nothing Then
                ' The closure writes to copyData, so VB lifts the local into the closure, and its
                ' fields set here are visible after the Await.
                Await Task.Run(Sub()
                                   Dim bytes As Byte()
                                   Using stream As New MemoryStream()
                                       Dim bf As New BinaryFormatter()
                                       bf.Serialize(stream, data)
                                       ' The compressor pulls from stream in Read mode, so it must
                                       ' start at offset 0. ToArray in the other branch ignores
                                       ' Position.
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
                                   ' The payload is copied into unmanaged memory that is not freed
                                   ' here; the caller owns lpData and must release it with
                                   ' Marshal.FreeHGlobal once the send returns.
                                   copyData.lpData = Marshal.AllocHGlobal(bytes.Length)
                                   Marshal.Copy(bytes, 0, copyData.lpData, bytes.Length)
                                   copyData.cbData = bytes.Length
                                   bytes = Nothing
                               End Sub)
            End If
            Return copyData
        End Function

        ''' <summary>
        ''' Decodes a received WM_COPYDATA lParam. IsCompress must match the sender's choice, or LZ4
        ''' decoding or deserialization fails. With cbData of 0 only WmAppMsg is set and Data keeps
        ''' its default.
        ''' </summary>
        Public Shared Function ReadObject(Of T)(ptr As IntPtr, IsCompress As Boolean) As Model.ReadObjectResult(Of T)
            Dim obj As CDS = Marshal.PtrToStructure(Of CDS)(ptr)
            Dim result As New Model.ReadObjectResult(Of T) With {
                .WmAppMsg = obj.dwData.ToInt32()
            }
            If obj.cbData > 0 Then
                ' The bytes are copied into managed memory first, since lpData stays valid only
                ' while the sender waits in SendMessage.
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
                    ' MessageBinder limits which types the stream may create. DirectCast throws
                    ' InvalidCastException if the root object is not a T.
                    Dim bf As New BinaryFormatter() With {.Binder = New MessageBinder()}
                    result.Data = DirectCast(bf.Deserialize(stream), T)
                    Return result
                End Using
            End If
            Return result
        End Function

        ''' <summary>
        ''' Same decoding as ReadObject, but the LZ4 and BinaryFormatter work runs on the thread
        ''' pool.
        ''' </summary>
        Public Shared Async Function ReadObjectAsync(Of T)(ptr As IntPtr, IsCompress As Boolean) As Task(Of Model.ReadObjectResult(Of T))
            Dim obj As Model.ReadObjectResult(Of T)
            ' PtrToStructure and Marshal.Copy run before the first Await, so the sender's buffer
            ' is read while the message handler is still running.
            Dim copyData As CDS = Marshal.PtrToStructure(Of CDS)(ptr)
            Dim result As New Model.ReadObjectResult(Of T) With {
                .WmAppMsg = copyData.dwData.ToInt32()
            }
            If copyData.cbData > 0 Then
                Dim data As Byte() = New Byte(copyData.cbData - 1) {}
                Marshal.Copy(copyData.lpData, data, 0, data.Length)

                ' The lambda fills in and returns the same result instance, so obj and result
                ' refer to one object.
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
                                             Dim bf As New BinaryFormatter() With {.Binder = New MessageBinder()}
                                             result.Data = DirectCast(bf.Deserialize(stream), T)
                                             Return result
                                         End Using
                                     End Function)
                Return obj
            End If
            Return result
        End Function

        ''' <summary>
        ''' Sends msg with a new, empty CommunicationDataModel as the payload, so the receiver
        ''' always gets a non-empty buffer to decode.
        ''' </summary>
        Public Shared Async Function ConnectProcess(hWnd As IntPtr, msg As DW_DATA_KIND) As Task(Of RESPONSE_CODE)
            Return Await ConnectProcess(hWnd, msg, New Model.CommunicationDataModel())
        End Function

        ''' <summary>
        ''' Decodes the payload as compressed and hands the object to process.Work. The msg argument
        ''' plays no part in the result.
        ''' </summary>
        Public Shared Async Function CreateTaskAsync(msg As DW_DATA_KIND, lParam As IntPtr, process As IProcessAsync, ct As CancellationToken, cbs As ProcessCallback) As Task
            Dim obj As Model.ReadObjectResult(Of Object) = Await ReadObjectAsync(Of Object)(lParam, True)
            Await process.Work(obj.Data, ct, cbs)
        End Function

        ''' <summary>
        ''' Nothing for the CancellationToken becomes its default, CancellationToken.None, and the
        ''' callback is passed as Nothing.
        ''' </summary>
        Public Shared Async Function CreateTaskAsync(msg As DW_DATA_KIND, lParam As IntPtr, process As IProcessAsync) As Task
            Dim obj As Model.ReadObjectResult(Of Object) = Await ReadObjectAsync(Of Object)(lParam, True)
            Await process.Work(obj.Data, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Synchronous form for IProcess. It blocks the caller, usually the window procedure, for
        ''' both decoding and the work.
        ''' </summary>
        Public Shared Sub CreateTask(msg As DW_DATA_KIND, lParam As IntPtr, process As IProcess)
            Dim obj = ReadObject(Of Object)(lParam, True)
            process.Work(obj.Data, Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' Turns a reply into a SendMessage return value, so RES_TRUE becomes IntPtr 0.
        ''' </summary>
        Public Shared Function ConvertResponseCodeToIntPtr(res As RESPONSE_CODE) As IntPtr
            Return New IntPtr(DirectCast(res, Integer))
        End Function

        ''' <summary>
        ''' The DirectCast does no range check, so a result of 5 becomes an unnamed RESPONSE_CODE 5
        ''' rather than failing.
        ''' </summary>
        Public Shared Function ConvertIntPtrToResponseCode(ptr As IntPtr) As RESPONSE_CODE
            Return DirectCast(ptr.ToInt32(), RESPONSE_CODE)
        End Function

        ''' <summary>
        ''' Lets ReadObject build only what these messages carry: this library's models, plain values,
        ''' their lists, arrays and nullables, and exceptions. Any other type fails the read with a
        ''' SerializationException.
        ''' </summary>
        Private NotInheritable Class MessageBinder
            Inherits SerializationBinder

            ''' <summary>
            ''' BinaryFormatter calls this for every type named in the stream. The throwOnError
            ''' argument of True makes an unloadable name throw instead of returning Nothing.
            ''' </summary>
            Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
                Dim found As Type = Type.GetType(typeName & ", " & assemblyName, True)
                If Not IsMessageType(found) Then
                    Throw New SerializationException(found.FullName)
                End If
                Return found
            End Function

            ''' <summary>
            ''' Walks nested types recursively. Integer()() checks its element type twice and ends
            ''' at the primitive Integer, so it passes. List(Of MyModel) passes only if MyModel
            ''' does.
            ''' </summary>
            Private Shared Function IsMessageType(t As Type) As Boolean
                If t.IsArray Then Return IsMessageType(t.GetElementType())
                If t.IsGenericType Then
                    Dim definition As Type = t.GetGenericTypeDefinition()
                    ' Dictionary(Of String, Integer) fails here: its definition is neither List
                    ' nor Nullable nor from this assembly, even though both of its arguments pass.
                    Return (definition Is GetType(List(Of )) OrElse definition Is GetType(Nullable(Of )) OrElse definition.Assembly Is GetType(MessageBinder).Assembly) AndAlso
                        t.GetGenericArguments().All(AddressOf IsMessageType)
                End If
                ' Exception subclasses pass from any assembly, and so do interface types.
                Return t.Assembly Is GetType(MessageBinder).Assembly OrElse t.IsPrimitive OrElse t.IsEnum OrElse t.IsInterface OrElse
                    t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(DateTime) OrElse t Is GetType(TimeSpan) OrElse t Is GetType(Guid) OrElse
                    GetType(Exception).IsAssignableFrom(t)
            End Function
        End Class


    End Class
End Namespace
