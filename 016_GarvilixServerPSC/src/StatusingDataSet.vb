' Strongly typed DataTables are defined here: one holds custom field metadata rows keyed by a
' Guid, and the other holds lookup table values. Each column accessor returns a cached DataColumn
' field. Those fields are filled either by InitClass, which builds the schema, or by InitVars,
' which binds them again by name after a clone or deserialization, so one of the two must run
' before any accessor or typed row is used. The typed add, find, remove and indexer members wrap
' the base Rows collection and cast to the typed row class. The overridden row-event hooks run the
' base handling first and then raise the typed events. GetTypedTableSchema supplies the XML schema
' type for serialization and adds the DataSet's schema to the caller's set only when no
' byte-identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EnterpriseCustomFieldMetadataDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column accessor returns the field bound by InitClass or InitVars, and it returns
        ''' Nothing before either has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_ENT_TYPE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_ENT_TYPE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_LOOKUP_TABLE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_LOOKUP_TABLE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_MAX_VALUESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_MAX_VALUES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_ROLLDOWN_TO_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ROLLDOWN_TO_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_TYPE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_TYPE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IS_REQUIREDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_REQUIRED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IS_LEAF_NODE_ONLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_LEAF_NODE_ONLY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_HAS_FORMULAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_HAS_FORMULA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_HAS_GRAPHICAL_INDICATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR
            End Get
        End Property
        
        ''' <summary>
        ''' The count comes from the Rows collection, so rows marked Deleted but not yet accepted
        ''' are still counted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Out-of-range indexes throw from the Rows collection. The cast succeeds because
        ''' NewRowFromBuilder makes every row of this table an EnterpriseCustomFieldMetadataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EnterpriseCustomFieldMetadataRow
            Get
                Return CType(Me.Rows(index),EnterpriseCustomFieldMetadataRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised only from the overridden On* hooks below, and only when
        ''' at least one handler is attached.
        ''' </summary>
        Public Event EnterpriseCustomFieldMetadataRowChanging As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        Public Event EnterpriseCustomFieldMetadataRowChanged As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        Public Event EnterpriseCustomFieldMetadataRowDeleting As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        Public Event EnterpriseCustomFieldMetadataRowDeleted As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        ''' <summary>
        ''' The row should come from NewEnterpriseCustomFieldMetadataRow on this table. A row that
        ''' already belongs to a table is rejected by the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEnterpriseCustomFieldMetadataRow(ByVal row As EnterpriseCustomFieldMetadataRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call, and the argument order must match the column order
        ''' created in InitClass. If the same MD_PROP_UID is added twice, the unique constraint
        ''' throws and the row is not added. A name longer than 255 characters also throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEnterpriseCustomFieldMetadataRow(ByVal MD_PROP_UID As System.Guid, ByVal MD_PROP_UID_SECONDARY As System.Guid, ByVal MD_PROP_ID As Integer, ByVal MD_PROP_ID_SECONDARY As Integer, ByVal MD_PROP_DEFAULT_VALUE As System.Guid, ByVal MD_ENT_TYPE_UID As System.Guid, ByVal MD_LOOKUP_TABLE_UID As System.Guid, ByVal MD_PROP_MAX_VALUES As Integer, ByVal MD_PROP_ROLLDOWN_TO_ASSN As Boolean, ByVal MD_PROP_NAME As String, ByVal MD_PROP_TYPE_ENUM As Byte, ByVal MD_PROP_IS_REQUIRED As Boolean, ByVal MD_PROP_IS_LEAF_NODE_ONLY As Boolean, ByVal MD_PROP_HAS_FORMULA As Boolean, ByVal MD_PROP_HAS_GRAPHICAL_INDICATOR As Boolean) As EnterpriseCustomFieldMetadataRow
            ' NewRow goes through NewRowFromBuilder, so this cast always succeeds and the row
            ' starts detached with column defaults.
            Dim rowEnterpriseCustomFieldMetadataRow As EnterpriseCustomFieldMetadataRow = CType(Me.NewRow,EnterpriseCustomFieldMetadataRow)
            ' Array position equals column position. For example, MD_PROP_NAME sits at index 9 and
            ' lands in the tenth column added by InitClass, and MD_PROP_HAS_GRAPHICAL_INDICATOR at
            ' index 14 lands in the last column.
            Dim columnValuesArray() As Object = New Object() {MD_PROP_UID, MD_PROP_UID_SECONDARY, MD_PROP_ID, MD_PROP_ID_SECONDARY, MD_PROP_DEFAULT_VALUE, MD_ENT_TYPE_UID, MD_LOOKUP_TABLE_UID, MD_PROP_MAX_VALUES, MD_PROP_ROLLDOWN_TO_ASSN, MD_PROP_NAME, MD_PROP_TYPE_ENUM, MD_PROP_IS_REQUIRED, MD_PROP_IS_LEAF_NODE_ONLY, MD_PROP_HAS_FORMULA, MD_PROP_HAS_GRAPHICAL_INDICATOR}
            ' Assigning ItemArray converts each value to its column type, and a value that cannot
            ' be converted throws before the row is added.
            rowEnterpriseCustomFieldMetadataRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEnterpriseCustomFieldMetadataRow)
            Return rowEnterpriseCustomFieldMetadataRow
        End Function
        
        ''' <summary>
        ''' Find searches by primary key, which the Constraint1 unique constraint in InitClass sets
        ''' to MD_PROP_UID. It returns Nothing when no row has that Guid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByMD_PROP_UID(ByVal MD_PROP_UID As System.Guid) As EnterpriseCustomFieldMetadataRow
            Return CType(Me.Rows.Find(New Object() {MD_PROP_UID}),EnterpriseCustomFieldMetadataRow)
        End Function
        
        ''' <summary>
        ''' Enumeration yields DataRow objects from the Rows collection, which callers cast to
        ''' EnterpriseCustomFieldMetadataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into a new instance from CreateInstance but leaves the
        ''' typed column fields empty. InitVars binds them to the copied columns, and without it
        ''' every accessor on the clone would return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EnterpriseCustomFieldMetadataDataTable = CType(MyBase.Clone,EnterpriseCustomFieldMetadataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EnterpriseCustomFieldMetadataDataTable
        End Function
        
        ''' <summary>
        ''' Looks each column up by name in the existing Columns collection instead of creating it.
        ''' A name that is absent leaves the field as Nothing rather than throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnMD_PROP_UID = MyBase.Columns("MD_PROP_UID")
            Me.columnMD_PROP_UID_SECONDARY = MyBase.Columns("MD_PROP_UID_SECONDARY")
            Me.columnMD_PROP_ID = MyBase.Columns("MD_PROP_ID")
            Me.columnMD_PROP_ID_SECONDARY = MyBase.Columns("MD_PROP_ID_SECONDARY")
            Me.columnMD_PROP_DEFAULT_VALUE = MyBase.Columns("MD_PROP_DEFAULT_VALUE")
            Me.columnMD_ENT_TYPE_UID = MyBase.Columns("MD_ENT_TYPE_UID")
            Me.columnMD_LOOKUP_TABLE_UID = MyBase.Columns("MD_LOOKUP_TABLE_UID")
            Me.columnMD_PROP_MAX_VALUES = MyBase.Columns("MD_PROP_MAX_VALUES")
            Me.columnMD_PROP_ROLLDOWN_TO_ASSN = MyBase.Columns("MD_PROP_ROLLDOWN_TO_ASSN")
            Me.columnMD_PROP_NAME = MyBase.Columns("MD_PROP_NAME")
            Me.columnMD_PROP_TYPE_ENUM = MyBase.Columns("MD_PROP_TYPE_ENUM")
            Me.columnMD_PROP_IS_REQUIRED = MyBase.Columns("MD_PROP_IS_REQUIRED")
            Me.columnMD_PROP_IS_LEAF_NODE_ONLY = MyBase.Columns("MD_PROP_IS_LEAF_NODE_ONLY")
            Me.columnMD_PROP_HAS_FORMULA = MyBase.Columns("MD_PROP_HAS_FORMULA")
            Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR = MyBase.Columns("MD_PROP_HAS_GRAPHICAL_INDICATOR")
        End Sub
        
        ''' <summary>
        ''' The order of the Columns.Add calls fixes each column's position, which the ItemArray in
        ''' AddEnterpriseCustomFieldMetadataRow depends on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnMD_PROP_UID = New Global.System.Data.DataColumn("MD_PROP_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID)
            Me.columnMD_PROP_UID_SECONDARY = New Global.System.Data.DataColumn("MD_PROP_UID_SECONDARY", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID_SECONDARY)
            Me.columnMD_PROP_ID = New Global.System.Data.DataColumn("MD_PROP_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ID)
            Me.columnMD_PROP_ID_SECONDARY = New Global.System.Data.DataColumn("MD_PROP_ID_SECONDARY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ID_SECONDARY)
            Me.columnMD_PROP_DEFAULT_VALUE = New Global.System.Data.DataColumn("MD_PROP_DEFAULT_VALUE", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_DEFAULT_VALUE)
            Me.columnMD_ENT_TYPE_UID = New Global.System.Data.DataColumn("MD_ENT_TYPE_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_ENT_TYPE_UID)
            Me.columnMD_LOOKUP_TABLE_UID = New Global.System.Data.DataColumn("MD_LOOKUP_TABLE_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_LOOKUP_TABLE_UID)
            Me.columnMD_PROP_MAX_VALUES = New Global.System.Data.DataColumn("MD_PROP_MAX_VALUES", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_MAX_VALUES)
            Me.columnMD_PROP_ROLLDOWN_TO_ASSN = New Global.System.Data.DataColumn("MD_PROP_ROLLDOWN_TO_ASSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ROLLDOWN_TO_ASSN)
            Me.columnMD_PROP_NAME = New Global.System.Data.DataColumn("MD_PROP_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_NAME)
            Me.columnMD_PROP_TYPE_ENUM = New Global.System.Data.DataColumn("MD_PROP_TYPE_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_TYPE_ENUM)
            Me.columnMD_PROP_IS_REQUIRED = New Global.System.Data.DataColumn("MD_PROP_IS_REQUIRED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_IS_REQUIRED)
            Me.columnMD_PROP_IS_LEAF_NODE_ONLY = New Global.System.Data.DataColumn("MD_PROP_IS_LEAF_NODE_ONLY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_IS_LEAF_NODE_ONLY)
            Me.columnMD_PROP_HAS_FORMULA = New Global.System.Data.DataColumn("MD_PROP_HAS_FORMULA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_HAS_FORMULA)
            Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR = New Global.System.Data.DataColumn("MD_PROP_HAS_GRAPHICAL_INDICATOR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR)
            ' Passing true makes this constraint the table's primary key on MD_PROP_UID, which
            ' FindByMD_PROP_UID relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMD_PROP_UID}, true))
            ' Only MD_PROP_UID, MD_ENT_TYPE_UID and MD_PROP_NAME reject DBNull, and all other
            ' columns accept it.
            Me.columnMD_PROP_UID.AllowDBNull = false
            Me.columnMD_PROP_UID.Unique = true
            Me.columnMD_ENT_TYPE_UID.AllowDBNull = false
            Me.columnMD_PROP_NAME.AllowDBNull = false
            ' Assigning a string longer than 255 characters to MD_PROP_NAME throws, so longer
            ' names must be shortened before they are stored.
            Me.columnMD_PROP_NAME.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEnterpriseCustomFieldMetadataRow() As EnterpriseCustomFieldMetadataRow
            Return CType(Me.NewRow,EnterpriseCustomFieldMetadataRow)
        End Function
        
        ''' <summary>
        ''' The DataTable calls this whenever it creates a row, which is why every row in this table
        ''' is of the typed row class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EnterpriseCustomFieldMetadataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EnterpriseCustomFieldMetadataRow)
        End Function
        
        ''' <summary>
        ''' The base call raises the plain RowChanged event first, so untyped handlers run before
        ''' the typed event. The Nothing check skips building event arguments when no typed handler
        ''' is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowChangedEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowChanged(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowChangingEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowChanging(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowDeletedEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowDeleted(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowDeletingEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowDeleting(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that deletion at once. The row leaves the table
        ''' and no pending delete remains to send to a data source, unlike calling Delete on the
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEnterpriseCustomFieldMetadataRow(ByVal row As EnterpriseCustomFieldMetadataRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Acts as the XmlSchemaProvider for this table. It returns a complex type that holds any
        ''' XSD content followed by a required diffgram element, and it makes sure the DataSet's
        ''' schema is present in the caller's schema set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new DataSet is created only to read its Namespace and its serializable schema.
            Dim ds As StatusingDataSet = New StatusingDataSet
            ' The first wildcard accepts zero or more elements from the XSD namespace, which
            ' covers an inline schema, and it validates them only where their definitions are
            ' known.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the diffgram namespace.
            ' MaxOccurs is left at its default of one.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes have fixed values that name the DataSet's namespace and this table's
            ' type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "EnterpriseCustomFieldMetadataDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Comparison happens only when the set already holds schemas for the same target
            ' namespace. Otherwise the schema is added straight away.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is serialized once into s1 and reused for each
                    ' comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared before each existing schema is written so that bytes from
                        ' the previous candidate do not remain.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Different lengths mean the schemas differ, which skips the byte-by-byte
                        ' comparison.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop stops at the first differing byte or at the end of s1. For
                            ' two 500-byte identical streams, it exits with Position equal to 500.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the type is
                            ' returned without adding a duplicate schema to the set.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no existing schema matched byte for byte. A
            ' schema with the same namespace but different content is added alongside the existing
            ' one.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LocalLookupTableFullValuesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' BeginInit and EndInit bracket InitClass so that the columns and constraints are applied
        ''' as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LocalLookupTableFullValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from another table without creating any columns. The source
        ''' table must belong to a DataSet, because its DataSet is read directly, and CaseSensitive,
        ''' Locale and Namespace are copied only when they differ from that DataSet's values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their string names rather than as objects.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores the columns from serialized data, and InitVars then binds
        ''' the typed column fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' This accessor returns the bound column field, which stays Nothing until InitClass or
        ''' InitVars has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CODE_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODE_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_FULLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_FULL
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
        Public ReadOnly Property LT_VALUE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_DATE
            End Get
        End Property
        
        ''' <summary>
        ''' Rows marked Deleted but not yet accepted are included in this count.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast relies on every row in this table being of the LocalLookupTableFullValuesRow
        ''' class. An out-of-range index throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LocalLookupTableFullValuesRow
            Get
                Return CType(Me.Rows(index),LocalLookupTableFullValuesRow)
            End Get
        End Property
        
    End Class
    
End Class
