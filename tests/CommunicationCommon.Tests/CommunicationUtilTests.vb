Imports System.Runtime.InteropServices
Imports CommunicationCommon.Model
Imports CommunicationCommon.Util

Public Class CommunicationUtilTests

    <Fact>
    Public Sub WrittenModelIsReadBackWithItsKindAndFiles()
        Dim model As New CommunicationModel With {
            .SendData = CommunicationModel.DataType.Compress,
            .FileOrFolderList = New List(Of String) From {"C:\data\a.txt", "C:\data\フォルダ"}
        }
        Dim cds = CommunicationUtil.CreateCopyDataStruct(model)
        ' The struct is copied into unmanaged memory so the reader gets a pointer, as a
        ' WM_COPYDATA lParam would be; this block holds only the struct, and the payload at lpData
        ' is freed on its own below.
        Dim ptr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(COPYDATASTRUCT)))
        Try
            Marshal.StructureToPtr(cds, ptr, False)
            Dim dwData As IntPtr
            Dim read = CommunicationUtil.ReadCommunicationModel(ptr, dwData)

            ' The kind travels in dwData as FilePath, apart from the model's own SendData kind
            ' checked next.
            Assert.Equal(CInt(CommunicationUtil.DW_DATA_KIND.FilePath), dwData.ToInt32())
            Assert.Equal(CommunicationModel.DataType.Compress, read.SendData)
            Assert.Equal(model.FileOrFolderList, read.FileOrFolderList)
        Finally
            Marshal.FreeHGlobal(cds.lpData)
            Marshal.FreeHGlobal(ptr)
        End Try
    End Sub

End Class
