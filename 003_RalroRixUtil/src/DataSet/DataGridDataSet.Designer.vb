Namespace DataSet
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataGridDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataGridDataSet
    Inherits Global.System.Data.DataSet
    
    Private tabledtExtractStatus As dtExtractStatusDataTable
    
    Private tabledtExtractTable As dtExtractTableDataTable
    
    Private tabledtExtractAddName As dtExtractAddNameDataTable
    
    Private tabledtExtractCreateFolder As dtExtractCreateFolderDataTable
    
    Private tabledtExtractFolderRestore As dtExtractFolderRestoreDataTable
    
    Private tabledtCodePage As dtCodePageDataTable
    
    Private tabledtCompressStatus As dtCompressStatusDataTable
    
    Private tabledtFormat As dtFormatDataTable
    
    Private tabledtCompressTable As dtCompressTableDataTable
    
    Private tabledtExtractExcludeFile As dtExtractExcludeFileDataTable
    
    Private tabledtExtractExcludeType As dtExtractExcludeTypeDataTable
    
    Private tabledtComponents As dtComponentsDataTable
    
    Private tabledtCompressGroup As dtCompressGroupDataTable
    
    Private tabledtCompressFeature As dtCompressFeatureDataTable
    
    Private tabledtSupportPassword As dtSupportPasswordDataTable
    
    Private tabledtFileCompressTable As dtFileCompressTableDataTable
    
    Private tabledtFileFormat As dtFileFormatDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue(y.lm(-1419887694), GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables(y.lm(-1419893766))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractStatusDataTable(ds.Tables(y.lm(-1419893766))))
            End If
            If (Not (ds.Tables(y.lm(-1419894628))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractTableDataTable(ds.Tables(y.lm(-1419894628))))
            End If
            If (Not (ds.Tables(y.lm(-1419896495))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractAddNameDataTable(ds.Tables(y.lm(-1419896495))))
            End If
            If (Not (ds.Tables(y.lm(-1419895279))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractCreateFolderDataTable(ds.Tables(y.lm(-1419895279))))
            End If
            If (Not (ds.Tables(y.lm(-1419893956))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractFolderRestoreDataTable(ds.Tables(y.lm(-1419893956))))
            End If
            If (Not (ds.Tables(y.lm(-1419899906))) Is Nothing) Then
                MyBase.Tables.Add(New dtCodePageDataTable(ds.Tables(y.lm(-1419899906))))
            End If
            If (Not (ds.Tables(y.lm(-1419898536))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressStatusDataTable(ds.Tables(y.lm(-1419898536))))
            End If
            If (Not (ds.Tables(y.lm(-1419889183))) Is Nothing) Then
                MyBase.Tables.Add(New dtFormatDataTable(ds.Tables(y.lm(-1419889183))))
            End If
            If (Not (ds.Tables(y.lm(-1419897317))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressTableDataTable(ds.Tables(y.lm(-1419897317))))
            End If
            If (Not (ds.Tables(y.lm(-1419894940))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeFileDataTable(ds.Tables(y.lm(-1419894940))))
            End If
            If (Not (ds.Tables(y.lm(-1419895470))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeTypeDataTable(ds.Tables(y.lm(-1419895470))))
            End If
            If (Not (ds.Tables(y.lm(-1419900615))) Is Nothing) Then
                MyBase.Tables.Add(New dtComponentsDataTable(ds.Tables(y.lm(-1419900615))))
            End If
            If (Not (ds.Tables(y.lm(-1419898935))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressGroupDataTable(ds.Tables(y.lm(-1419898935))))
            End If
            If (Not (ds.Tables(y.lm(-1419899133))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressFeatureDataTable(ds.Tables(y.lm(-1419899133))))
            End If
            If (Not (ds.Tables(y.lm(-1419887892))) Is Nothing) Then
                MyBase.Tables.Add(New dtSupportPasswordDataTable(ds.Tables(y.lm(-1419887892))))
            End If
            If (Not (ds.Tables(y.lm(-1419892482))) Is Nothing) Then
                MyBase.Tables.Add(New dtFileCompressTableDataTable(ds.Tables(y.lm(-1419892482))))
            End If
            If (Not (ds.Tables(y.lm(-1419888730))) Is Nothing) Then
                MyBase.Tables.Add(New dtFileFormatDataTable(ds.Tables(y.lm(-1419888730))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtExtractStatus() As dtExtractStatusDataTable
        Get
            Return Me.tabledtExtractStatus
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtExtractTable() As dtExtractTableDataTable
        Get
            Return Me.tabledtExtractTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtExtractAddName() As dtExtractAddNameDataTable
        Get
            Return Me.tabledtExtractAddName
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtExtractCreateFolder() As dtExtractCreateFolderDataTable
        Get
            Return Me.tabledtExtractCreateFolder
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtExtractFolderRestore() As dtExtractFolderRestoreDataTable
        Get
            Return Me.tabledtExtractFolderRestore
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCodePage() As dtCodePageDataTable
        Get
            Return Me.tabledtCodePage
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCompressStatus() As dtCompressStatusDataTable
        Get
            Return Me.tabledtCompressStatus
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtFormat() As dtFormatDataTable
        Get
            Return Me.tabledtFormat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCompressTable() As dtCompressTableDataTable
        Get
            Return Me.tabledtCompressTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtExtractExcludeFile() As dtExtractExcludeFileDataTable
        Get
            Return Me.tabledtExtractExcludeFile
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtExtractExcludeType() As dtExtractExcludeTypeDataTable
        Get
            Return Me.tabledtExtractExcludeType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtComponents() As dtComponentsDataTable
        Get
            Return Me.tabledtComponents
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCompressGroup() As dtCompressGroupDataTable
        Get
            Return Me.tabledtCompressGroup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCompressFeature() As dtCompressFeatureDataTable
        Get
            Return Me.tabledtCompressFeature
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtSupportPassword() As dtSupportPasswordDataTable
        Get
            Return Me.tabledtSupportPassword
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtFileCompressTable() As dtFileCompressTableDataTable
        Get
            Return Me.tabledtFileCompressTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtFileFormat() As dtFileFormatDataTable
        Get
            Return Me.tabledtFileFormat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataGridDataSet = CType(MyBase.Clone,DataGridDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(y.lm(-1419893766))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractStatusDataTable(ds.Tables(y.lm(-1419893766))))
            End If
            If (Not (ds.Tables(y.lm(-1419894628))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractTableDataTable(ds.Tables(y.lm(-1419894628))))
            End If
            If (Not (ds.Tables(y.lm(-1419896495))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractAddNameDataTable(ds.Tables(y.lm(-1419896495))))
            End If
            If (Not (ds.Tables(y.lm(-1419895279))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractCreateFolderDataTable(ds.Tables(y.lm(-1419895279))))
            End If
            If (Not (ds.Tables(y.lm(-1419893956))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractFolderRestoreDataTable(ds.Tables(y.lm(-1419893956))))
            End If
            If (Not (ds.Tables(y.lm(-1419899906))) Is Nothing) Then
                MyBase.Tables.Add(New dtCodePageDataTable(ds.Tables(y.lm(-1419899906))))
            End If
            If (Not (ds.Tables(y.lm(-1419898536))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressStatusDataTable(ds.Tables(y.lm(-1419898536))))
            End If
            If (Not (ds.Tables(y.lm(-1419889183))) Is Nothing) Then
                MyBase.Tables.Add(New dtFormatDataTable(ds.Tables(y.lm(-1419889183))))
            End If
            If (Not (ds.Tables(y.lm(-1419897317))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressTableDataTable(ds.Tables(y.lm(-1419897317))))
            End If
            If (Not (ds.Tables(y.lm(-1419894940))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeFileDataTable(ds.Tables(y.lm(-1419894940))))
            End If
            If (Not (ds.Tables(y.lm(-1419895470))) Is Nothing) Then
                MyBase.Tables.Add(New dtExtractExcludeTypeDataTable(ds.Tables(y.lm(-1419895470))))
            End If
            If (Not (ds.Tables(y.lm(-1419900615))) Is Nothing) Then
                MyBase.Tables.Add(New dtComponentsDataTable(ds.Tables(y.lm(-1419900615))))
            End If
            If (Not (ds.Tables(y.lm(-1419898935))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressGroupDataTable(ds.Tables(y.lm(-1419898935))))
            End If
            If (Not (ds.Tables(y.lm(-1419899133))) Is Nothing) Then
                MyBase.Tables.Add(New dtCompressFeatureDataTable(ds.Tables(y.lm(-1419899133))))
            End If
            If (Not (ds.Tables(y.lm(-1419887892))) Is Nothing) Then
                MyBase.Tables.Add(New dtSupportPasswordDataTable(ds.Tables(y.lm(-1419887892))))
            End If
            If (Not (ds.Tables(y.lm(-1419892482))) Is Nothing) Then
                MyBase.Tables.Add(New dtFileCompressTableDataTable(ds.Tables(y.lm(-1419892482))))
            End If
            If (Not (ds.Tables(y.lm(-1419888730))) Is Nothing) Then
                MyBase.Tables.Add(New dtFileFormatDataTable(ds.Tables(y.lm(-1419888730))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledtExtractStatus = CType(MyBase.Tables(y.lm(-1419893766)),dtExtractStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtExtractStatus) Is Nothing) Then
                Me.tabledtExtractStatus.InitVars
            End If
        End If
        Me.tabledtExtractTable = CType(MyBase.Tables(y.lm(-1419894628)),dtExtractTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtExtractTable) Is Nothing) Then
                Me.tabledtExtractTable.InitVars
            End If
        End If
        Me.tabledtExtractAddName = CType(MyBase.Tables(y.lm(-1419896495)),dtExtractAddNameDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtExtractAddName) Is Nothing) Then
                Me.tabledtExtractAddName.InitVars
            End If
        End If
        Me.tabledtExtractCreateFolder = CType(MyBase.Tables(y.lm(-1419895279)),dtExtractCreateFolderDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtExtractCreateFolder) Is Nothing) Then
                Me.tabledtExtractCreateFolder.InitVars
            End If
        End If
        Me.tabledtExtractFolderRestore = CType(MyBase.Tables(y.lm(-1419893956)),dtExtractFolderRestoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtExtractFolderRestore) Is Nothing) Then
                Me.tabledtExtractFolderRestore.InitVars
            End If
        End If
        Me.tabledtCodePage = CType(MyBase.Tables(y.lm(-1419899906)),dtCodePageDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCodePage) Is Nothing) Then
                Me.tabledtCodePage.InitVars
            End If
        End If
        Me.tabledtCompressStatus = CType(MyBase.Tables(y.lm(-1419898536)),dtCompressStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCompressStatus) Is Nothing) Then
                Me.tabledtCompressStatus.InitVars
            End If
        End If
        Me.tabledtFormat = CType(MyBase.Tables(y.lm(-1419889183)),dtFormatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtFormat) Is Nothing) Then
                Me.tabledtFormat.InitVars
            End If
        End If
        Me.tabledtCompressTable = CType(MyBase.Tables(y.lm(-1419897317)),dtCompressTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCompressTable) Is Nothing) Then
                Me.tabledtCompressTable.InitVars
            End If
        End If
        Me.tabledtExtractExcludeFile = CType(MyBase.Tables(y.lm(-1419894940)),dtExtractExcludeFileDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtExtractExcludeFile) Is Nothing) Then
                Me.tabledtExtractExcludeFile.InitVars
            End If
        End If
        Me.tabledtExtractExcludeType = CType(MyBase.Tables(y.lm(-1419895470)),dtExtractExcludeTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtExtractExcludeType) Is Nothing) Then
                Me.tabledtExtractExcludeType.InitVars
            End If
        End If
        Me.tabledtComponents = CType(MyBase.Tables(y.lm(-1419900615)),dtComponentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtComponents) Is Nothing) Then
                Me.tabledtComponents.InitVars
            End If
        End If
        Me.tabledtCompressGroup = CType(MyBase.Tables(y.lm(-1419898935)),dtCompressGroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCompressGroup) Is Nothing) Then
                Me.tabledtCompressGroup.InitVars
            End If
        End If
        Me.tabledtCompressFeature = CType(MyBase.Tables(y.lm(-1419899133)),dtCompressFeatureDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCompressFeature) Is Nothing) Then
                Me.tabledtCompressFeature.InitVars
            End If
        End If
        Me.tabledtSupportPassword = CType(MyBase.Tables(y.lm(-1419887892)),dtSupportPasswordDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtSupportPassword) Is Nothing) Then
                Me.tabledtSupportPassword.InitVars
            End If
        End If
        Me.tabledtFileCompressTable = CType(MyBase.Tables(y.lm(-1419892482)),dtFileCompressTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtFileCompressTable) Is Nothing) Then
                Me.tabledtFileCompressTable.InitVars
            End If
        End If
        Me.tabledtFileFormat = CType(MyBase.Tables(y.lm(-1419888730)),dtFileFormatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtFileFormat) Is Nothing) Then
                Me.tabledtFileFormat.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = y.lm(-1419887678)
        Me.Prefix = String.Empty
        Me.Namespace = y.lm(-1419887656)
        Me.Locale = New Global.System.Globalization.CultureInfo(String.Empty)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtExtractStatus = New dtExtractStatusDataTable()
        MyBase.Tables.Add(Me.tabledtExtractStatus)
        Me.tabledtExtractTable = New dtExtractTableDataTable()
        MyBase.Tables.Add(Me.tabledtExtractTable)
        Me.tabledtExtractAddName = New dtExtractAddNameDataTable()
        MyBase.Tables.Add(Me.tabledtExtractAddName)
        Me.tabledtExtractCreateFolder = New dtExtractCreateFolderDataTable()
        MyBase.Tables.Add(Me.tabledtExtractCreateFolder)
        Me.tabledtExtractFolderRestore = New dtExtractFolderRestoreDataTable()
        MyBase.Tables.Add(Me.tabledtExtractFolderRestore)
        Me.tabledtCodePage = New dtCodePageDataTable()
        MyBase.Tables.Add(Me.tabledtCodePage)
        Me.tabledtCompressStatus = New dtCompressStatusDataTable()
        MyBase.Tables.Add(Me.tabledtCompressStatus)
        Me.tabledtFormat = New dtFormatDataTable()
        MyBase.Tables.Add(Me.tabledtFormat)
        Me.tabledtCompressTable = New dtCompressTableDataTable()
        MyBase.Tables.Add(Me.tabledtCompressTable)
        Me.tabledtExtractExcludeFile = New dtExtractExcludeFileDataTable()
        MyBase.Tables.Add(Me.tabledtExtractExcludeFile)
        Me.tabledtExtractExcludeType = New dtExtractExcludeTypeDataTable()
        MyBase.Tables.Add(Me.tabledtExtractExcludeType)
        Me.tabledtComponents = New dtComponentsDataTable()
        MyBase.Tables.Add(Me.tabledtComponents)
        Me.tabledtCompressGroup = New dtCompressGroupDataTable()
        MyBase.Tables.Add(Me.tabledtCompressGroup)
        Me.tabledtCompressFeature = New dtCompressFeatureDataTable()
        MyBase.Tables.Add(Me.tabledtCompressFeature)
        Me.tabledtSupportPassword = New dtSupportPasswordDataTable()
        MyBase.Tables.Add(Me.tabledtSupportPassword)
        Me.tabledtFileCompressTable = New dtFileCompressTableDataTable()
        MyBase.Tables.Add(Me.tabledtFileCompressTable)
        Me.tabledtFileFormat = New dtFileFormatDataTable()
        MyBase.Tables.Add(Me.tabledtFileFormat)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtExtractStatus() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtExtractTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtExtractAddName() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtExtractCreateFolder() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializedtExtractFolderRestore() As Boolean
        Return false
    End Function
    
End Class
End Namespace
