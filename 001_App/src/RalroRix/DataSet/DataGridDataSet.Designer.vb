Namespace RalroRix.DataSet
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataGridDataSet"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")>  _
Partial Public NotInheritable Class DataGridDataSet
    Inherits Global.System.Data.DataSet
    
    Private _configTable As ConfigTable
    
    Private _extractTable As dtExtractTableDataTable
    
    Private _itemTable As ExtractAddNameDataTable
    
    Private _itemGroupTable As ExtractCreateFolderDataTable
    
    Private _listTable As DtExtractFolderRestoreDataTable
    
    Private _optionTable As CodePageDataTable
    
    Private _filterTable As CompressStatusDataTable
    
    Private _ruleTable As FormatDataTable
    
    Private _compressTable As dtCompressTableDataTable
    
    Private _extractExcludeFileTable As dtExtractExcludeFileDataTable
    
    Private _extractExcludeTypeTable As dtExtractExcludeTypeDataTable
    
    Private _taskTable As ComponentsDataTable
    
    Private _stateTable As CompressGroupDataTable
    
    Private _valueTable As CompressFeatureDataTable
    
    Private _labelTable As DtSupportPasswordDataTable
    
    Private _fileCompressTable As dtFileCompressTableDataTable
    
    Private _fileFormatTable As dtFileFormatDataTable
    
    Private _schemaMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitializeTables
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(info As Global.System.Runtime.Serialization.SerializationInfo, context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.RefreshTables(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
            AddHandler Me.GetTables().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables(ResourceStrings.anv(780188265))) Is Nothing) Then
                MyBase.Tables.Add(New ConfigTable(ds.Tables(ResourceStrings.anv(780188265))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780188107))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractTableDataTable(ds.Tables(ResourceStrings.anv(780188107))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780189524))) Is Nothing) Then
                MyBase.Tables.Add(New ExtractAddNameDataTable(ds.Tables(ResourceStrings.anv(780189524))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780189204))) Is Nothing) Then
                MyBase.Tables.Add(New ExtractCreateFolderDataTable(ds.Tables(ResourceStrings.anv(780189204))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780188331))) Is Nothing) Then
                MyBase.Tables.Add(New DtExtractFolderRestoreDataTable(ds.Tables(ResourceStrings.anv(780188331))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184993))) Is Nothing) Then
                MyBase.Tables.Add(New CodePageDataTable(ds.Tables(ResourceStrings.anv(780184993))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780187487))) Is Nothing) Then
                MyBase.Tables.Add(New CompressStatusDataTable(ds.Tables(ResourceStrings.anv(780187487))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780178548))) Is Nothing) Then
                MyBase.Tables.Add(New FormatDataTable(ds.Tables(ResourceStrings.anv(780178548))))
            End If
            If (Not (ds.Tables("dtCompressTable")) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressTableDataTable(ds.Tables("dtCompressTable")))
            End If
            If (Not (ds.Tables("dtExcludeFileListForSelectedFolders")) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeFileDataTable(ds.Tables("dtExcludeFileListForSelectedFolders")))
            End If
            If (Not (ds.Tables("dtExcludeTypeList")) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeTypeDataTable(ds.Tables("dtExcludeTypeList")))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184824))) Is Nothing) Then
                MyBase.Tables.Add(New ComponentsDataTable(ds.Tables(ResourceStrings.anv(780184824))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184168))) Is Nothing) Then
                MyBase.Tables.Add(New CompressGroupDataTable(ds.Tables(ResourceStrings.anv(780184168))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184226))) Is Nothing) Then
                MyBase.Tables.Add(New CompressFeatureDataTable(ds.Tables(ResourceStrings.anv(780184226))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780178299))) Is Nothing) Then
                MyBase.Tables.Add(New DtSupportPasswordDataTable(ds.Tables(ResourceStrings.anv(780178299))))
            End If
            If (Not (ds.Tables("dtFileCompressTable")) Is Nothing) Then
                MyBase.Tables.Add(New dtFileCompressTableDataTable(ds.Tables("dtFileCompressTable")))
            End If
            If (Not (ds.Tables("dtFileFormat")) Is Nothing) Then
                MyBase.Tables.Add(New dtFileFormatDataTable(ds.Tables("dtFileFormat")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RefreshTables
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetConfigTable() As ConfigTable
        Return Me._configTable
    End Function
    
    Public Function GetExtractTable() As dtExtractTableDataTable
        Return Me._extractTable
    End Function
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Items() As ExtractAddNameDataTable
        Get
            Return Me._itemTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ItemGroups() As ExtractCreateFolderDataTable
        Get
            Return Me._itemGroupTable
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property Lists() As DtExtractFolderRestoreDataTable
        Get
            Return Me._listTable
        End Get
    End Property
    
    Public Function GetOptionTable() As CodePageDataTable
        Return Me._optionTable
    End Function
    
    Public Function GetFilterTable() As CompressStatusDataTable
        Return Me._filterTable
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Rules() As FormatDataTable
        Get
            Return Me._ruleTable
        End Get
    End Property
    
    Public Function GetCompressTable() As dtCompressTableDataTable
        Return Me._compressTable
    End Function
    
    Public Function GetExtractExcludeFileTable() As dtExtractExcludeFileDataTable
        Return Me._extractExcludeFileTable
    End Function
    
    Public Function GetExtractExcludeTypeTable() As dtExtractExcludeTypeDataTable
        Return Me._extractExcludeTypeTable
    End Function
    
    Public Function GetTaskTable() As ComponentsDataTable
        Return Me._taskTable
    End Function
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property States() As CompressGroupDataTable
        Get
            Return Me._stateTable
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Values() As CompressFeatureDataTable
        Get
            Return Me._valueTable
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property Labels() As DtSupportPasswordDataTable
        Get
            Return Me._labelTable
        End Get
    End Property
    
    Public Function GetFileCompressTable() As dtFileCompressTableDataTable
        Return Me._fileCompressTable
    End Function
    
    Public Function GetFileFormatTable() As dtFileFormatDataTable
        Return Me._fileFormatTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaMode
        End Get
        Set
            Me._schemaMode = value
        End Set
    End Property
    
    Public Function GetTables() As Global.System.Data.DataTableCollection
        Return MyBase.Tables
    End Function
    
    Public Function GetRelations() As Global.System.Data.DataRelationCollection
        Return MyBase.Relations
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitializeTables
        Me.EndInit
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataGridDataSet = CType(MyBase.Clone,DataGridDataSet)
        cln.RefreshTables
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(ResourceStrings.anv(780188265))) Is Nothing) Then
                MyBase.Tables.Add(New ConfigTable(ds.Tables(ResourceStrings.anv(780188265))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780188107))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractTableDataTable(ds.Tables(ResourceStrings.anv(780188107))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780189524))) Is Nothing) Then
                MyBase.Tables.Add(New ExtractAddNameDataTable(ds.Tables(ResourceStrings.anv(780189524))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780189204))) Is Nothing) Then
                MyBase.Tables.Add(New ExtractCreateFolderDataTable(ds.Tables(ResourceStrings.anv(780189204))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780188331))) Is Nothing) Then
                MyBase.Tables.Add(New DtExtractFolderRestoreDataTable(ds.Tables(ResourceStrings.anv(780188331))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184993))) Is Nothing) Then
                MyBase.Tables.Add(New CodePageDataTable(ds.Tables(ResourceStrings.anv(780184993))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780187487))) Is Nothing) Then
                MyBase.Tables.Add(New CompressStatusDataTable(ds.Tables(ResourceStrings.anv(780187487))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780178548))) Is Nothing) Then
                MyBase.Tables.Add(New FormatDataTable(ds.Tables(ResourceStrings.anv(780178548))))
            End If
            If (Not (ds.Tables("dtCompressTable")) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressTableDataTable(ds.Tables("dtCompressTable")))
            End If
            If (Not (ds.Tables("dtExcludeFileListForSelectedFolders")) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeFileDataTable(ds.Tables("dtExcludeFileListForSelectedFolders")))
            End If
            If (Not (ds.Tables("dtExcludeTypeList")) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeTypeDataTable(ds.Tables("dtExcludeTypeList")))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184824))) Is Nothing) Then
                MyBase.Tables.Add(New ComponentsDataTable(ds.Tables(ResourceStrings.anv(780184824))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184168))) Is Nothing) Then
                MyBase.Tables.Add(New CompressGroupDataTable(ds.Tables(ResourceStrings.anv(780184168))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780184226))) Is Nothing) Then
                MyBase.Tables.Add(New CompressFeatureDataTable(ds.Tables(ResourceStrings.anv(780184226))))
            End If
            If (Not (ds.Tables(ResourceStrings.anv(780178299))) Is Nothing) Then
                MyBase.Tables.Add(New DtSupportPasswordDataTable(ds.Tables(ResourceStrings.anv(780178299))))
            End If
            If (Not (ds.Tables("dtFileCompressTable")) Is Nothing) Then
                MyBase.Tables.Add(New dtFileCompressTableDataTable(ds.Tables("dtFileCompressTable")))
            End If
            If (Not (ds.Tables("dtFileFormat")) Is Nothing) Then
                MyBase.Tables.Add(New dtFileFormatDataTable(ds.Tables("dtFileFormat")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RefreshTables
        Else
            Me.ReadXml(reader)
            Me.RefreshTables
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub RefreshTables()
        Me.RefreshTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub RefreshTables(initTable As Boolean)
        Me._configTable = CType(MyBase.Tables(ResourceStrings.anv(780188265)),ConfigTable)
        If (initTable = true) Then
            If (Not (Me._configTable) Is Nothing) Then
                Me._configTable.InitVars
            End If
        End If
        Me._extractTable = CType(MyBase.Tables(ResourceStrings.anv(780188107)),dtExtractTableDataTable)
        If (initTable = true) Then
            If (Not (Me._extractTable) Is Nothing) Then
                Me._extractTable.InitializeColumns
            End If
        End If
        Me._itemTable = CType(MyBase.Tables(ResourceStrings.anv(780189524)),ExtractAddNameDataTable)
        If (initTable = true) Then
            If (Not (Me._itemTable) Is Nothing) Then
                Me._itemTable.InitVars
            End If
        End If
        Me._itemGroupTable = CType(MyBase.Tables(ResourceStrings.anv(780189204)),ExtractCreateFolderDataTable)
        If (initTable = true) Then
            If (Not (Me._itemGroupTable) Is Nothing) Then
                Me._itemGroupTable.InitVars
            End If
        End If
        Me._listTable = CType(MyBase.Tables(ResourceStrings.anv(780188331)),DtExtractFolderRestoreDataTable)
        If (initTable = true) Then
            If (Not (Me._listTable) Is Nothing) Then
                Me._listTable.BindColumns
            End If
        End If
        Me._optionTable = CType(MyBase.Tables(ResourceStrings.anv(780184993)),CodePageDataTable)
        If (initTable = true) Then
            If (Not (Me._optionTable) Is Nothing) Then
                Me._optionTable.InitVars
            End If
        End If
        Me._filterTable = CType(MyBase.Tables(ResourceStrings.anv(780187487)),CompressStatusDataTable)
        If (initTable = true) Then
            If (Not (Me._filterTable) Is Nothing) Then
                Me._filterTable.InitVars
            End If
        End If
        Me._ruleTable = CType(MyBase.Tables(ResourceStrings.anv(780178548)),FormatDataTable)
        If (initTable = true) Then
            If (Not (Me._ruleTable) Is Nothing) Then
                Me._ruleTable.InitVars
            End If
        End If
        Me._compressTable = CType(MyBase.Tables("dtCompressTable"),dtCompressTableDataTable)
        If (initTable = true) Then
            If (Not (Me._compressTable) Is Nothing) Then
                Me._compressTable.BindColumns
            End If
        End If
        Me._extractExcludeFileTable = CType(MyBase.Tables("dtExcludeFileListForSelectedFolders"),dtExtractExcludeFileDataTable)
        If (initTable = true) Then
            If (Not (Me._extractExcludeFileTable) Is Nothing) Then
                Me._extractExcludeFileTable.InitFileColumnRefs
            End If
        End If
        Me._extractExcludeTypeTable = CType(MyBase.Tables("dtExcludeTypeList"),dtExtractExcludeTypeDataTable)
        If (initTable = true) Then
            If (Not (Me._extractExcludeTypeTable) Is Nothing) Then
                Me._extractExcludeTypeTable.InitTypeColumnRefs
            End If
        End If
        Me._taskTable = CType(MyBase.Tables(ResourceStrings.anv(780184824)),ComponentsDataTable)
        If (initTable = true) Then
            If (Not (Me._taskTable) Is Nothing) Then
                Me._taskTable.BindColumns
            End If
        End If
        Me._stateTable = CType(MyBase.Tables(ResourceStrings.anv(780184168)),CompressGroupDataTable)
        If (initTable = true) Then
            If (Not (Me._stateTable) Is Nothing) Then
                Me._stateTable.InitVars
            End If
        End If
        Me._valueTable = CType(MyBase.Tables(ResourceStrings.anv(780184226)),CompressFeatureDataTable)
        If (initTable = true) Then
            If (Not (Me._valueTable) Is Nothing) Then
                Me._valueTable.InitVars
            End If
        End If
        Me._labelTable = CType(MyBase.Tables(ResourceStrings.anv(780178299)),DtSupportPasswordDataTable)
        If (initTable = true) Then
            If (Not (Me._labelTable) Is Nothing) Then
                Me._labelTable.InitVars
            End If
        End If
        Me._fileCompressTable = CType(MyBase.Tables("dtFileCompressTable"),dtFileCompressTableDataTable)
        If (initTable = true) Then
            If (Not (Me._fileCompressTable) Is Nothing) Then
                Me._fileCompressTable.InitializeColumns
            End If
        End If
        Me._fileFormatTable = CType(MyBase.Tables("dtFileFormat"),dtFileFormatDataTable)
        If (initTable = true) Then
            If (Not (Me._fileFormatTable) Is Nothing) Then
                Me._fileFormatTable.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitializeTables()
        Me.DataSetName = "DataGridDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataGridDataSet.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._configTable = New ConfigTable()
        MyBase.Tables.Add(Me._configTable)
        Me._extractTable = New dtExtractTableDataTable()
        MyBase.Tables.Add(Me._extractTable)
        Me._itemTable = New ExtractAddNameDataTable()
        MyBase.Tables.Add(Me._itemTable)
        Me._itemGroupTable = New ExtractCreateFolderDataTable()
        MyBase.Tables.Add(Me._itemGroupTable)
        Me._listTable = New DtExtractFolderRestoreDataTable()
        MyBase.Tables.Add(Me._listTable)
        Me._optionTable = New CodePageDataTable()
        MyBase.Tables.Add(Me._optionTable)
        Me._filterTable = New CompressStatusDataTable()
        MyBase.Tables.Add(Me._filterTable)
        Me._ruleTable = New FormatDataTable()
        MyBase.Tables.Add(Me._ruleTable)
        Me._compressTable = New dtCompressTableDataTable()
        MyBase.Tables.Add(Me._compressTable)
        Me._extractExcludeFileTable = New dtExtractExcludeFileDataTable()
        MyBase.Tables.Add(Me._extractExcludeFileTable)
        Me._extractExcludeTypeTable = New dtExtractExcludeTypeDataTable()
        MyBase.Tables.Add(Me._extractExcludeTypeTable)
        Me._taskTable = New ComponentsDataTable()
        MyBase.Tables.Add(Me._taskTable)
        Me._stateTable = New CompressGroupDataTable()
        MyBase.Tables.Add(Me._stateTable)
        Me._valueTable = New CompressFeatureDataTable()
        MyBase.Tables.Add(Me._valueTable)
        Me._labelTable = New DtSupportPasswordDataTable()
        MyBase.Tables.Add(Me._labelTable)
        Me._fileCompressTable = New dtFileCompressTableDataTable()
        MyBase.Tables.Add(Me._fileCompressTable)
        Me._fileFormatTable = New dtFileFormatDataTable()
        MyBase.Tables.Add(Me._fileFormatTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck01() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck02() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck03() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck04() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck05() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck06() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck07() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck08() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck09() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck10() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck11() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck12() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck13() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck14() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck15() As Boolean
        Return false
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function IsDisabledCheck16() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsDisabledCheck17() As Boolean
        Return false
    End Function
End Class
End Namespace
