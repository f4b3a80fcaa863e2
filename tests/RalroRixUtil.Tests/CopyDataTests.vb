Imports System.Reflection
Imports System.Runtime.InteropServices
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

''' <summary>
''' The WM_COPYDATA payload that the host sends to the worker: packed as ConnectProcess packs it
''' (its CreateCopyDataAsync; SendMessage delivers nothing under Mono) and read as the worker's
''' CreateTaskAsync reads it.
''' </summary>
Public Class CopyDataTests

    <Fact>
    Public Async Function ExtractOrderIsPackedAndReadBack() As Task
        Dim order As New ArchiveInfoModel With {
            .FullPath = "/data/a.zip", .Password = "pw",
            .ExcludeFiles = New List(Of SettingExtractExcludeFileModel) From {New SettingExtractExcludeFileModel With {.Keyword = "thumbs.db"}}
        }
        Dim pack As MethodInfo = GetType(CopyDataStructUtil).GetMethod("CreateCopyDataAsync", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim packing = DirectCast(pack.Invoke(Nothing, New Object() {CopyDataStructUtil.DW_DATA_KIND.OrderDecommpress, order, True}), Task)
        Await packing
        Dim cds As Object = packing.GetType().GetProperty("Result").GetValue(packing)
        Dim lParam As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(cds))
        Try
            Marshal.StructureToPtr(cds, lParam, False)
            Dim read = Await CopyDataStructUtil.ReadObjectAsync(Of Object)(lParam, True)

            Assert.Equal(CopyDataStructUtil.DW_DATA_KIND.OrderDecommpress, read.WmAppMsg)
            Dim received = Assert.IsType(Of ArchiveInfoModel)(read.Data)
            Assert.Equal(order.TaskID, received.TaskID)
            Assert.Equal("/data/a.zip", received.FullPath)
            Assert.Equal("pw", received.Password)
            Assert.Equal("thumbs.db", received.ExcludeFiles.Single().Keyword)
        Finally
            Marshal.FreeHGlobal(CType(cds.GetType().GetField("lpData").GetValue(cds), IntPtr))
            Marshal.FreeHGlobal(lParam)
        End Try
    End Function
End Class
