Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization

Namespace Archiver.Util
''' <summary>
''' 使用Brotli算法压缩的类
''' </summary>
Public NotInheritable Class BrotliCompression
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Passed to the native call as an Integer, so the values must match the library's encoder
    ''' operation codes.
    ''' </summary>
    Private Enum CompressOp
        [Continue] = 0
        Flush = 1
        Finish = 2
    End Enum
    ''' <summary>
    ''' Must match the library's decoder results: 0 error, 1 success, 2 needs input, 3 needs output.
    ''' </summary>
    Private Enum DecompressResult
        [Error] = 0
        Finish = 1
        NeedsMoreInput = 2
        NeedsMoreOutput = 3
    End Enum
    ''' <summary>
    ''' Each 512 KB input chunk gets a single native call, so everything that call emits must fit in
    ''' this 20,971,520-byte buffer.
    ''' </summary>
    Private Const CompressOutputBufferSize As Integer = (1024 * 1024) * 20
    ''' <summary>
    ''' 524,288 bytes. The same number is written literally in Compress (inData) and FlushOutput
    ''' (availableOut), so changing it means changing those too.
    ''' </summary>
    Private Const BufferSize As Integer = 1024 * 512
    '文档说输入只有256K，但实际上可以更多，如果空间不足，会提示NeedsMoreOutput继续解压
    Private Const WindowBits As Integer = 22
    ''' <summary>
    ''' The library is 32-bit only: every wrapper checks IntPtr.Size = 4 and throws
    ''' NotImplementedException in a 64-bit process.
    ''' </summary>
    <DllImport("winbrotli.x86.dll",
      EntryPoint:="CompressStream")>
    Private Shared Function NativeCompressStream(ByVal GCHandle As IntPtr, ByVal op As Integer,
    ByRef available_in As Integer, ByVal [next_in] As IntPtr, ByRef available_out As Integer, ByVal [next_out] As IntPtr, ByRef total_out As Integer) As Integer
    End Function
    ''' <summary>
    ''' next_in and next_out go by value, so the caller's pointers never move and each buffer is
    ''' always reused from its start.
    ''' </summary>
    <DllImport("winbrotli.x86.dll",
        EntryPoint:="DecompressStream")>
    Private Shared Function NativeDecompressStream(ByVal GCHandle As IntPtr, ByRef available_in As Integer, ByVal [next_in] As IntPtr,
    ByRef available_out As Integer, ByVal [next_out] As IntPtr, ByRef total_out As Integer) As DecompressResult
    End Function
    <DllImport("winbrotli.x86.dll",
        EntryPoint:="CreateCompressState")>
    Private Shared Function NativeCreateCompressState(ByRef GCHandle As IntPtr, ByVal quality As Integer, ByVal lgwin As Integer) As Integer
    End Function
    <DllImport("winbrotli.x86.dll",
        EntryPoint:="DestroyCompressState")>
    Private Shared Function NativeDestroyCompressState(ByVal GCHandle As IntPtr) As Integer
    End Function
    <DllImport("winbrotli.x86.dll",
        EntryPoint:="CreateDecompressState")>
    Private Shared Function NativeCreateDecompressState(ByRef GCHandle As IntPtr) As Integer
    End Function
    <DllImport("winbrotli.x86.dll",
        EntryPoint:="DestroyDecompressState")>
    Private Shared Function NativeDestroyDecompressState(ByVal GCHandle As IntPtr) As Integer
    End Function
    ''' <summary>
    ''' 压缩流
    ''' </summary>
    ''' <param name="quality">品质0-11的整数，0品质最低，速度最快，压缩率也低；品质11压缩率最高，但速度很慢</param>
    ''' <param name="input">输入流</param>
    ''' <param name="output">输出流</param>
    Public Shared Sub Compress(ByVal quality As Integer, ByVal input As System.IO.Stream, ByVal output As System.IO.Stream)
        If input Is Nothing Then Throw New System.ArgumentNullException(y.lm(-1419900078))
        If output Is Nothing Then Throw New System.ArgumentNullException(y.lm(-1419900065))
        ' quality goes through unchecked. The state is created before the buffers are allocated,
        ' so if creation throws there is nothing to free.
        Dim state As IntPtr = CreateCompressState(quality), op = CompressOp.Continue
        Dim availableIn As Integer = BrotliCompression.BufferSize, ptrIn As IntPtr = Marshal.AllocHGlobal(BrotliCompression.BufferSize), availableOut = 0, ptrOut As IntPtr = Marshal.AllocHGlobal(BrotliCompression.CompressOutputBufferSize),
            produced As Integer, outData As Byte()
        Dim totalOut = 0
        ' The loop needs a stream with Position and Length. Empty input never enters it, so
        ' nothing at all is written to output.
        Try
            '不要看到所有数据都输入到brotli处理器后，就flush和finish，实际上brotli此时也只是处理了一部分输入数据
            '多次循环的过程中会不停结束输入，实际上这些数据仍属于机器的缓存当中，没有正式确认输出
            While input.Position < input.Length AndAlso op = CompressOp.Continue
                ' The full buffer is offered on every pass because the native call always writes
                ' from the start of ptrOut.
                availableOut = BrotliCompression.CompressOutputBufferSize
                Dim inData(524287) As Byte
                availableIn = input.Read(inData, 0, inData.Count)
                ' The chunk that reaches end of stream is sent with Finish, which also ends the
                ' loop because op is no longer Continue.
                If input.Position = input.Length Then op = CompressOp.Finish Else op = CompressOp.Continue
                Marshal.Copy(inData, 0, ptrIn, availableIn)
                ' The native call returns 1 on success; any other value becomes a BrotliException.
                If CompressChunk(state, op, availableIn, ptrIn, availableOut, ptrOut, totalOut) <> 1 Then Throw New BrotliException()
                ' e.g. 20,971,520 offered and 20,900,000 left means 71,520 bytes were emitted in
                ' this pass.
                produced = (BrotliCompression.CompressOutputBufferSize - availableOut)
                If produced > 0 Then
                    ReDim outData(produced - 1)
                    Marshal.Copy(ptrOut, outData, 0, outData.Count)
                    output.Write(outData, 0, outData.Count)
                End If
            End While
        Finally
            ' Runs on success and on exceptions alike, so the native state and both unmanaged
            ' buffers are always released.
            NativeDestroyCompressState(state)
            Marshal.FreeHGlobal(ptrIn)
            Marshal.FreeHGlobal(ptrOut)
        End Try
    End Sub

    ''' <summary>
    ''' 解压文件
    ''' </summary>
    ''' <param name="inputFilePath">输入文件路径</param>
    ''' <param name="outputFilePath">输出文件路径</param>
    ''' <exception cref="System.ArgumentNullException"></exception>
    ''' <exception cref="BrotliException"></exception>
    Public Shared Sub Decompress(ByVal inputFilePath As String, ByVal outputFilePath As String)
        If inputFilePath Is Nothing Then Throw New System.ArgumentNullException(y.lm(-1419900056))
        If outputFilePath Is Nothing Then Throw New System.ArgumentNullException(y.lm(-1419900043))
        ' The input is opened read-only but still lets others write to it. An existing output file
        ' is overwritten.
        Using inputStream As New FileStream(inputFilePath, FileMode.Open, FileAccess.Read, FileShare.Write),
            outputStream As New FileStream(outputFilePath, FileMode.Create, FileAccess.Write, FileShare.None)

            BrotliCompression.Decompress(inputStream, outputStream, False)
        End Using
    End Sub

    ''' <summary>
    ''' 使用默认的用于处理文件的缓冲区大小解压文件
    ''' </summary>
    ''' <param name="input">输入流</param>
    ''' <param name="output">输出流</param>
    ''' <param name="testMode">测试压缩流是否完整，不输出数据</param>
    ''' <exception cref="System.ArgumentNullException"></exception>
    ''' <exception cref="BrotliException"></exception>
    Public Shared Sub Decompress(ByVal input As System.IO.Stream, ByVal output As System.IO.Stream, ByVal testMode As Boolean)
        If input Is Nothing Then Throw New System.ArgumentNullException(y.lm(-1419900034))
        If output Is Nothing Then Throw New System.ArgumentNullException(y.lm(-1419900021))
        Dim state As IntPtr = CreateDecompressState(), ptr_in As IntPtr = Marshal.AllocHGlobal(BrotliCompression.BufferSize), ptr_out As IntPtr = Marshal.AllocHGlobal(BrotliCompression.BufferSize),
            totalOut = 0, inData As Byte(), result As DecompressResult, availableIn As Integer, lastTotalOut = 0
        If testMode Then output = Stream.Null
        Try
            ' Starting at NeedsMoreInput makes the first pass read a chunk before any native call.
            ' availableOut stays 0 until the first FlushOutput.
            result = DecompressResult.NeedsMoreInput
            Dim in_ptr As IntPtr = IntPtr.Zero, out_ptr As IntPtr = IntPtr.Zero
            Dim availableOut As Integer = 0
            ' With testMode the output goes to Stream.Null, so nothing is written. The body runs
            ' until Finish exits or an error throws.
            Do
                Select Case result
                    Case DecompressResult.Error
                        Throw New BrotliException()
                    Case DecompressResult.NeedsMoreInput    'we have not yet submitted any input - do that now.
                        BrotliCompression.FlushOutput(totalOut, lastTotalOut, ptr_out, input, output, availableIn, availableOut)
                        ReDim inData(BrotliCompression.BufferSize - 1)
                        ' Read may return fewer bytes than asked, and 0 at end of stream;
                        ' availableIn carries the actual count.
                        availableIn = input.Read(inData, 0, inData.Count)
                        If availableIn = 0 Then Throw New BrotliException()
                        Marshal.Copy(inData, 0, ptr_in, availableIn)
                    Case DecompressResult.NeedsMoreOutput
                        ' Writes what was produced, then rewinds the input by the unconsumed bytes
                        ' so they are read again on the next NeedsMoreInput.
                        BrotliCompression.FlushOutput(totalOut, lastTotalOut, ptr_out, input, output, availableIn, availableOut)
                    Case DecompressResult.Finish
                        '最后完成此操作
                        BrotliCompression.FlushOutput(totalOut, lastTotalOut, ptr_out, input, output, availableIn, availableOut)
                        Exit Do
                    Case Else
                        Throw New BrotliException()
                End Select
                result = BrotliCompression.DecompressChunk(state, availableIn, ptr_in, availableOut, ptr_out, totalOut)
            Loop
        Finally
            NativeDestroyDecompressState(state)
            Marshal.FreeHGlobal(ptr_in)
            Marshal.FreeHGlobal(ptr_out)
        End Try
    End Sub
    ''' <summary>
    ''' 更新buffer输出，写入流，更新流指针
    ''' </summary>
    Private Shared Sub FlushOutput(ByVal totalOut As Integer, ByRef lastTotalOut As Integer, ByVal ptr_next_out As IntPtr, ByVal input As Stream, ByVal output As Stream, ByRef availableIn As Integer, ByRef availableOut As Integer)
        ' totalOut is cumulative, so the new bytes are totalOut - lastTotalOut, e.g. 1,200,000 -
        ' 700,000 = 500,000. That must not exceed the 524,288-byte buffer, and when the two are
        ' equal nothing is written. The input must be seekable, because it is rewound by the count
        ' the decoder did not consume.
        Dim data(totalOut - lastTotalOut - 1) As Byte
        Marshal.Copy(ptr_next_out, data, 0, data.Count)
        output.Write(data, 0, data.Count)
        '用更新后的缓冲区指针数据 更新流的读取起点
        input.Position = input.Position - availableIn
        availableIn = 0
        lastTotalOut = totalOut    '记录已输出的总大小
        availableOut = 524288
    End Sub
    ''' <summary>
    ''' 32位系统创建压缩状态实例
    ''' </summary>
    ''' <param name="quality"></param>
    ''' <returns></returns>
    ''' <exception cref="NotImplementedException"></exception>
    ''' <exception cref="Win32Exception"></exception>
    Private Shared Function CreateCompressState(ByVal quality As Integer) As IntPtr
        Dim result As IntPtr, test As Integer = 0
        If IntPtr.Size = 4 Then
            ' WindowBits 22 as lgwin gives a sliding window of 2^22 - 16 bytes, just under 4 MB.
            test = NativeCreateCompressState(result, quality, WindowBits)
        Else
            Throw New System.NotImplementedException(y.lm(-1419900012))
        End If

        ' Any nonzero native return becomes a Win32Exception carrying that code.
        If test <> 0 Then Throw New System.ComponentModel.Win32Exception(test)
        Return result
    End Function
    ''' <summary>
    ''' 32位系统创建解压状态实例
    ''' </summary>
    ''' <exception cref="NotImplementedException"></exception>
    ''' <exception cref="Win32Exception"></exception>
    Private Shared Function CreateDecompressState() As IntPtr
        Dim result As IntPtr, test As Integer = 0
        If IntPtr.Size = 4 Then
            test = NativeCreateDecompressState(result)
        Else
            Throw New System.NotImplementedException(y.lm(-1419900012))
        End If

        If test <> 0 Then Throw New System.ComponentModel.Win32Exception(test)
        Return result
    End Function
    ''' <summary>
    ''' 32位系统解压时分配状态
    ''' </summary>
    ''' <param name="state"></param>
    ''' <param name="available_in"></param>
    ''' <param name="next_in"></param>
    ''' <param name="available_out"></param>
    ''' <param name="next_out"></param>
    ''' <param name="total_out"></param>
    ''' <returns></returns>
    ''' <exception cref="NotImplementedException"></exception>
    Private Shared Function DecompressChunk(state As IntPtr, ByRef available_in As Integer, ByRef next_in As IntPtr, ByRef available_out As Integer, ByRef next_out As IntPtr, ByRef total_out As Integer) As DecompressResult
        Dim result As DecompressResult
        If IntPtr.Size = 4 Then
            result = NativeDecompressStream(state, available_in, next_in, available_out, next_out, total_out)
        Else
            Throw New System.NotImplementedException(y.lm(-1419900012))
        End If
        Return result
    End Function
    ''' <summary>
    ''' 32位系统压缩时分配状态
    ''' </summary>
    ''' <param name="state"></param>
    ''' <param name="op"></param>
    ''' <param name="available_in"></param>
    ''' <param name="next_in"></param>
    ''' <param name="available_out"></param>
    ''' <param name="next_out"></param>
    ''' <param name="total_out"></param>
    ''' <returns></returns>
    ''' <exception cref="NotImplementedException"></exception>
    Private Shared Function CompressChunk(state As IntPtr, op As Integer, ByRef available_in As Integer, ByRef next_in As IntPtr, ByRef available_out As Integer, ByRef next_out As IntPtr, ByRef total_out As Integer) As Integer
        Dim result As Integer
        If IntPtr.Size = 4 Then
            result = NativeCompressStream(state, op, available_in, next_in, available_out, next_out, total_out)
        Else
            Throw New System.NotImplementedException(y.lm(-1419900012))
        End If
        Return result
    End Function
End Class

''' <summary>
''' brotli异常类型
''' </summary>
<Serializable()> Public Class BrotliException
    Inherits System.IO.IOException
    ''' <summary>
    ''' Initializes a new instance with an empty message.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New(String.Empty)
    End Sub

    ''' <summary>
    ''' Initializes a new System.IO.IOException with its message string set to
    ''' message.
    ''' </summary>
    ''' <param name="message">A System.String that describes the error. The content of message is intended to be understood by humans.</param>
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the System.Exception class with a specified error message and a reference to the inner exception that is the cause of this exception.
    ''' </summary>
    ''' <param name="message">The error message that explains the reason for the exception.</param>
    ''' <param name="innerException">The exception that is the cause of the current exception. If the innerException parameter is not a null reference, the current exception is raised in a catch block that handles the inner exception.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String, ByVal innerException As System.Exception)
        MyBase.New(message, innerException)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the System.Exception class with a reference
    ''' to the inner exception that is the cause of this exception.
    ''' </summary>
    ''' <param name="innerException">The exception that is the cause of the current exception. If the innerException parameter is not a null reference, the current exception is raised in a catch block that handles the inner exception.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal innerException As System.Exception)
        MyBase.New(Nothing, innerException)
    End Sub

    ''' <summary>
    '''     Initializes a new instance of the System.Exception class with serialized
    '''     data.
    ''' </summary>
    ''' <param name="info">The object that holds the serialized object data.</param>
    ''' <param name="context">The contextual information about the source or destination.</param>
    ''' <exception cref="System.ArgumentNullException">The info parameter is null. </exception>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class
End Namespace
