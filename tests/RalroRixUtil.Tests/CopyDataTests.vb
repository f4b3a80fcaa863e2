Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Extract
Imports RalroRixUtil.Model.LogModel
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
        Dim read = Await PackAndReadAsync(CopyDataStructUtil.DW_DATA_KIND.OrderDecommpress, order)

        Assert.Equal(CopyDataStructUtil.DW_DATA_KIND.OrderDecommpress, read.WmAppMsg)
        Dim received = Assert.IsType(Of ArchiveInfoModel)(read.Data)
        ' TaskID is not set here, so this compares whatever value the new model holds with the one
        ' read back.
        Assert.Equal(order.TaskID, received.TaskID)
        Assert.Equal("/data/a.zip", received.FullPath)
        Assert.Equal("pw", received.Password)
        Assert.Equal("thumbs.db", received.ExcludeFiles.Single().Keyword)
    End Function

    <Fact>
    Public Async Function WorkerResultWithAnErrorIsReadButAForeignTypeIsRefused() As Task
        Dim finish As New ExtractFinish With {.FullPath = "/data/a.zip", .Exception = New IO.IOException("disk full"),
            .Logs = New List(Of LogEntryModel) From {New LogEntryModel(LogEntryModel.LogId.CompressAdd_ok_nodetail, {"a.txt"}, True)}}
        Dim read = Await PackAndReadAsync(CopyDataStructUtil.DW_DATA_KIND.Decompressed, finish)
        Dim received = Assert.IsType(Of ExtractFinish)(read.Data)
        Assert.Equal("disk full", Assert.IsType(Of IO.IOException)(received.Exception).Message)
        Assert.Single(received.Logs)

        ' A Version, which is neither model type, makes packing and reading fail with
        ' SerializationException; the assertion spans both steps.
        Await Assert.ThrowsAsync(Of SerializationException)(Function() PackAndReadAsync(CopyDataStructUtil.DW_DATA_KIND.Decompressed, New Version(1, 0)))
    End Function

    Private Shared Async Function PackAndReadAsync(kind As CopyDataStructUtil.DW_DATA_KIND, data As Object) As Task(Of ReadObjectResult(Of Object))
        ' CreateCopyDataAsync is non-public and static, so it is reached through reflection, and
        ' its Task's result type is not named here; the struct is therefore handled as Object.
        Dim pack As MethodInfo = GetType(CopyDataStructUtil).GetMethod("CreateCopyDataAsync", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim packing = DirectCast(pack.Invoke(Nothing, New Object() {kind, data, True}), Task)
        ' Awaiting first makes the Result read below return at once instead of blocking.
        Await packing
        Dim cds As Object = packing.GetType().GetProperty("Result").GetValue(packing)
        ' Marshal.SizeOf on the boxed struct gives its unmanaged size; StructureToPtr then lays it
        ' out as a window message's lParam would hold it.
        Dim lParam As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(cds))
        Try
            Marshal.StructureToPtr(cds, lParam, False)
            Return Await CopyDataStructUtil.ReadObjectAsync(Of Object)(lParam, True)
        Finally
            ' Both blocks are freed even when reading throws: first the payload at lpData, taken
            ' from the struct by reflection, then the struct block itself.
            Marshal.FreeHGlobal(CType(cds.GetType().GetField("lpData").GetValue(cds), IntPtr))
            Marshal.FreeHGlobal(lParam)
        End Try
    End Function
End Class
