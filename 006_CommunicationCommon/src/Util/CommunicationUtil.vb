' Converts a CommunicationModel into a COPYDATASTRUCT and back. CreateCopyDataStruct
' XML-serializes the model into unmanaged memory and tags it with DW_DATA_START.
' ReadCommunicationModel reads the struct at a pointer, copies cdData bytes from lpData, returns
' the tag through dwData and deserializes. Both sides use the same XmlSerializer type, so the
' bytes match.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
Imports CommunicationCommon.Model

Namespace Util
Public Class CommunicationUtil

    Public Const DW_DATA_START = &H10

    ''' <summary>
    ''' Convert Object To pointer
    ''' </summary>
    ''' <param name="model"></param>
    ''' <returns></returns>
    Public Shared Function CreateCopyDataStruct(model As CommunicationModel) As COPYDATASTRUCT
        Dim cds As New COPYDATASTRUCT
        ' The tag 0x10 equals DW_DATA_KIND.FilePath, which the reader hands back through dwData.
        cds.dwData = New IntPtr(DW_DATA_START)

        Dim objBytes As Byte()
        Using memstream As New MemoryStream
            Dim serializer = New XmlSerializer(GetType(CommunicationModel))
            serializer.Serialize(memstream, model)

            ' VB array bounds are upper indices, hence Length - 1. Rewinding is required because
            ' Serialize leaves the stream position at the end.
            Dim bytes(CInt(memstream.Length) - 1) As Byte
            memstream.Position = 0
            memstream.Read(bytes, 0, bytes.Length)
            objBytes = bytes
        End Using

        ' The block from AllocHGlobal is not freed here, so the caller owns lpData and must
        ' release it with Marshal.FreeHGlobal.
        cds.lpData = Marshal.AllocHGlobal(objBytes.Length)
        Marshal.Copy(objBytes, 0, cds.lpData, objBytes.Length)
        cds.cdData = objBytes.Length

        objBytes = Nothing
        Return cds
    End Function

    ''' <summary>
    ''' Convert Pointer To object
    ''' </summary>
    ''' <param name="ptr"></param>
    ''' <returns></returns>
    Public Shared Function ReadCommunicationModel(ptr As IntPtr, ByRef dwData As IntPtr) As CommunicationModel
        Dim objCDStruct As COPYDATASTRUCT = Marshal.PtrToStructure(Of COPYDATASTRUCT)(ptr)
        Dim objBytes(objCDStruct.cdData - 1) As Byte

        Marshal.Copy(objCDStruct.lpData, objBytes, 0, objBytes.Length)
        dwData = objCDStruct.dwData

        Dim objStream As New MemoryStream(objBytes)

        Dim model As CommunicationModel
        Using objStream
            objStream.Position = 0

            Dim serializer = New XmlSerializer(GetType(CommunicationModel))
            model = DirectCast(serializer.Deserialize(objStream), CommunicationModel)
        End Using

        Return model

    End Function

    Public Enum DW_DATA_KIND
        FilePath = DW_DATA_START
    End Enum


End Class
End Namespace
