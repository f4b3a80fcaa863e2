Option Strict Off
Option Explicit On

Namespace RalroRix.DataSet
Partial Public NotInheritable Class DataGridDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class ExtractCreateFolderRowChangeEventArgs
        Inherits Global.System.EventArgs
        
        Private _row As dtExtractCreateFolderRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtExtractCreateFolderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._row = row
            Me._action = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dtExtractCreateFolderRow
            Get
                Return Me._row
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
     Global.System.Reflection.DefaultMember("Item"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class ComponentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtComponentsRow)
        
        Private _firstColumn As Global.System.Data.DataColumn
        
        Private _secondColumn As Global.System.Data.DataColumn
        
        Private _thirdColumn As Global.System.Data.DataColumn
        
        Private _fourthColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As ComponentsRowChangeHandler
        
        Private _rowChangedHandler As ComponentsRowChangeHandler
        
        Private _rowDeletingHandler As ComponentsRowChangeHandler
        
        Private _rowDeletedHandler As ComponentsRowChangeHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = ResourceStrings.anv(780184824)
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
            Me.BindColumns
        End Sub
        
        Public Function GetFirstColumn() As Global.System.Data.DataColumn
            Return Me._firstColumn
        End Function
        
        Public Function GetSecondColumn() As Global.System.Data.DataColumn
            Return Me._secondColumn
        End Function
        
        Public Function GetThirdColumn() As Global.System.Data.DataColumn
            Return Me._thirdColumn
        End Function
        
        Public Function GetFourthColumn() As Global.System.Data.DataColumn
            Return Me._fourthColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRowAt(ByVal index As Integer) As dtComponentsRow
            Return CType(Me.Rows(index),dtComponentsRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowChangingHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowChangingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowChangingHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowChangingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowChangedHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowChangedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowChangedHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowChangedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowDeletingHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowDeletingHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowDeletedHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Combine(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As ComponentsRowChangeHandler)
            Dim current As ComponentsRowChangeHandler = Me._rowDeletedHandler
            Dim previous As ComponentsRowChangeHandler
            Do
                previous = current
                Dim combined As ComponentsRowChangeHandler = CType(Global.System.Delegate.Remove(previous, handler),ComponentsRowChangeHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of ComponentsRowChangeHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddRow(ByVal row As dtComponentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddRowFromValues(ByVal ColumnName As String, ByVal ColumnType As String, ByVal ColumnLocation As String, ByVal ColumnVersion As String) As dtComponentsRow
            Dim rowdtComponentsRow As dtComponentsRow = CType(Me.NewRow,dtComponentsRow)
            Dim columnValuesArray() As Object = New Object() {ColumnName, ColumnType, ColumnLocation, ColumnVersion}
            rowdtComponentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtComponentsRow)
            Return rowdtComponentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByKey(ByVal ColumnName As String) As dtComponentsRow
            Return CType(Me.Rows.Find(New Object() {ColumnName}),dtComponentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComponentsDataTable = CType(MyBase.Clone,ComponentsDataTable)
            cln.BindColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComponentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub BindColumns()
            Me._firstColumn = MyBase.Columns(ResourceStrings.anv(780184966))
            Me._secondColumn = MyBase.Columns(ResourceStrings.anv(780184789))
            Me._thirdColumn = MyBase.Columns(ResourceStrings.anv(780184773))
            Me._fourthColumn = MyBase.Columns(ResourceStrings.anv(780184631))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub CreateColumns()
            Me._firstColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184966), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._firstColumn)
            Me._secondColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184789), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._secondColumn)
            Me._thirdColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184773), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._thirdColumn)
            Me._fourthColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184631), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._fourthColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.anv(780184611), New Global.System.Data.DataColumn() {Me._firstColumn}, true))
            Me._firstColumn.AllowDBNull = false
            Me._firstColumn.Unique = true
            Me.Locale = New Global.System.Globalization.CultureInfo("")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewComponentsRow() As dtComponentsRow
            Return CType(Me.NewRow,dtComponentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtComponentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtComponentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Dim handler As ComponentsRowChangeHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New ComponentsRowChangeEvent(CType(e.Row,dtComponentsRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As ComponentsRowChangeHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New ComponentsRowChangeEvent(CType(e.Row,dtComponentsRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As ComponentsRowChangeHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New ComponentsRowChangeEvent(CType(e.Row,dtComponentsRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As ComponentsRowChangeHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New ComponentsRowChangeEvent(CType(e.Row,dtComponentsRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As dtComponentsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema2(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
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
            attribute2.FixedValue = ResourceStrings.anv(780184605)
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
     Global.System.Reflection.DefaultMember("Item"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class DtExtractFolderRestoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtExtractFolderRestoreRow)
        
        Private _firstColumn As Global.System.Data.DataColumn
        
        Private _secondColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As DtFormatRowAddedHandler
        
        Private _rowChangedHandler As DtFormatRowAddedHandler
        
        Private _rowDeletingHandler As DtFormatRowAddedHandler
        
        Private _rowDeletedHandler As DtFormatRowAddedHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = ResourceStrings.anv(780188331)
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
            Me.BindColumns
        End Sub
        
        Public Function GetFirstColumn() As Global.System.Data.DataColumn
            Return Me._firstColumn
        End Function
        
        Public Function GetSecondColumn() As Global.System.Data.DataColumn
            Return Me._secondColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRowAt(ByVal index As Integer) As dtExtractFolderRestoreRow
            Return CType(Me.Rows(index),dtExtractFolderRestoreRow)
        End Function
        
        Public Sub AddRowChangingHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowChangingHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowChangingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangingHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowChangingHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowChangingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowChangedHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowChangedHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowChangedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowChangedHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowChangedHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowChangedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletingHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowDeletingHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletingHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowDeletingHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowDeletingHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub AddRowDeletedHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowDeletedHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Combine(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        Public Sub RemoveRowDeletedHandler(ByVal handler As DtFormatRowAddedHandler)
            Dim current As DtFormatRowAddedHandler = Me._rowDeletedHandler
            Dim previous As DtFormatRowAddedHandler
            Do
                previous = current
                Dim combined As DtFormatRowAddedHandler = CType(Global.System.Delegate.Remove(previous, handler),DtFormatRowAddedHandler)
                current = Global.System.Threading.Interlocked.CompareExchange(Of DtFormatRowAddedHandler)(Me._rowDeletedHandler, combined, previous)
            Loop While current IsNot previous
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddRow(ByVal row As dtExtractFolderRestoreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddRowFromValues(ByVal ID As Integer, ByVal FolderName As String) As dtExtractFolderRestoreRow
            Dim rowdtExtractFolderRestoreRow As dtExtractFolderRestoreRow = CType(Me.NewRow,dtExtractFolderRestoreRow)
            Dim columnValuesArray() As Object = New Object() {ID, FolderName}
            rowdtExtractFolderRestoreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtExtractFolderRestoreRow)
            Return rowdtExtractFolderRestoreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByKey(ByVal ID As Integer) As dtExtractFolderRestoreRow
            Return CType(Me.Rows.Find(New Object() {ID}),dtExtractFolderRestoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtExtractFolderRestoreDataTable = CType(MyBase.Clone,DtExtractFolderRestoreDataTable)
            cln.BindColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtExtractFolderRestoreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub BindColumns()
            Me._firstColumn = MyBase.Columns(ResourceStrings.anv(780184976))
            Me._secondColumn = MyBase.Columns(ResourceStrings.anv(780184966))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub CreateColumns()
            Me._firstColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184976), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._firstColumn)
            Me._secondColumn = New Global.System.Data.DataColumn(ResourceStrings.anv(780184966), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._secondColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.anv(780189517), New Global.System.Data.DataColumn() {Me._firstColumn}, true))
            Me._firstColumn.AllowDBNull = false
            Me._firstColumn.Unique = true
            Me.Locale = New Global.System.Globalization.CultureInfo("")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewExtractFolderRestoreRow() As dtExtractFolderRestoreRow
            Return CType(Me.NewRow,dtExtractFolderRestoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtExtractFolderRestoreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtExtractFolderRestoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Dim handler As DtFormatRowAddedHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New DtFormatRowAddedEvent(CType(e.Row,dtExtractFolderRestoreRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As DtFormatRowAddedHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New DtFormatRowAddedEvent(CType(e.Row,dtExtractFolderRestoreRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As DtFormatRowAddedHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New DtFormatRowAddedEvent(CType(e.Row,dtExtractFolderRestoreRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As DtFormatRowAddedHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New DtFormatRowAddedEvent(CType(e.Row,dtExtractFolderRestoreRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As dtExtractFolderRestoreRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
End Namespace
