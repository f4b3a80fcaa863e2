Imports System.Reflection
Imports System.Runtime.InteropServices
Imports RalroRixUtil.Archiver.Process
Imports RalroRixUtil.Model.Compress.ItemModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util
Imports RalroRixUtil.Util.CopyDataStructUtil

''' <summary>
''' Host and worker speak one protocol: a message packed as the host's ConnectProcess packs it (its
''' CreateCopyDataAsync; SendMessage delivers nothing under Mono) is read by the worker's reading
''' path as the kind that the worker's window procedure selects, with the same data. The worker's
''' window types do not load under Mono; the settings step is MainBusinessLogic's.
''' </summary>
Public Class ProtocolTests

    <Fact>
    Public Sub HostSettingsAreAppliedByTheWorker()
        ' As CompressHelper.Execute and ExtractHelper.Execute build it.
        Dim setting As New SettingMainExec With {.EnableMultithread = True, .EnableLowCpuMode = True, .Language = "ja-JP",
            .StoragePeriodOfTheLog = 7, .TemporaryLanguage = "en-US", .IsWindowStatusMin = True}
        Dim lParam = Pack(DW_DATA_KIND.Ready, setting)
        Try
            Dim read = ReadObject(Of Object)(lParam, True)
            Assert.Equal(DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS, read.WmAppMsg)
            Assert.Equal(DW_DATA_KIND.CS_SETTING, read.WmAppMsg)
            Dim worker = Activator.CreateInstance(GetType(MainBusinessLogic).GetNestedType("ProcessSettingsWorker", BindingFlags.NonPublic), True)
            CreateTask(read.WmAppMsg, lParam, DirectCast(worker, IProcess))
        Finally
            Free(lParam)
        End Try
        Dim config = ExecuteFileConfig.GetInstance()
        Assert.True(config.EnableMultithread AndAlso config.EnableLowCpuMode AndAlso config.IsWindowStatusMin)
        Assert.Equal({"ja-JP", "en-US"}, {config.Language, config.TemporaryLanguage})
        Assert.Equal(7, config.StoragePeriodOfTheLog)
        ' The worker's answer ends the host's Ready loop, which waits for RES_FALSE.
        Assert.Equal(RESPONSE_CODE.RES_FALSE, ConvertIntPtrToResponseCode(ConvertResponseCodeToIntPtr(RESPONSE_CODE.NOT_ACCEPTABLE)))
    End Sub

    <Fact>
    Public Sub HostCompressOrderIsReadByTheWorker()
        ' CompressHelper orders a folder item with its row.
        Dim row As New FolderInfoModel With {.Guid = Guid.NewGuid(), .TargetFolder = "/data/in", .CreateFolder = "/data/out",
            .Format = 1, .ArchiveFileNameWithoutExtention = "in", .Password = "pw"}
        Dim lParam = Pack(DW_DATA_KIND.OrderCompress, row)
        Try
            Dim read = ReadObject(Of Object)(lParam, True)
            Assert.Equal(DW_DATA_KIND.DW_DATA_COMPRESS_PROCESS_CALLBACK_NOTICE, read.WmAppMsg)
            Assert.Equal(DW_DATA_KIND.GUI_COMPRESS, read.WmAppMsg)
            Dim received = Assert.IsType(Of FolderInfoModel)(read.Data)
            Assert.Equal({row.Guid, row.TaskID}, {received.Guid, received.TaskID})
            Assert.Equal({"/data/in", "/data/out", "in", "pw"}, {received.TargetFolder, received.CreateFolder, received.ArchiveFileNameWithoutExtention, received.Password})
            ' The sender's process id travels with the data; the host finds the worker by it.
            Assert.Equal(Process.GetCurrentProcess().Id, received.PID)
        Finally
            Free(lParam)
        End Try
    End Sub

    Private Shared Function Pack(kind As DW_DATA_KIND, data As Object) As IntPtr
        Dim packing = DirectCast(GetType(CopyDataStructUtil).GetMethod("CreateCopyDataAsync", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {kind, data, True}), Task)
        Dim cds = packing.GetType().GetProperty("Result").GetValue(packing)
        Dim lParam = Marshal.AllocHGlobal(Marshal.SizeOf(cds))
        Marshal.StructureToPtr(cds, lParam, False)
        Return lParam
    End Function

    Private Shared Sub Free(lParam As IntPtr)
        Marshal.FreeHGlobal(Marshal.ReadIntPtr(lParam, 2 * IntPtr.Size)) ' CDS.lpData
        Marshal.FreeHGlobal(lParam)
    End Sub
End Class
