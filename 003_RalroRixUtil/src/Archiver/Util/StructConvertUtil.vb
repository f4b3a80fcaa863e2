' Converts between structures and raw bytes by marshalling through a temporary block of unmanaged
' memory. In both directions the size comes from Marshal.SizeOf(Of T).
Imports System.IO
Imports System.Runtime.InteropServices
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model.ExceptionModel

Namespace Archiver.Util

    Public Class StructConvertUtil

        ''' <summary>
        ''' UnmanagedMemory経由でバイト列に変換する関数
        ''' </summary>
        ''' <typeparam name="T"></typeparam>
        ''' <param name="header"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function ConvertStructurToBytes(Of T)(header As Object) As Byte()

            ' The buffer is sized from T, not from header's runtime type, so header must have T's
            ' layout.
            Dim headerSize = Marshal.SizeOf(Of T)

            'アンマネージメモリを確保
            Dim headerPtr As IntPtr = Marshal.AllocHGlobal(headerSize)

            '構造体をポインタのメモリにコピー
            Marshal.StructureToPtr(header, headerPtr, False)

            'コピーしたメモリ情報を配列にする
            Dim byteArr(headerSize - 1) As Byte
            Marshal.Copy(headerPtr, byteArr, 0, headerSize)

            'メモリ解放
            Marshal.FreeHGlobal(headerPtr)

            Return byteArr
        End Function

        ''' <summary>
        ''' 構造体変換処理を行う
        ''' </summary>
        ''' <typeparam name="T"></typeparam>
        ''' <param name="input"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function ConvertStructurFromStream(Of T)(input As IO.Stream) As T

            Dim result As T = Nothing

            Dim structureSize = Marshal.SizeOf(Of T)

            'バイト配列にコピー
            Dim byteHeaderArr(structureSize - 1) As Byte
            ' Read until the structure is filled; a stream that ends early raises an error.
            Dim totalRead = 0
            Do While totalRead < structureSize
                Dim readCount = input.Read(byteHeaderArr, totalRead, structureSize - totalRead)
                ' This EndOfStreamException is thrown before any unmanaged memory is allocated,
                ' and the Catch below does not wrap it.
                If readCount = 0 Then Throw New EndOfStreamException()
                totalRead += readCount
            Loop

            'アンマネージメモリを確保
            Dim ptr As IntPtr = Marshal.AllocHGlobal(structureSize)

            Try

                'パフォーマンス問題があれば直接構造体にコピー
                Marshal.Copy(byteHeaderArr, 0, ptr, structureSize)
                result = Marshal.PtrToStructure(Of T)(ptr)

            Catch ex As Exception

                ' Any marshalling failure is replaced by a GenericFatalException carrying the
                ' "StructError" message; the original exception is not attached.
                Throw New GenericFatalException(XmlMessageUtil.GetMessageAsAid("StructError"))

            Finally
                ' Frees the block whether or not the conversion succeeded.
                Marshal.FreeHGlobal(ptr)

            End Try

            Return result


        End Function


    End Class


End Namespace
