Option Strict Off
Option Explicit On

Namespace RalroRix.DataSet
Partial Public Class DataGridDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public NotInheritable Class ExtractStatusRowChangeEvent
        Inherits Global.System.EventArgs
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtExtractStatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._row = row
            Me._action = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dtExtractStatusRow
            Get
                Return Me._row
            End Get
        End Property
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class DtFileCompressTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _fileCompressTableRow As dtFileCompressTableRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtFileCompressTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._fileCompressTableRow = row
            Me._action = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dtFileCompressTableRow
            Get
                Return Me._fileCompressTableRow
            End Get
        End Property
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class CompressFeatureRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _featureRow As dtCompressFeatureRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtCompressFeatureRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._featureRow = row
            Me._action = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dtCompressFeatureRow
            Get
                Return Me._featureRow
            End Get
        End Property
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class CompressFeatureDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCompressFeatureRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _nameColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As CompressFeatureRowChangeHandler
        
        Private _rowChangedHandler As CompressFeatureRowChangeHandler
        
        Private _rowDeletingHandler As CompressFeatureRowChangeHandler
        
        Private _rowDeletedHandler As CompressFeatureRowChangeHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = ResourceStrings.anv(780184226)
            Me.BeginInit
            Me.InitClass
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
            Me.InitVars
        End Sub
        
        Public Function GetIdColumn() As Global.System.Data.DataColumn
            Return Me._idColumn
        End Function
        
        Public Function GetNameColumn() As Global.System.Data.DataColumn
            Return Me._nameColumn
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRowAt(ByVal index As Integer) As dtCompressFeatureRow
            Return CType(Me.Rows(index),dtCompressFeatureRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowChangingHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim combined As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowChangingHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowChangingHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim remaining As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowChangingHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowChangedHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim combined As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowChangedHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowChangedHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim remaining As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowChangedHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowDeletingHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim combined As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowDeletingHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim remaining As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowDeletingHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowDeletedHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim combined As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As CompressFeatureRowChangeHandler)
            Dim current As CompressFeatureRowChangeHandler = Me._rowDeletedHandler
            Dim previous As CompressFeatureRowChangeHandler
            Do
                previous = current
                Dim remaining As CompressFeatureRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressFeatureRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressFeatureRowChangeHandler)(Me._rowDeletedHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddRow(ByVal row As dtCompressFeatureRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddRow(ByVal id As Integer, ByVal name As String) As dtCompressFeatureRow
            Dim rowdtCompressFeatureRow As dtCompressFeatureRow = CType(Me.NewRow,dtCompressFeatureRow)
            Dim columnValuesArray() As Object = New Object() {id, name}
            rowdtCompressFeatureRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtCompressFeatureRow)
            Return rowdtCompressFeatureRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal id As Integer) As dtCompressFeatureRow
            Return CType(Me.Rows.Find(New Object() {id}),dtCompressFeatureRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CompressFeatureDataTable = CType(MyBase.Clone,CompressFeatureDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CompressFeatureDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(ResourceStrings.anv(780184976))
            Me._nameColumn = MyBase.Columns(ResourceStrings.anv(780184966))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184976), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._nameColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184966), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.anv(780184218), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCompressFeatureRow() As dtCompressFeatureRow
            Return CType(Me.NewRow,dtCompressFeatureRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtCompressFeatureRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtCompressFeatureRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Dim handler As CompressFeatureRowChangeHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CompressFeatureRowChangeEvent(CType(e.Row,dtCompressFeatureRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As CompressFeatureRowChangeHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CompressFeatureRowChangeEvent(CType(e.Row,dtCompressFeatureRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As CompressFeatureRowChangeHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CompressFeatureRowChangeEvent(CType(e.Row,dtCompressFeatureRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As CompressFeatureRowChangeHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CompressFeatureRowChangeEvent(CType(e.Row,dtCompressFeatureRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As dtCompressFeatureRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema9(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataGridDataSet = New DataGridDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = ResourceStrings.anv(780185056)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = ResourceStrings.anv(780185033)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = ResourceStrings.anv(780184857)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = ResourceStrings.anv(780184841)
            attribute2.FixedValue = ResourceStrings.anv(780184318)
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class DtFileFormatRowDeletedEvent
        Inherits Global.System.EventArgs
        
        Private _excludeTypeRow As dtExtractExcludeTypeRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtExtractExcludeTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._excludeTypeRow = row
            Me._action = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dtExtractExcludeTypeRow
            Get
                Return Me._excludeTypeRow
            End Get
        End Property
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class FormatDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtFormatRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _nameColumn As Global.System.Data.DataColumn
        
        Private _valueColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As DtFileFormatRowDeletingHandler
        
        Private _rowChangedHandler As DtFileFormatRowDeletingHandler
        
        Private _rowDeletingHandler As DtFileFormatRowDeletingHandler
        
        Private _rowDeletedHandler As DtFileFormatRowDeletingHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = ResourceStrings.anv(780178548)
            Me.BeginInit
            Me.InitClass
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
            Me.InitVars
        End Sub
        
        Public Function GetIdColumn() As Global.System.Data.DataColumn
            Return Me._idColumn
        End Function
        
        Public Function GetNameColumn() As Global.System.Data.DataColumn
            Return Me._nameColumn
        End Function
        
        Public Function GetValueColumn() As Global.System.Data.DataColumn
            Return Me._valueColumn
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRowAt(ByVal index As Integer) As dtFormatRow
            Return CType(Me.Rows(index),dtFormatRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowChangingHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim combined As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowChangingHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowChangingHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim remaining As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowChangingHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowChangedHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim combined As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowChangedHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowChangedHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim remaining As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowChangedHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowDeletingHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim combined As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowDeletingHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim remaining As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowDeletingHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowDeletedHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim combined As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As DtFileFormatRowDeletingHandler)
            Dim current As DtFileFormatRowDeletingHandler = Me._rowDeletedHandler
            Dim previous As DtFileFormatRowDeletingHandler
            Do
                previous = current
                Dim remaining As DtFileFormatRowDeletingHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFileFormatRowDeletingHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFileFormatRowDeletingHandler)(Me._rowDeletedHandler, remaining, previous)
            Loop While (Not (current Is previous))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddRow(ByVal row As dtFormatRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddRow(ByVal id As Integer, ByVal name As String, ByVal value As Integer) As dtFormatRow
            Dim rowdtFormatRow As dtFormatRow = CType(Me.NewRow,dtFormatRow)
            Dim columnValuesArray() As Object = New Object() {id, name, value}
            rowdtFormatRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtFormatRow)
            Return rowdtFormatRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal id As Integer) As dtFormatRow
            Return CType(Me.Rows.Find(New Object() {id}),dtFormatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FormatDataTable = CType(MyBase.Clone,FormatDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FormatDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(ResourceStrings.anv(780184976))
            Me._nameColumn = MyBase.Columns(ResourceStrings.anv(780184966))
            Me._valueColumn = MyBase.Columns(ResourceStrings.anv(780178533))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184976), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._nameColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184966), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            Me._valueColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780178533), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._valueColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.anv(780179069), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewFormatRow() As dtFormatRow
            Return CType(Me.NewRow,dtFormatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtFormatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtFormatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Dim handler As DtFileFormatRowDeletingHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New FormatRowChangeEvent(CType(e.Row,dtFormatRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As DtFileFormatRowDeletingHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New FormatRowChangeEvent(CType(e.Row,dtFormatRow), e.Action))
                End If
            End If
        End Sub
        
    End Class
    
End Class
End Namespace
