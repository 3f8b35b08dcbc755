Option Strict Off
Option Explicit On

Partial Public Class LookupTableMultiLangDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LookupTableMaskValuesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
            attribute2.FixedValue = "LookupTableMaskValuesDataTable"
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
    Partial Public Class LookupTableStructuresDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLT_STRUCT_UID As Global.System.Data.DataColumn
        
        Private columnLT_UID As Global.System.Data.DataColumn
        
        Private columnLT_PARENT_STRUCT_UID As Global.System.Data.DataColumn
        
        Private columnLT_STRUCT_COOKIE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LookupTableStructures"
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
        Public ReadOnly Property LT_STRUCT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_STRUCT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_PARENT_STRUCT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_PARENT_STRUCT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_STRUCT_COOKIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_STRUCT_COOKIE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LookupTableStructuresRow
            Get
                Return CType(Me.Rows(index),LookupTableStructuresRow)
            End Get
        End Property
        
        Public Event LookupTableStructuresRowChanging As LookupTableStructuresRowChangeEventHandler
        
        Public Event LookupTableStructuresRowChanged As LookupTableStructuresRowChangeEventHandler
        
        Public Event LookupTableStructuresRowDeleting As LookupTableStructuresRowChangeEventHandler
        
        Public Event LookupTableStructuresRowDeleted As LookupTableStructuresRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLookupTableStructuresRow(ByVal row As LookupTableStructuresRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLookupTableStructuresRow(ByVal LT_STRUCT_UID As System.Guid, ByVal parentLookupTablesRowByLookupTablesLookupTableStructures As LookupTablesRow, ByVal parentLookupTableStructuresRowByLookupTableStructuresLookupTableStructures As LookupTableStructuresRow, ByVal LT_STRUCT_COOKIE As String) As LookupTableStructuresRow
            Dim rowLookupTableStructuresRow As LookupTableStructuresRow = CType(Me.NewRow,LookupTableStructuresRow)
            Dim columnValuesArray() As Object = New Object() {LT_STRUCT_UID, Nothing, Nothing, LT_STRUCT_COOKIE}
            If (Not (parentLookupTablesRowByLookupTablesLookupTableStructures) Is Nothing) Then
                columnValuesArray(1) = parentLookupTablesRowByLookupTablesLookupTableStructures(0)
            End If
            If (Not (parentLookupTableStructuresRowByLookupTableStructuresLookupTableStructures) Is Nothing) Then
                columnValuesArray(2) = parentLookupTableStructuresRowByLookupTableStructuresLookupTableStructures(0)
            End If
            rowLookupTableStructuresRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTableStructuresRow)
            Return rowLookupTableStructuresRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLT_STRUCT_UID(ByVal LT_STRUCT_UID As System.Guid) As LookupTableStructuresRow
            Return CType(Me.Rows.Find(New Object() {LT_STRUCT_UID}),LookupTableStructuresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LookupTableStructuresDataTable = CType(MyBase.Clone,LookupTableStructuresDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LookupTableStructuresDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLT_STRUCT_UID = MyBase.Columns("LT_STRUCT_UID")
            Me.columnLT_UID = MyBase.Columns("LT_UID")
            Me.columnLT_PARENT_STRUCT_UID = MyBase.Columns("LT_PARENT_STRUCT_UID")
            Me.columnLT_STRUCT_COOKIE = MyBase.Columns("LT_STRUCT_COOKIE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLT_STRUCT_UID = New Global.System.Data.DataColumn("LT_STRUCT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_STRUCT_UID)
            Me.columnLT_UID = New Global.System.Data.DataColumn("LT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLT_PARENT_STRUCT_UID = New Global.System.Data.DataColumn("LT_PARENT_STRUCT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_PARENT_STRUCT_UID)
            Me.columnLT_STRUCT_COOKIE = New Global.System.Data.DataColumn("LT_STRUCT_COOKIE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_STRUCT_COOKIE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("LookupTableMultiLangDataSetKey4", New Global.System.Data.DataColumn() {Me.columnLT_STRUCT_UID}, true))
            Me.columnLT_STRUCT_UID.AllowDBNull = false
            Me.columnLT_STRUCT_UID.Unique = true
            Me.columnLT_UID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLookupTableStructuresRow() As LookupTableStructuresRow
            Return CType(Me.NewRow,LookupTableStructuresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LookupTableStructuresRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LookupTableStructuresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LookupTableStructuresRowChangedEvent) Is Nothing) Then
                RaiseEvent LookupTableStructuresRowChanged(Me, New LookupTableStructuresRowChangeEvent(CType(e.Row,LookupTableStructuresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LookupTableStructuresRowChangingEvent) Is Nothing) Then
                RaiseEvent LookupTableStructuresRowChanging(Me, New LookupTableStructuresRowChangeEvent(CType(e.Row,LookupTableStructuresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LookupTableStructuresRowDeletedEvent) Is Nothing) Then
                RaiseEvent LookupTableStructuresRowDeleted(Me, New LookupTableStructuresRowChangeEvent(CType(e.Row,LookupTableStructuresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LookupTableStructuresRowDeletingEvent) Is Nothing) Then
                RaiseEvent LookupTableStructuresRowDeleting(Me, New LookupTableStructuresRowChangeEvent(CType(e.Row,LookupTableStructuresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLookupTableStructuresRow(ByVal row As LookupTableStructuresRow)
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
            attribute2.FixedValue = "LookupTableStructuresDataTable"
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
    Partial Public Class LookupTableValuesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLT_STRUCT_UID As Global.System.Data.DataColumn
        
        Private columnLCID As Global.System.Data.DataColumn
        
        Private columnLT_UID As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DUR As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_NUM As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DUR_FMT As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DATE As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_TEXT As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_PHONETIC As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_FULL As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DESC As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_SORT_INDEX As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_LOCALIZED_COOKIE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LookupTableValues"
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
        Public ReadOnly Property LT_STRUCT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_STRUCT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LCIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLCID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_DURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_DUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_NUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_NUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_DUR_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_DUR_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_TEXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_TEXT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_PHONETICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_PHONETIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_FULLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_FULL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_DESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_SORT_INDEXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_SORT_INDEX
            End Get
        End Property
        
        Public Event LookupTableValuesRowChanging As LookupTableValuesRowChangeEventHandler
        
        Public Event LookupTableValuesRowChanged As LookupTableValuesRowChangeEventHandler
        
        Public Event LookupTableValuesRowDeleting As LookupTableValuesRowChangeEventHandler
        
        Public Event LookupTableValuesRowDeleted As LookupTableValuesRowChangeEventHandler
        
    End Class
    
End Class
