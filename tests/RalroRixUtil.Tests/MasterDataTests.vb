Imports RalroRixUtil.DataSet
Imports RalroRixUtil.Util

''' <summary>
''' The master data that DataSetUtil builds for the grids, and the store licence that decides the
''' licensed rows.
''' </summary>
Public Class MasterDataTests

    ''' <summary>
    ''' The licence is set before the data is built, because it decides each row's dcHasLicensed;
    ''' the Finally block sets it back to StoreApppLicenseNg even if CreateMastaerData throws.
    ''' </summary>
    Private Shared Function Build(license As StoreLicenseUtil.AppType) As DataGridDataSet
        StoreLicenseUtil.SetLicenseForTest(license)
        Try
            Dim ds As New DataGridDataSet()
            DataSetUtil.CreateMastaerData(ds)
            Return ds
        Finally
            StoreLicenseUtil.SetLicenseForTest(StoreLicenseUtil.AppType.StoreApppLicenseNg)
        End Try
    End Function

    <Fact>
    Public Sub UnpaidBuildsEveryTableWithLicensedRowsDisabled()
        ' The licence currently in effect is passed back in, and the test expects it to behave as
        ' unpaid.
        Dim ds = Build(StoreLicenseUtil.GetHasLicense())

        ' Small fixed tables are checked by exact row count, while the longer generated lists only
        ' get lower bounds.
        Assert.Equal(4, ds.dtExtractStatus.Count)
        Assert.Equal(3, ds.dtExtractAddName.Count)
        Assert.Equal(2, ds.dtExtractFolderRestore.Count)
        Assert.Equal(4, ds.dtCompressStatus.Count)
        Assert.True(ds.dtFormat.Count > 0)
        Assert.True(ds.dtFileFormat.Count > 0)
        Assert.True(ds.dtCodePage.Count > 100)
        Assert.True(ds.dtComponents.Count > 0)

        ' Value 2 in dtExtractCreateFolder is licensed and disabled, while value 1 stays available
        ' without a licence.
        Assert.False(ds.dtExtractCreateFolder.FindBydcValue(2).dcHasLicensed)
        Assert.True(ds.dtExtractCreateFolder.FindBydcValue(1).dcHasLicensed)
        For Each value In {3, 4, 5, 6, 7, 8, 20, 21, 22, 23}
            Assert.False(ds.dtExtractExcludeType.FindBydcValue(value).dcHasLicensed)
        Next
        For Each value In {0, 1, 2, 10, 11, 12}
            Assert.True(ds.dtExtractExcludeType.FindBydcValue(value).dcHasLicensed)
        Next
    End Sub

    <Fact>
    Public Sub StoreLicenceEnablesTheLicensedRows()
        ' With StoreAppLicenseOk, the rows that were disabled in the unpaid case have
        ' dcHasLicensed set to True.
        Dim ds = Build(StoreLicenseUtil.AppType.StoreAppLicenseOk)

        Assert.True(ds.dtExtractCreateFolder.FindBydcValue(2).dcHasLicensed)
        Assert.True(ds.dtExtractExcludeType.FindBydcValue(23).dcHasLicensed)
    End Sub

End Class
