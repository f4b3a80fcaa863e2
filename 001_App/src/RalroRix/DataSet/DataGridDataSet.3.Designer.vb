Option Strict Off
Option Explicit On

Namespace RalroRix.DataSet
Partial Public NotInheritable Class DataGridDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public NotInheritable Class DtExtractFolderRestoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtExtractFolderRestoreRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema3(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class DtSupportPasswordDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtSupportPasswordRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _valueColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As DtFormatRowDeletedHandler
        
        Private _rowChangedHandler As DtFormatRowDeletedHandler
        
        Private _rowDeletingHandler As DtFormatRowDeletedHandler
        
        Private _rowDeletedHandler As DtFormatRowDeletedHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtSupportPassword"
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
        
        Public Function GetValueColumn() As Global.System.Data.DataColumn
            Return Me._valueColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRow(ByVal index As Integer) As dtSupportPasswordRow
            Return CType(Me.Rows(index),dtSupportPasswordRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowChangingHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowChangingHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowChangedHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowChangedHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowDeletingHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowDeletingHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowDeletedHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As DtFormatRowDeletedHandler)
            Dim current As DtFormatRowDeletedHandler = Me._rowDeletedHandler
            Dim previous As DtFormatRowDeletedHandler
            Do
                previous = current
                Dim updated As DtFormatRowDeletedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowDeletedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRow(ByVal row As dtSupportPasswordRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRow(ByVal id As Integer, ByVal name As String) As dtSupportPasswordRow
            Dim rowdtSupportPasswordRow As dtSupportPasswordRow = CType(Me.NewRow,dtSupportPasswordRow)
            Dim columnValuesArray() As Object = New Object() {id, name}
            rowdtSupportPasswordRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtSupportPasswordRow)
            Return rowdtSupportPasswordRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal id As Integer) As dtSupportPasswordRow
            Return CType(Me.Rows.Find(New Object() {id}),dtSupportPasswordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSupportPasswordDataTable = CType(MyBase.Clone,DtSupportPasswordDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSupportPasswordDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns("id")
            Me._valueColumn = MyBase.Columns(ResourceStrings.anv(780184966))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._valueColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184966), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._valueColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.anv(780178259), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSupportPasswordRow() As dtSupportPasswordRow
            Return CType(Me.NewRow,dtSupportPasswordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtSupportPasswordRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtSupportPasswordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New SupportPasswordRowChangeEvent(CType(e.Row,dtSupportPasswordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New SupportPasswordRowChangeEvent(CType(e.Row,dtSupportPasswordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New SupportPasswordRowChangeEvent(CType(e.Row,dtSupportPasswordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Me._rowDeletingHandler.Invoke(Me, New SupportPasswordRowChangeEvent(CType(e.Row,dtSupportPasswordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As dtSupportPasswordRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema4(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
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
            attribute2.FixedValue = "dtSupportPasswordDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class CompressStatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCompressStatusRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _valueColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As CompressStatusRowChangeEventHandler
        
        Private _rowChangedHandler As CompressStatusRowChangeEventHandler
        
        Private _rowDeletingHandler As CompressStatusRowChangeEventHandler
        
        Private _rowDeletedHandler As CompressStatusRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtCompressStatus"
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
        
        Public Function GetValueColumn() As Global.System.Data.DataColumn
            Return Me._valueColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRow(ByVal index As Integer) As dtCompressStatusRow
            Return CType(Me.Rows(index),dtCompressStatusRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowChangingHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowChangingHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowChangedHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowChangedHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowChangedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowDeletingHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowDeletingHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletingHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowDeletedHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Combine(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As CompressStatusRowChangeEventHandler)
            Dim current As CompressStatusRowChangeEventHandler = Me._rowDeletedHandler
            Dim previous As CompressStatusRowChangeEventHandler
            Do
                previous = current
                Dim updated As CompressStatusRowChangeEventHandler = CType(Global.System.Delegate.Remove(previous, handler),CompressStatusRowChangeEventHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Me._rowDeletedHandler, updated, previous)
            Loop While current IsNot previous
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRow(ByVal row As dtCompressStatusRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRow(ByVal id As Integer, ByVal status As String) As dtCompressStatusRow
            Dim rowdtCompressStatusRow As dtCompressStatusRow = CType(Me.NewRow,dtCompressStatusRow)
            Dim columnValuesArray() As Object = New Object() {id, status}
            rowdtCompressStatusRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtCompressStatusRow)
            Return rowdtCompressStatusRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal id As Integer) As dtCompressStatusRow
            Return CType(Me.Rows.Find(New Object() {id}),dtCompressStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CompressStatusDataTable = CType(MyBase.Clone,CompressStatusDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CompressStatusDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns("id")
            Me._valueColumn = MyBase.Columns(ResourceStrings.anv(780184966))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._valueColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184966), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._valueColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.anv(780187316), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCompressStatusRow() As dtCompressStatusRow
            Return CType(Me.NewRow,dtCompressStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtCompressStatusRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtCompressStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New CompressStatusRowChangeEvent(CType(e.Row,dtCompressStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New CompressStatusRowChangeEvent(CType(e.Row,dtCompressStatusRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
End Namespace
