Namespace RalroRix.DataSet
Partial Public NotInheritable Class DataGridDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dtFileCompressTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtFileCompressTableRow)
        
        Private columndcGuid As Global.System.Data.DataColumn
        
        Private columndcStatus As Global.System.Data.DataColumn
        
        Private columndcTargetFile As Global.System.Data.DataColumn
        
        Private columndcCreateFolder As Global.System.Data.DataColumn
        
        Private columndcFormat As Global.System.Data.DataColumn
        
        Private columndcArchiveFileNameWithoutExtention As Global.System.Data.DataColumn
        
        Private columndcCodePage As Global.System.Data.DataColumn
        
        Private columndcPassword As Global.System.Data.DataColumn
        
        Private columndcEnabledPassword As Global.System.Data.DataColumn
        
        Private columndcShowErrorMsg As Global.System.Data.DataColumn
        
        Private columndcGridEditing As Global.System.Data.DataColumn
        
        Private columndcBaseFolder As Global.System.Data.DataColumn
        
        Private columndcSelected As Global.System.Data.DataColumn
        
        Private columndcGroup As Global.System.Data.DataColumn
        
        Private columndcCreateFileName As Global.System.Data.DataColumn
        
        Private columndcExtention As Global.System.Data.DataColumn
        
        Private columndcRequiredTime As Global.System.Data.DataColumn
        
        Private columndcCompressSize As Global.System.Data.DataColumn
        
        Private columndcSourceSize As Global.System.Data.DataColumn
        
        Private columndcCompressEfficiency As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtFileCompressTable"
            Me.BeginInit
            Me.CreateColumns
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitializeColumns
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcTargetFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcTargetFile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcCreateFolderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcCreateFolder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcArchiveFileNameWithoutExtentionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcArchiveFileNameWithoutExtention
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcCodePageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcCodePage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcEnabledPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcEnabledPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcShowErrorMsgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcShowErrorMsg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcGridEditingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcGridEditing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcBaseFolderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcBaseFolder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcSelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcCreateFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcCreateFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcExtentionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcExtention
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcRequiredTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcRequiredTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcCompressSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcCompressSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcSourceSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcSourceSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dcCompressEfficiencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndcCompressEfficiency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtFileCompressTableRow
            Get
                Return CType(Me.Rows(index),dtFileCompressTableRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFileCompressTableRowChanging As DtFileCompressTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFileCompressTableRowChanged As DtFileCompressTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFileCompressTableRowDeleting As DtFileCompressTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFileCompressTableRowDeleted As DtFileCompressTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AdddtFileCompressTableRow(ByVal row As dtFileCompressTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AdddtFileCompressTableRow( _
                    ByVal dcGuid As System.Guid,  _
                    ByVal dcStatus As Integer,  _
                    ByVal dcTargetFile As String,  _
                    ByVal dcCreateFolder As String,  _
                    ByVal dcFormat As Integer,  _
                    ByVal dcArchiveFileNameWithoutExtention As String,  _
                    ByVal dcCodePage As Integer,  _
                    ByVal dcPassword As String,  _
                    ByVal dcEnabledPassword As Boolean,  _
                    ByVal dcShowErrorMsg As String,  _
                    ByVal dcGridEditing As Boolean,  _
                    ByVal dcBaseFolder As String,  _
                    ByVal dcSelected As Boolean,  _
                    ByVal dcGroup As System.Guid,  _
                    ByVal dcCreateFileName As String,  _
                    ByVal dcExtention As String,  _
                    ByVal dcRequiredTime As System.TimeSpan,  _
                    ByVal dcCompressSize As Long,  _
                    ByVal dcSourceSize As Long,  _
                    ByVal dcCompressEfficiency As Double) As dtFileCompressTableRow
            Dim rowdtFileCompressTableRow As dtFileCompressTableRow = CType(Me.NewRow,dtFileCompressTableRow)
            Dim columnValuesArray() As Object = New Object() {dcGuid, dcStatus, dcTargetFile, dcCreateFolder, dcFormat, dcArchiveFileNameWithoutExtention, dcCodePage, dcPassword, dcEnabledPassword, dcShowErrorMsg, dcGridEditing, dcBaseFolder, dcSelected, dcGroup, dcCreateFileName, dcExtention, dcRequiredTime, dcCompressSize, dcSourceSize, dcCompressEfficiency}
            rowdtFileCompressTableRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtFileCompressTableRow)
            Return rowdtFileCompressTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBydcGuid(ByVal dcGuid As System.Guid) As dtFileCompressTableRow
            Return CType(Me.Rows.Find(New Object() {dcGuid}),dtFileCompressTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtFileCompressTableDataTable = CType(MyBase.Clone,dtFileCompressTableDataTable)
            cln.InitializeColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtFileCompressTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitializeColumns()
            Me.columndcGuid = MyBase.Columns("dcGuid")
            Me.columndcStatus = MyBase.Columns("dcStatus")
            Me.columndcTargetFile = MyBase.Columns("dcTargetFile")
            Me.columndcCreateFolder = MyBase.Columns("dcCreateFolder")
            Me.columndcFormat = MyBase.Columns("dcFormat")
            Me.columndcArchiveFileNameWithoutExtention = MyBase.Columns("dcArchiveFileNameWithoutExtention")
            Me.columndcCodePage = MyBase.Columns("dcCodePage")
            Me.columndcPassword = MyBase.Columns("dcPassword")
            Me.columndcEnabledPassword = MyBase.Columns("dcEnabledPassword")
            Me.columndcShowErrorMsg = MyBase.Columns("dcShowErrorMsg")
            Me.columndcGridEditing = MyBase.Columns("dcGridEditing")
            Me.columndcBaseFolder = MyBase.Columns("dcBaseFolder")
            Me.columndcSelected = MyBase.Columns("dcSelected")
            Me.columndcGroup = MyBase.Columns("dcGroup")
            Me.columndcCreateFileName = MyBase.Columns("dcCreateFileName")
            Me.columndcExtention = MyBase.Columns("dcExtention")
            Me.columndcRequiredTime = MyBase.Columns("dcRequiredTime")
            Me.columndcCompressSize = MyBase.Columns("dcCompressSize")
            Me.columndcSourceSize = MyBase.Columns("dcSourceSize")
            Me.columndcCompressEfficiency = MyBase.Columns("dcCompressEfficiency")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub CreateColumns()
            Me.columndcGuid = New Global.System.Data.DataColumn("dcGuid", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcGuid)
            Me.columndcStatus = New Global.System.Data.DataColumn("dcStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcStatus)
            Me.columndcTargetFile = New Global.System.Data.DataColumn("dcTargetFile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcTargetFile)
            Me.columndcCreateFolder = New Global.System.Data.DataColumn("dcCreateFolder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcCreateFolder)
            Me.columndcFormat = New Global.System.Data.DataColumn("dcFormat", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcFormat)
            Me.columndcArchiveFileNameWithoutExtention = New Global.System.Data.DataColumn("dcArchiveFileNameWithoutExtention", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcArchiveFileNameWithoutExtention)
            Me.columndcCodePage = New Global.System.Data.DataColumn("dcCodePage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcCodePage)
            Me.columndcPassword = New Global.System.Data.DataColumn("dcPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcPassword)
            Me.columndcEnabledPassword = New Global.System.Data.DataColumn("dcEnabledPassword", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcEnabledPassword)
            Me.columndcShowErrorMsg = New Global.System.Data.DataColumn("dcShowErrorMsg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcShowErrorMsg)
            Me.columndcGridEditing = New Global.System.Data.DataColumn("dcGridEditing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcGridEditing)
            Me.columndcBaseFolder = New Global.System.Data.DataColumn("dcBaseFolder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcBaseFolder)
            Me.columndcSelected = New Global.System.Data.DataColumn("dcSelected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcSelected)
            Me.columndcGroup = New Global.System.Data.DataColumn("dcGroup", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcGroup)
            Me.columndcCreateFileName = New Global.System.Data.DataColumn("dcCreateFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcCreateFileName)
            Me.columndcExtention = New Global.System.Data.DataColumn("dcExtention", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcExtention)
            Me.columndcRequiredTime = New Global.System.Data.DataColumn("dcRequiredTime", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcRequiredTime)
            Me.columndcCompressSize = New Global.System.Data.DataColumn("dcCompressSize", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcCompressSize)
            Me.columndcSourceSize = New Global.System.Data.DataColumn("dcSourceSize", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcSourceSize)
            Me.columndcCompressEfficiency = New Global.System.Data.DataColumn("dcCompressEfficiency", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndcCompressEfficiency)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columndcGuid}, true))
            Me.columndcGuid.AllowDBNull = false
            Me.columndcGuid.Unique = true
            Me.columndcGuid.Caption = "Guid"
            Me.columndcTargetFile.Caption = "Target File"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewdtFileCompressTableRow() As dtFileCompressTableRow
            Return CType(Me.NewRow,dtFileCompressTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtFileCompressTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtFileCompressTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dtFileCompressTableRowChanged(Me, New DtFileCompressTableRowChangeEvent(CType(e.Row,dtFileCompressTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dtFileCompressTableRowChanging(Me, New DtFileCompressTableRowChangeEvent(CType(e.Row,dtFileCompressTableRow), e.Action))
        End Sub
        
    End Class
    
    Partial Public Class dtExtractTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdcFormatNull()
            Me(Me._extractTable.dcFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdcCanOpenArchiveViewerNull() As Boolean
            Return Me.IsNull(Me._extractTable.dcCanOpenArchiveViewerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdcCanOpenArchiveViewerNull()
            Me(Me._extractTable.dcCanOpenArchiveViewerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdcNeedCodePageNull() As Boolean
            Return Me.IsNull(Me._extractTable.dcNeedCodePageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdcNeedCodePageNull()
            Me(Me._extractTable.dcNeedCodePageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdcShowErrorMsgNull() As Boolean
            Return Me.IsNull(Me._extractTable.dcShowErrorMsgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdcShowErrorMsgNull()
            Me(Me._extractTable.dcShowErrorMsgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdcGridEditingNull() As Boolean
            Return Me.IsNull(Me._extractTable.dcGridEditingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdcGridEditingNull()
            Me(Me._extractTable.dcGridEditingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdcSelectedNull() As Boolean
            Return Me.IsNull(Me._extractTable.dcSelectedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdcSelectedNull()
            Me(Me._extractTable.dcSelectedColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
End Namespace
