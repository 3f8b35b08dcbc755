Partial Public Class LookupTableMultiLangDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LookupTablesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event LookupTablesRowChanged As LookupTablesRowChangeEventHandler
        
        Public Event LookupTablesRowDeleting As LookupTablesRowChangeEventHandler
        
        Public Event LookupTablesRowDeleted As LookupTablesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLookupTablesRow(ByVal row As LookupTablesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLookupTablesRow(ByVal LT_UID As Global.System.Guid, ByVal LT_NAME As String, ByVal LT_SORT_ORDER_ENUM As Byte, ByVal LT_PRIMARY_LCID As Integer, ByVal LT_FILL_ALL_LEVELS As Boolean, ByVal LT_CHECKOUTBY As Global.System.Guid, ByVal LT_CHECKOUTDATE As Date, ByVal MOD_DATE As Date) As LookupTablesRow
            Dim rowLookupTablesRow As LookupTablesRow = CType(Me.NewRow,LookupTablesRow)
            Dim columnValuesArray() As Object = New Object() {LT_UID, LT_NAME, LT_SORT_ORDER_ENUM, LT_PRIMARY_LCID, LT_FILL_ALL_LEVELS, LT_CHECKOUTBY, LT_CHECKOUTDATE, MOD_DATE}
            rowLookupTablesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTablesRow)
            Return rowLookupTablesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLT_UID(ByVal LT_UID As Global.System.Guid) As LookupTablesRow
            Return CType(Me.Rows.Find(New Object() {LT_UID}),LookupTablesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LookupTablesDataTable = CType(MyBase.Clone,LookupTablesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LookupTablesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLT_UID = MyBase.Columns("LT_UID")
            Me.columnLT_NAME = MyBase.Columns("LT_NAME")
            Me.columnLT_SORT_ORDER_ENUM = MyBase.Columns("LT_SORT_ORDER_ENUM")
            Me.columnLT_PRIMARY_LCID = MyBase.Columns("LT_PRIMARY_LCID")
            Me.columnLT_FILL_ALL_LEVELS = MyBase.Columns("LT_FILL_ALL_LEVELS")
            Me.columnLT_CHECKOUTBY = MyBase.Columns("LT_CHECKOUTBY")
            Me.columnLT_CHECKOUTDATE = MyBase.Columns("LT_CHECKOUTDATE")
            Me.columnMOD_DATE = MyBase.Columns("MOD_DATE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLT_UID = New Global.System.Data.DataColumn("LT_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLT_NAME = New Global.System.Data.DataColumn("LT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_NAME)
            Me.columnLT_SORT_ORDER_ENUM = New Global.System.Data.DataColumn("LT_SORT_ORDER_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_SORT_ORDER_ENUM)
            Me.columnLT_PRIMARY_LCID = New Global.System.Data.DataColumn("LT_PRIMARY_LCID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_PRIMARY_LCID)
            Me.columnLT_FILL_ALL_LEVELS = New Global.System.Data.DataColumn("LT_FILL_ALL_LEVELS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_FILL_ALL_LEVELS)
            Me.columnLT_CHECKOUTBY = New Global.System.Data.DataColumn("LT_CHECKOUTBY", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_CHECKOUTBY)
            Me.columnLT_CHECKOUTDATE = New Global.System.Data.DataColumn("LT_CHECKOUTDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_CHECKOUTDATE)
            Me.columnMOD_DATE = New Global.System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOD_DATE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("LookupTableMultiLangDataSetKey1", New Global.System.Data.DataColumn() {Me.columnLT_UID}, true))
            Me.columnLT_UID.AllowDBNull = false
            Me.columnLT_UID.Unique = true
            Me.columnLT_NAME.AllowDBNull = false
            Me.columnLT_PRIMARY_LCID.AllowDBNull = false
            Me.columnLT_FILL_ALL_LEVELS.DefaultValue = false
            Me.columnLT_CHECKOUTBY.ReadOnly = true
            Me.columnLT_CHECKOUTDATE.ReadOnly = true
            Me.columnMOD_DATE.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLookupTablesRow() As LookupTablesRow
            Return CType(Me.NewRow,LookupTablesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LookupTablesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LookupTablesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LookupTablesRowChangedEvent) Is Nothing) Then
                RaiseEvent LookupTablesRowChanged(Me, New LookupTablesRowChangeEvent(CType(e.Row,LookupTablesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LookupTablesRowChangingEvent) Is Nothing) Then
                RaiseEvent LookupTablesRowChanging(Me, New LookupTablesRowChangeEvent(CType(e.Row,LookupTablesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LookupTablesRowDeletedEvent) Is Nothing) Then
                RaiseEvent LookupTablesRowDeleted(Me, New LookupTablesRowChangeEvent(CType(e.Row,LookupTablesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LookupTablesRowDeletingEvent) Is Nothing) Then
                RaiseEvent LookupTablesRowDeleting(Me, New LookupTablesRowChangeEvent(CType(e.Row,LookupTablesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLookupTablesRow(ByVal row As LookupTablesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LookupTableMultiLangDataSet = New LookupTableMultiLangDataSet()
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
            attribute2.FixedValue = "LookupTablesDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LookupTableMaskStructuresDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLT_UID As Global.System.Data.DataColumn

        Private columnLT_MASK_STRUCT_LEVEL As Global.System.Data.DataColumn

        Private columnLT_MASK_STRUCT_TYPE_ENUM As Global.System.Data.DataColumn

        Private columnLT_MASK_STRUCT_LENGTH As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LookupTableMaskStructures"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_MASK_STRUCT_LEVELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_MASK_STRUCT_LEVEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_MASK_STRUCT_TYPE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_MASK_STRUCT_TYPE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_MASK_STRUCT_LENGTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_MASK_STRUCT_LENGTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LookupTableMaskStructuresRow
            Get
                Return CType(Me.Rows(index),LookupTableMaskStructuresRow)
            End Get
        End Property
        
        Public Event LookupTableMaskStructuresRowChanging As LookupTableMaskStructuresRowChangeEventHandler
        
        Public Event LookupTableMaskStructuresRowChanged As LookupTableMaskStructuresRowChangeEventHandler
        
        Public Event LookupTableMaskStructuresRowDeleting As LookupTableMaskStructuresRowChangeEventHandler
        
        Public Event LookupTableMaskStructuresRowDeleted As LookupTableMaskStructuresRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLookupTableMaskStructuresRow(ByVal row As LookupTableMaskStructuresRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLookupTableMaskStructuresRow(ByVal parentLookupTablesRowByLookupTablesLookupTableMaskStructures As LookupTablesRow, ByVal LT_MASK_STRUCT_LEVEL As Integer, ByVal LT_MASK_STRUCT_TYPE_ENUM As Byte, ByVal LT_MASK_STRUCT_LENGTH As Integer) As LookupTableMaskStructuresRow
            Dim rowLookupTableMaskStructuresRow As LookupTableMaskStructuresRow = CType(Me.NewRow,LookupTableMaskStructuresRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LT_MASK_STRUCT_LEVEL, LT_MASK_STRUCT_TYPE_ENUM, LT_MASK_STRUCT_LENGTH}
            If (Not (parentLookupTablesRowByLookupTablesLookupTableMaskStructures) Is Nothing) Then
                columnValuesArray(0) = parentLookupTablesRowByLookupTablesLookupTableMaskStructures(0)
            End If
            rowLookupTableMaskStructuresRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTableMaskStructuresRow)
            Return rowLookupTableMaskStructuresRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLT_UIDLT_MASK_STRUCT_LEVEL(ByVal LT_UID As Global.System.Guid, ByVal LT_MASK_STRUCT_LEVEL As Integer) As LookupTableMaskStructuresRow
            Return CType(Me.Rows.Find(New Object() {LT_UID, LT_MASK_STRUCT_LEVEL}),LookupTableMaskStructuresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
    End Class
    
End Class
