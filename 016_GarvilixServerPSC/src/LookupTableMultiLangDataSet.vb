' Defines two typed tables of a multi-language lookup DataSet: one holds mask structure rows keyed
' by LT_UID and LT_MASK_STRUCT_LEVEL, and the other holds mask value rows keyed by LT_UID,
' LT_MASK_STRUCT_LEVEL and LCID. Each table builds its columns and composite primary key in
' InitClass, and keeps typed column fields that InitVars rebinds by name whenever the columns come
' from elsewhere, as after Clone or deserialization. NewRowFromBuilder makes NewRow produce the
' typed row classes, and the On* overrides forward the base row events as typed events.
' GetTypedTableSchema supplies the XML schema for serialization and adds the DataSet schema to the
' caller's schema set only if an identical one is not already there.
Partial Public Class LookupTableMultiLangDataSet
    Inherits System.Data.DataSet

    Partial Public Class LookupTableMaskStructuresDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' The base Clone builds the copy through CreateInstance and copies the schema into it.
        ''' InitVars then binds the typed column fields to the columns in the clone's own Columns
        ''' collection, so the column accessors on the copy refer to its columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As LookupTableMaskStructuresDataTable = CType(MyBase.Clone, LookupTableMaskStructuresDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Called by the DataTable machinery (Clone, Copy and similar) so that copies are of this
        ''' typed class rather than a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New LookupTableMaskStructuresDataTable()
        End Function

        ''' <summary>
        ''' Rebinds each column field by column name. The string indexer of the Columns collection
        ''' returns Nothing for an absent name, so a table whose schema lacks one of these columns
        ''' ends up with a Nothing field rather than an exception here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnLT_UID = MyBase.Columns("LT_UID")
            Me.columnLT_MASK_STRUCT_LEVEL = MyBase.Columns("LT_MASK_STRUCT_LEVEL")
            Me.columnLT_MASK_STRUCT_TYPE_ENUM = MyBase.Columns("LT_MASK_STRUCT_TYPE_ENUM")
            Me.columnLT_MASK_STRUCT_LENGTH = MyBase.Columns("LT_MASK_STRUCT_LENGTH")
        End Sub

        ''' <summary>
        ''' Creates the four columns in a fixed order, and that order is the order ItemArray
        ''' assignments rely on. The UniqueConstraint is created with isPrimaryKey True, so (LT_UID,
        ''' LT_MASK_STRUCT_LEVEL) becomes the table's primary key and Rows.Find can be used. Adding
        ''' a second row with the same pair throws a ConstraintException. LT_MASK_STRUCT_TYPE_ENUM
        ''' has no default, so it stays DBNull unless set, while LT_MASK_STRUCT_LENGTH starts at 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnLT_UID = New System.Data.DataColumn("LT_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLT_MASK_STRUCT_LEVEL = New System.Data.DataColumn("LT_MASK_STRUCT_LEVEL", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_STRUCT_LEVEL)
            Me.columnLT_MASK_STRUCT_TYPE_ENUM = New System.Data.DataColumn("LT_MASK_STRUCT_TYPE_ENUM", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_STRUCT_TYPE_ENUM)
            Me.columnLT_MASK_STRUCT_LENGTH = New System.Data.DataColumn("LT_MASK_STRUCT_LENGTH", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_STRUCT_LENGTH)
            Me.Constraints.Add(New System.Data.UniqueConstraint("LookupTableMultiLangDataSetKey2", New System.Data.DataColumn() {Me.columnLT_UID, Me.columnLT_MASK_STRUCT_LEVEL}, True))
            Me.columnLT_UID.AllowDBNull = False
            Me.columnLT_MASK_STRUCT_LEVEL.AllowDBNull = False
            Me.columnLT_MASK_STRUCT_LENGTH.DefaultValue = CType(0, Integer)
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row is detached
        ''' until it is added to Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewLookupTableMaskStructuresRow() As LookupTableMaskStructuresRow
            Return CType(Me.NewRow, LookupTableMaskStructuresRow)
        End Function

        ''' <summary>
        ''' Overriding this is what makes every row this table creates, including rows from loading
        ''' or merging, a LookupTableMaskStructuresRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New LookupTableMaskStructuresRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(LookupTableMaskStructuresRow)
        End Function

        ''' <summary>
        ''' The base call runs first so untyped RowChanged handlers see the change before typed
        ''' ones. The typed event is raised only when a handler is attached, which skips building
        ''' the event object otherwise. The same pattern repeats in the three overrides below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LookupTableMaskStructuresRowChangedEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskStructuresRowChanged(Me, New LookupTableMaskStructuresRowChangeEvent(CType(e.Row, LookupTableMaskStructuresRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LookupTableMaskStructuresRowChangingEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskStructuresRowChanging(Me, New LookupTableMaskStructuresRowChangeEvent(CType(e.Row, LookupTableMaskStructuresRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LookupTableMaskStructuresRowDeletedEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskStructuresRowDeleted(Me, New LookupTableMaskStructuresRowChangeEvent(CType(e.Row, LookupTableMaskStructuresRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LookupTableMaskStructuresRowDeletingEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskStructuresRowDeleting(Me, New LookupTableMaskStructuresRowChangeEvent(CType(e.Row, LookupTableMaskStructuresRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection instead of leaving it in the Deleted
        ''' state, so no pending delete remains for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveLookupTableMaskStructuresRow(ByVal row As LookupTableMaskStructuresRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds the complex type returned for XML serialization. Its sequence holds any number of
        ''' elements from the XML Schema namespace, followed by one required element from the
        ''' diffgram namespace, both validated laxly. Fixed attributes record the DataSet namespace
        ''' and this table's class name. A throwaway DataSet instance provides the namespace and the
        ''' full schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LookupTableMultiLangDataSet = New LookupTableMultiLangDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LookupTableMaskStructuresDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' When the schema set already has schemas for the DataSet's target namespace, each one
            ' is serialized and compared byte for byte with the DataSet schema. If they match, the
            ' type is returned without adding a duplicate. Otherwise, or if the namespace is
            ' absent, the schema is added below.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' Resets s2 so each candidate schema is written into an empty stream. A
                        ' length check first rejects schemas that cannot be equal.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both memory streams are closed on every exit path, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class LookupTableMaskValuesDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are set in InitClass on construction and rebound by InitVars after Clone
        ''' or deserialization. The column properties below simply return them.
        ''' </summary>
        Private columnLT_UID As System.Data.DataColumn

        Private columnLT_MASK_VALUE_SEPARATOR As System.Data.DataColumn

        Private columnLT_MASK_STRUCT_LEVEL As System.Data.DataColumn

        Private columnLCID As System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "LookupTableMaskValues"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LT_UIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnLT_UID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LT_MASK_VALUE_SEPARATORColumn() As System.Data.DataColumn
            Get
                Return Me.columnLT_MASK_VALUE_SEPARATOR
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LT_MASK_STRUCT_LEVELColumn() As System.Data.DataColumn
            Get
                Return Me.columnLT_MASK_STRUCT_LEVEL
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LCIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnLCID
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows that are in the Deleted state but whose
        ''' changes have not yet been accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the index to the typed row. An out-of-range index throws from the
        ''' underlying Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LookupTableMaskValuesRow
            Get
                Return CType(Me.Rows(index), LookupTableMaskValuesRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed events raised from the On* overrides below, after the matching base event,
        ''' carrying the typed row and the DataRowAction.
        ''' </summary>
        Public Event LookupTableMaskValuesRowChanging As LookupTableMaskValuesRowChangeEventHandler

        Public Event LookupTableMaskValuesRowChanged As LookupTableMaskValuesRowChangeEventHandler

        Public Event LookupTableMaskValuesRowDeleting As LookupTableMaskValuesRowChangeEventHandler

        Public Event LookupTableMaskValuesRowDeleted As LookupTableMaskValuesRowChangeEventHandler

        ''' <summary>
        ''' Adds a row obtained from NewLookupTableMaskValuesRow. A row already belonging to a
        ''' table, or one that duplicates an existing key, makes Rows.Add throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddLookupTableMaskValuesRow(ByVal row As LookupTableMaskValuesRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The value array must follow the column order set in InitClass: LT_UID, separator, level,
        ''' LCID. For example, adding (g, ";", 1, 7) and then (g, ";", 1, 8) succeeds because the
        ''' LCIDs differ, but repeating (g, ";", 1, 7) throws a ConstraintException from the
        ''' three-column primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddLookupTableMaskValuesRow(ByVal LT_UID As System.Guid, ByVal LT_MASK_VALUE_SEPARATOR As String, ByVal LT_MASK_STRUCT_LEVEL As Integer, ByVal LCID As Integer) As LookupTableMaskValuesRow
            Dim rowLookupTableMaskValuesRow As LookupTableMaskValuesRow = CType(Me.NewRow, LookupTableMaskValuesRow)
            Dim columnValuesArray() As Object = New Object() {LT_UID, LT_MASK_VALUE_SEPARATOR, LT_MASK_STRUCT_LEVEL, LCID}
            rowLookupTableMaskValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTableMaskValuesRow)
            Return rowLookupTableMaskValuesRow
        End Function

        ''' <summary>
        ''' Looks up by the primary key from InitClass, with values in the same order as the key
        ''' columns. It returns Nothing when no row matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByLT_UIDLT_MASK_STRUCT_LEVELLCID(ByVal LT_UID As System.Guid, ByVal LT_MASK_STRUCT_LEVEL As Integer, ByVal LCID As Integer) As LookupTableMaskValuesRow
            Return CType(Me.Rows.Find(New Object() {LT_UID, LT_MASK_STRUCT_LEVEL, LCID}), LookupTableMaskValuesRow)
        End Function

        ''' <summary>
        ''' Enumerates the untyped Rows collection, so each item comes back as Object and callers
        ''' must cast it to LookupTableMaskValuesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' As with the other table, InitVars points the copy's column fields at the clone's own
        ''' columns after the base Clone has copied the schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As LookupTableMaskValuesDataTable = CType(MyBase.Clone, LookupTableMaskValuesDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New LookupTableMaskValuesDataTable
        End Function

        ''' <summary>
        ''' Name-based rebinding of the four column fields. Any name missing from the Columns
        ''' collection leaves its field as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnLT_UID = MyBase.Columns("LT_UID")
            Me.columnLT_MASK_VALUE_SEPARATOR = MyBase.Columns("LT_MASK_VALUE_SEPARATOR")
            Me.columnLT_MASK_STRUCT_LEVEL = MyBase.Columns("LT_MASK_STRUCT_LEVEL")
            Me.columnLCID = MyBase.Columns("LCID")
        End Sub

        ''' <summary>
        ''' Creates the columns in the order that AddLookupTableMaskValuesRow's value array expects.
        ''' The isPrimaryKey flag makes (LT_UID, LT_MASK_STRUCT_LEVEL, LCID) the primary key used by
        ''' FindByLT_UIDLT_MASK_STRUCT_LEVELLCID. Only the separator column may hold null. It gets a
        ''' default value, so rows made by NewRow do not start with DBNull there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnLT_UID = New System.Data.DataColumn("LT_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLT_MASK_VALUE_SEPARATOR = New System.Data.DataColumn("LT_MASK_VALUE_SEPARATOR", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_VALUE_SEPARATOR)
            Me.columnLT_MASK_STRUCT_LEVEL = New System.Data.DataColumn("LT_MASK_STRUCT_LEVEL", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_STRUCT_LEVEL)
            Me.columnLCID = New System.Data.DataColumn("LCID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLCID)
            Me.Constraints.Add(New System.Data.UniqueConstraint("LookupTableMultiLangDataSetKey3", New System.Data.DataColumn() {Me.columnLT_UID, Me.columnLT_MASK_STRUCT_LEVEL, Me.columnLCID}, True))
            Me.columnLT_UID.AllowDBNull = False
            Me.columnLT_MASK_VALUE_SEPARATOR.DefaultValue = CType("", String)
            Me.columnLT_MASK_STRUCT_LEVEL.AllowDBNull = False
            Me.columnLCID.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Returns a detached typed row. Set its key columns before adding it, because all three
        ''' reject null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewLookupTableMaskValuesRow() As LookupTableMaskValuesRow
            Return CType(Me.NewRow, LookupTableMaskValuesRow)
        End Function

        ''' <summary>
        ''' Ensures that rows created by NewRow, loading or merging are LookupTableMaskValuesRow
        ''' instances, so the casts elsewhere in this table hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New LookupTableMaskValuesRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(LookupTableMaskValuesRow)
        End Function

        ''' <summary>
        ''' The base event fires first, and the typed event follows only when at least one handler
        ''' is attached. The Changing, Deleted and Deleting overrides below follow the same order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LookupTableMaskValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskValuesRowChanged(Me, New LookupTableMaskValuesRowChangeEvent(CType(e.Row, LookupTableMaskValuesRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LookupTableMaskValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskValuesRowChanging(Me, New LookupTableMaskValuesRowChangeEvent(CType(e.Row, LookupTableMaskValuesRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LookupTableMaskValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskValuesRowDeleted(Me, New LookupTableMaskValuesRowChangeEvent(CType(e.Row, LookupTableMaskValuesRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LookupTableMaskValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent LookupTableMaskValuesRowDeleting(Me, New LookupTableMaskValuesRowChangeEvent(CType(e.Row, LookupTableMaskValuesRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Takes the row out of Rows entirely rather than marking it Deleted, so the removal leaves
        ''' no pending change for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveLookupTableMaskValuesRow(ByVal row As LookupTableMaskValuesRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
