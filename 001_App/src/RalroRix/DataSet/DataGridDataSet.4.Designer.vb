Option Strict Off
Option Explicit On

Namespace RalroRix.DataSet
Partial Public NotInheritable Class DataGridDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public NotInheritable Class CompressStatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCompressStatusRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As CompressStatusRowChangeEventHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CompressStatusRowChangeEvent(CType(e.Row,dtCompressStatusRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As CompressStatusRowChangeEventHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CompressStatusRowChangeEvent(CType(e.Row,dtCompressStatusRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As dtCompressStatusRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema5(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataGridDataSet = New DataGridDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "dtExtractFolderRestoreDataTable"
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
    Public NotInheritable Class DtFormatRowAddedEvent
        Inherits Global.System.EventArgs
        
        Private _eventRow As dtExtractFolderRestoreRow
        
        Private _eventAction As Global.System.Data.DataRowAction
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As dtExtractFolderRestoreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._eventRow = row
            Me._eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row As dtExtractFolderRestoreRow
            Get
                Return Me._eventRow
            End Get
        End Property
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._eventAction
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class CompressStatusRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _eventRow As dtCompressStatusRow
        
        Private _eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtCompressStatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._eventRow = row
            Me._eventAction = action
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As dtCompressStatusRow
            Get
                Return Me._eventRow
            End Get
        End Property
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._eventAction
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class CodePageRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _eventRow As dtCodePageRow
        
        Private _eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtCodePageRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._eventRow = row
            Me._eventAction = action
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As dtCodePageRow
            Get
                Return Me._eventRow
            End Get
        End Property
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._eventAction
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class CodePageDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCodePageRow)
        
        Private _keyColumn As Global.System.Data.DataColumn
        
        Private _textColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As CodePageRowChangeHandler
        
        Private _rowChangedHandler As CodePageRowChangeHandler
        
        Private _rowDeletingHandler As CodePageRowChangeHandler
        
        Private _rowDeletedHandler As CodePageRowChangeHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtCodePage"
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
        
        Public Function GetKeyColumn() As Global.System.Data.DataColumn
            Return Me._keyColumn
        End Function
        
        Public Function GetTextColumn() As Global.System.Data.DataColumn
            Return Me._textColumn
        End Function
        
        Public Function Count2() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRow(ByVal index As Integer) As dtCodePageRow
            Return CType(Me.Rows(index),dtCodePageRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowChangingHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim combined As CodePageRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowChangingHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowChangingHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim remaining As CodePageRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowChangingHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowChangedHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim combined As CodePageRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowChangedHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowChangedHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim remaining As CodePageRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowChangedHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowDeletingHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim combined As CodePageRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowDeletingHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim remaining As CodePageRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowDeletingHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowDeletedHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim combined As CodePageRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As CodePageRowChangeHandler)
            Dim current As CodePageRowChangeHandler = Me._rowDeletedHandler
            Dim previous As CodePageRowChangeHandler
            Do
                previous = current
                Dim remaining As CodePageRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),CodePageRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CodePageRowChangeHandler)(Me._rowDeletedHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRow(ByVal row As dtCodePageRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRow(ByVal id As Integer, ByVal CodePage As String) As dtCodePageRow
            Dim rowdtCodePageRow As dtCodePageRow = CType(Me.NewRow,dtCodePageRow)
            Dim columnValuesArray() As Object = New Object() {id, CodePage}
            rowdtCodePageRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtCodePageRow)
            Return rowdtCodePageRow
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindRow(ByVal id As Integer) As dtCodePageRow
            Return CType(Me.Rows.Find(New Object() {id}),dtCodePageRow)
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CodePageDataTable = CType(MyBase.Clone,CodePageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CodePageDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._keyColumn = MyBase.Columns("id")
            Me._textColumn = MyBase.Columns("CodePage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._keyColumn = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._keyColumn)
            Me._textColumn = New Global.System.Data.DataColumn("CodePage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._textColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._keyColumn}, true))
            Me._keyColumn.AllowDBNull = false
            Me._keyColumn.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCodePageRow() As dtCodePageRow
            Return CType(Me.NewRow,dtCodePageRow)
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtCodePageRow(builder)
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtCodePageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Dim handler As CodePageRowChangeHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CodePageRowChangeEvent(CType(e.Row,dtCodePageRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As CodePageRowChangeHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CodePageRowChangeEvent(CType(e.Row,dtCodePageRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As CodePageRowChangeHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CodePageRowChangeEvent(CType(e.Row,dtCodePageRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As CodePageRowChangeHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CodePageRowChangeEvent(CType(e.Row,dtCodePageRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRow(ByVal row As dtCodePageRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema6(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataGridDataSet = New DataGridDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "dtCodePageDataTable"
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
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class CompressGroupDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCompressGroupRow)
        
        Private _firstColumn As Global.System.Data.DataColumn
        
        Private _nameColumn As Global.System.Data.DataColumn
        
        Private _thirdColumn As Global.System.Data.DataColumn
        
        Private _countColumn As Global.System.Data.DataColumn
        
        Private _fifthColumn As Global.System.Data.DataColumn
        
        Private _sixthColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As CompressGroupRowChangeEventHandler
        
        Private _rowChangedHandler As CompressGroupRowChangeEventHandler
        
        Private _rowDeletingHandler As CompressGroupRowChangeEventHandler
        
        Private _rowDeletedHandler As CompressGroupRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtCompressGroup"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Function GetFirstColumn() As Global.System.Data.DataColumn
            Return Me._firstColumn
        End Function
        
        Public Function GetSecondColumn() As Global.System.Data.DataColumn
            Return Me._nameColumn
        End Function
        
        Public Function GetThirdColumn() As Global.System.Data.DataColumn
            Return Me._thirdColumn
        End Function
        
        Public Function GetFourthColumn() As Global.System.Data.DataColumn
            Return Me._countColumn
        End Function
        
        Public Function GetFifthColumn() As Global.System.Data.DataColumn
            Return Me._fifthColumn
        End Function
        
        Public Function GetSixthColumn() As Global.System.Data.DataColumn
            Return Me._sixthColumn
        End Function
        
        Public Function Count3() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRow(ByVal index As Integer) As dtCompressGroupRow
            Return CType(Me.Rows(index),dtCompressGroupRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowChangingHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim combined As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowChangingHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowChangingHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim remaining As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowChangingHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowChangedHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim combined As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowChangedHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowChangedHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim remaining As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowChangedHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowDeletingHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim combined As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowDeletingHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim remaining As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowDeletingHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowDeletedHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim combined As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While (current IsNot previous)
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As CompressGroupRowChangeEventHandler)
            Dim current As CompressGroupRowChangeEventHandler = Me._rowDeletedHandler
            Dim previous As CompressGroupRowChangeEventHandler
            Do
                previous = current
                Dim remaining As CompressGroupRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressGroupRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of CompressGroupRowChangeEventHandler)(Me._rowDeletedHandler, remaining, previous)
            Loop While (current IsNot previous)
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRow(ByVal row As dtCompressGroupRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
End Namespace
