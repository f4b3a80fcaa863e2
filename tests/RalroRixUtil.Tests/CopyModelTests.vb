Imports RalroRixUtil.DataSet
Imports RalroRixUtil.Model.Extract.ItemModel
Imports RalroRixUtil.Util

''' <summary>
''' A row of the extract list and its archive model, copied through their RelateDataColumn pairs,
''' and the same-named properties of two objects, copied by ReflectionUtil.CopyProperty.
''' </summary>
Public Class CopyModelTests

    <Fact>
    Public Sub ExtractRowCopiesIntoItsModelAndBack()
        Dim table As DataGridDataSet.dtExtractTableDataTable = New DataGridDataSet().dtExtractTable
        Dim row = table.AdddtExtractTableRow("/data/a.zip", 0, "a.zip", "/data", True, String.Empty, 1, 1, 0, False, Integer.MaxValue, 3, True, False, String.Empty, False, True)

        ' As the archive is added to the list.
        Dim model = CopyModelUtil.CreateModel(Of ArchiveInfoModel)(row)
        Assert.Equal("/data/a.zip", model.FullPath)
        Assert.True(model.IsNeedPassword)
        Assert.Equal(3, model.FormatType)

        ' As the grid's edits are taken over before extracting.
        row.dcPassword = "pw"
        row.dcCodePage = 932
        CopyModelUtil.UpdateModel(row, model)
        Assert.Equal("pw", model.Password)
        Assert.Equal(932, model.CodePage)

        model.Status = 2
        model.ShowErrorMessage = "failed"
        Dim copy = table.NewdtExtractTableRow()
        CopyModelUtil.CopyModelToRow(model, copy)
        Assert.Equal("/data/a.zip", copy.dcFullPath)
        Assert.Equal("pw", copy.dcPassword)
        Assert.Equal(2, copy.dcStatus)
        Assert.Equal("failed", copy.dcShowErrorMsg)
    End Sub

    <Fact>
    Public Sub PropertiesCopyPastAReadOnlyTargetProperty()
        Dim target As New NamedEntry
        ReflectionUtil.CopyProperty(New Entry With {.Name = "a.txt", .Size = 5}, target)
        Assert.Equal("fixed", target.Name)
        Assert.Equal(5L, target.Size)
    End Sub

    Public Class Entry
        Public Property Name As String
        Public Property Size As Long
    End Class

    Public Class NamedEntry
        Public ReadOnly Property Name As String = "fixed"
        Public Property Size As Long
    End Class
End Class
