' Defines strongly typed DataTables inside ProjectDataSet: a table of per-resource custom field
' values keyed by CUSTOM_FIELD_UID, and a matching table for per-assignment values. The public
' constructor runs InitClass to build the columns and constraints. InitVars re-binds the cached
' column fields by name after cloning or deserialization, so the typed accessors always point at
' the table's own columns. Row changes pass through the DataTable overrides, which raise typed
' events around the same row. GetTypedTableSchema supplies the XML schema used for serialization
' and adds the dataset schema to the caller's schema set unless an identical copy is already
' there.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Namespace ProjectWebSvc
    
    Partial Public Class ProjectDataSet
        Inherits DataSet
        
        Partial Public Class ProjectResourceCustomFieldsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' InitClass marks this column ReadOnly, so its value can be set on a new row before
            ''' Rows.Add, but changing it on a row already in the table throws.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property INDICATOR_VALUEColumn() As DataColumn
                Get
                    Return Me.columnINDICATOR_VALUE
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Rows.Count also counts rows marked Deleted whose deletion has not been
                    ' accepted yet, so Count can be larger than the number of live rows.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectResourceCustomFieldsRow
                Get
                    ' Valid indexes run from 0 to Count - 1; any other index makes the row
                    ' collection throw. The cast works because NewRowFromBuilder creates every row
                    ' in this table as a ProjectResourceCustomFieldsRow.
                    Return CType(Me.Rows(index),ProjectResourceCustomFieldsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' These four events are raised by the OnRow... overrides below, each after the
            ''' matching base DataTable event has fired.
            ''' </summary>
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectResourceCustomFieldsRowChanging As ProjectResourceCustomFieldsRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectResourceCustomFieldsRowChanged As ProjectResourceCustomFieldsRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectResourceCustomFieldsRowDeleting As ProjectResourceCustomFieldsRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectResourceCustomFieldsRowDeleted As ProjectResourceCustomFieldsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Sub AddProjectResourceCustomFieldsRow(ByVal row As ProjectResourceCustomFieldsRow)
                ' Rows.Add throws if the row already belongs to a table or is detached from a
                ' different table. It also throws when constraints are enforced and the row
                ' repeats an existing CUSTOM_FIELD_UID or leaves PROJ_UID or RES_UID null.
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Function AddProjectResourceCustomFieldsRow( _
                        ByVal CUSTOM_FIELD_UID As System.Guid,  _
                        ByVal PROJ_UID As System.Guid,  _
                        ByVal RES_UID As System.Guid,  _
                        ByVal MD_PROP_UID As System.Guid,  _
                        ByVal MD_PROP_ID As Integer,  _
                        ByVal FIELD_TYPE_ENUM As Byte,  _
                        ByVal FLAG_VALUE As Boolean,  _
                        ByVal TEXT_VALUE As String,  _
                        ByVal DATE_VALUE As Date,  _
                        ByVal CODE_VALUE As System.Guid,  _
                        ByVal DUR_VALUE As Integer,  _
                        ByVal NUM_VALUE As Decimal,  _
                        ByVal DUR_FMT As Byte,  _
                        ByVal INDICATOR_VALUE As Integer) As ProjectResourceCustomFieldsRow
                Dim rowProjectResourceCustomFieldsRow As ProjectResourceCustomFieldsRow = CType(Me.NewRow,ProjectResourceCustomFieldsRow)
                ' ItemArray matches values to columns by position, so this order must follow the
                ' column order in InitClass. For example, MD_PROP_ID is the fifth value (index 4),
                ' and InitClass adds MD_PROP_ID as its fifth column. Every parameter is a
                ' non-nullable value or a string, so this overload can't leave a field DBNull; to
                ' do that, use NewProjectResourceCustomFieldsRow and add the row afterwards.
                Dim columnValuesArray() As Object = New Object() {CUSTOM_FIELD_UID, PROJ_UID, RES_UID, MD_PROP_UID, MD_PROP_ID, FIELD_TYPE_ENUM, FLAG_VALUE, TEXT_VALUE, DATE_VALUE, CODE_VALUE, DUR_VALUE, NUM_VALUE, DUR_FMT, INDICATOR_VALUE}
                ' The values are set while the row is still detached, which is why the read-only
                ' INDICATOR_VALUE can be filled here.
                rowProjectResourceCustomFieldsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowProjectResourceCustomFieldsRow)
                Return rowProjectResourceCustomFieldsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Function FindByCUSTOM_FIELD_UID(ByVal CUSTOM_FIELD_UID As System.Guid) As ProjectResourceCustomFieldsRow
                ' Rows.Find searches on the primary key that InitClass declares through the unique
                ' constraint, and returns Nothing when no row has that CUSTOM_FIELD_UID.
                Return CType(Me.Rows.Find(New Object() {CUSTOM_FIELD_UID}),ProjectResourceCustomFieldsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' The enumerator yields the rows as plain objects, and each one can be cast to
                ' ProjectResourceCustomFieldsRow. Adding or removing rows during the enumeration
                ' makes it fail.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overrides Function Clone() As DataTable
                ' The base clone builds its own set of columns. The cached column fields are
                ' therefore rebound by name to the clone's columns, so the typed accessors don't
                ' point at columns that belong to another table.
                Dim cln As ProjectResourceCustomFieldsDataTable = CType(MyBase.Clone,ProjectResourceCustomFieldsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function CreateInstance() As DataTable
                ' The base DataTable calls this when it needs a new instance, for example during
                ' Clone, so copies keep the typed class.
                Return New ProjectResourceCustomFieldsDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub InitVars()
                ' Each lookup is by name and gives Nothing if no column of that name exists, so
                ' these names must stay the same as those used in InitClass.
                Me.columnCUSTOM_FIELD_UID = MyBase.Columns("CUSTOM_FIELD_UID")
                Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
                Me.columnRES_UID = MyBase.Columns("RES_UID")
                Me.columnMD_PROP_UID = MyBase.Columns("MD_PROP_UID")
                Me.columnMD_PROP_ID = MyBase.Columns("MD_PROP_ID")
                Me.columnFIELD_TYPE_ENUM = MyBase.Columns("FIELD_TYPE_ENUM")
                Me.columnFLAG_VALUE = MyBase.Columns("FLAG_VALUE")
                Me.columnTEXT_VALUE = MyBase.Columns("TEXT_VALUE")
                Me.columnDATE_VALUE = MyBase.Columns("DATE_VALUE")
                Me.columnCODE_VALUE = MyBase.Columns("CODE_VALUE")
                Me.columnDUR_VALUE = MyBase.Columns("DUR_VALUE")
                Me.columnNUM_VALUE = MyBase.Columns("NUM_VALUE")
                Me.columnDUR_FMT = MyBase.Columns("DUR_FMT")
                Me.columnINDICATOR_VALUE = MyBase.Columns("INDICATOR_VALUE")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Private Sub InitClass()
                ' The order in which columns are added sets their positions, which the ItemArray
                ' in AddProjectResourceCustomFieldsRow relies on.
                Me.columnCUSTOM_FIELD_UID = New DataColumn("CUSTOM_FIELD_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCUSTOM_FIELD_UID)
                Me.columnPROJ_UID = New DataColumn("PROJ_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_UID)
                Me.columnRES_UID = New DataColumn("RES_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRES_UID)
                Me.columnMD_PROP_UID = New DataColumn("MD_PROP_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMD_PROP_UID)
                Me.columnMD_PROP_ID = New DataColumn("MD_PROP_ID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMD_PROP_ID)
                Me.columnFIELD_TYPE_ENUM = New DataColumn("FIELD_TYPE_ENUM", GetType(Byte), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFIELD_TYPE_ENUM)
                Me.columnFLAG_VALUE = New DataColumn("FLAG_VALUE", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFLAG_VALUE)
                Me.columnTEXT_VALUE = New DataColumn("TEXT_VALUE", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTEXT_VALUE)
                Me.columnDATE_VALUE = New DataColumn("DATE_VALUE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDATE_VALUE)
                Me.columnCODE_VALUE = New DataColumn("CODE_VALUE", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCODE_VALUE)
                Me.columnDUR_VALUE = New DataColumn("DUR_VALUE", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDUR_VALUE)
                Me.columnNUM_VALUE = New DataColumn("NUM_VALUE", GetType(Decimal), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnNUM_VALUE)
                Me.columnDUR_FMT = New DataColumn("DUR_FMT", GetType(Byte), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDUR_FMT)
                Me.columnINDICATOR_VALUE = New DataColumn("INDICATOR_VALUE", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnINDICATOR_VALUE)
                ' The last argument (true) makes this constraint the table's primary key, which is
                ' what FindByCUSTOM_FIELD_UID and Rows.Find need.
                Me.Constraints.Add(New UniqueConstraint("ProjectResourceCustomFieldsKey", New DataColumn() {Me.columnCUSTOM_FIELD_UID}, true))
                Me.columnCUSTOM_FIELD_UID.AllowDBNull = false
                Me.columnCUSTOM_FIELD_UID.Unique = true
                ' Only CUSTOM_FIELD_UID, PROJ_UID and RES_UID are required. Every other value
                ' column accepts DBNull, and a new row starts with DBNull in each column because
                ' no defaults are set.
                Me.columnPROJ_UID.AllowDBNull = false
                Me.columnRES_UID.AllowDBNull = false
                Me.columnINDICATOR_VALUE.ReadOnly = true
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Function NewProjectResourceCustomFieldsRow() As ProjectResourceCustomFieldsRow
                ' The returned row is detached. It only becomes part of the table once it is
                ' passed to AddProjectResourceCustomFieldsRow or Rows.Add.
                Return CType(Me.NewRow,ProjectResourceCustomFieldsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' The base NewRow calls this, so every row this table creates is typed. That is
                ' why the casts in the indexer and in the events succeed.
                Return New ProjectResourceCustomFieldsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function GetRowType() As System.Type
                ' The base DataTable uses this type when it needs to create typed row arrays.
                Return GetType(ProjectResourceCustomFieldsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' The base call comes first, so plain RowChanged handlers run before the typed
                ' event. ProjectResourceCustomFieldsRowChangedEvent is the event's backing
                ' delegate; it is Nothing when no one has subscribed, and then no wrapper object
                ' is built.
                MyBase.OnRowChanged(e)
                If (Not (Me.ProjectResourceCustomFieldsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ProjectResourceCustomFieldsRowChanged(Me, New ProjectResourceCustomFieldsRowChangeEvent(CType(e.Row,ProjectResourceCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                ' This fires before the change is stored. An exception thrown by a handler reaches
                ' the code that changed the row.
                MyBase.OnRowChanging(e)
                If (Not (Me.ProjectResourceCustomFieldsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ProjectResourceCustomFieldsRowChanging(Me, New ProjectResourceCustomFieldsRowChangeEvent(CType(e.Row,ProjectResourceCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                ' By the time this fires, the row is marked deleted, so most of its current values
                ' can no longer be read.
                MyBase.OnRowDeleted(e)
                If (Not (Me.ProjectResourceCustomFieldsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ProjectResourceCustomFieldsRowDeleted(Me, New ProjectResourceCustomFieldsRowChangeEvent(CType(e.Row,ProjectResourceCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                ' This fires before the deletion, while the row's values can still be read.
                MyBase.OnRowDeleting(e)
                If (Not (Me.ProjectResourceCustomFieldsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ProjectResourceCustomFieldsRowDeleting(Me, New ProjectResourceCustomFieldsRowChangeEvent(CType(e.Row,ProjectResourceCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub RemoveProjectResourceCustomFieldsRow(ByVal row As ProjectResourceCustomFieldsRow)
                ' Rows.Remove takes the row out of the table completely instead of marking it
                ' Deleted. As a result, the removal is not kept as a pending change and will not
                ' appear as a deletion in a later diffgram.
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As Schema.XmlSchemaSet) As Schema.XmlSchemaComplexType
                ' The complex type describes the table's XML form: a sequence with any number of
                ' elements from the XML Schema namespace (the inline schema), then one required
                ' element from the DataSet diffgram namespace. It carries two fixed attributes
                ' that name the dataset namespace and this table type.
                Dim type As Schema.XmlSchemaComplexType = New Schema.XmlSchemaComplexType()
                Dim sequence As Schema.XmlSchemaSequence = New Schema.XmlSchemaSequence()
                ' A new dataset is created here only to read its namespace and its serializable
                ' schema.
                Dim ds As ProjectDataSet = New ProjectDataSet()
                Dim any1 As Schema.XmlSchemaAny = New Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded MaxOccurs.
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As Schema.XmlSchemaAny = New Schema.XmlSchemaAny()
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As Schema.XmlSchemaAttribute = New Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As Schema.XmlSchemaAttribute = New Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "ProjectResourceCustomFieldsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As Schema.XmlSchema = ds.GetSchemaSerializable
                ' The dataset schema is added only if the set doesn't already hold a
                ' byte-identical schema for the same target namespace. This stops repeated calls
                ' from adding the same schema again.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As IO.MemoryStream = New IO.MemoryStream()
                    Dim s2 As IO.MemoryStream = New IO.MemoryStream()
                    Try 
                        Dim currentSchema As Schema.XmlSchema = Nothing
                        ' s1 holds the dataset schema once; s2 is refilled for each schema in the
                        ' set that has the same target namespace.
                        dsSchema.Write(s1)
                        Dim schemas As IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            currentSchema = CType(schemas.Current,Schema.XmlSchema)
                            ' Truncating s2 before each write keeps bytes from a longer earlier
                            ' candidate out of the comparison.
                            s2.SetLength(0)
                            currentSchema.Write(s2)
                            ' Streams of different lengths can't match, so the byte comparison
                            ' only runs when the lengths are equal.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Both streams move forward one byte at a time, and the loop stops
                                ' at the first differing byte or at the end of s1. For example,
                                ' with two 500-byte streams that differ at byte 120, s1 ends at
                                ' position 121, not 500, so the next candidate is tried.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 means every byte matched. The type is
                                ' returned without adding anything, and the Finally block still
                                ' closes both streams.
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
                ' This is reached when the namespace is absent from the set or no existing schema
                ' matched byte for byte.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Partial Public Class AssignmentCustomFieldsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' TableName is set before the columns are built. BeginInit and EndInit wrap InitClass
            ''' so the columns and constraints it adds are finished together at EndInit.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "AssignmentCustomFields"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their string form, so two culture objects with the same
                ' name count as equal.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' This accessor and the ones after it return fields set by InitClass or InitVars;
            ''' after the Friend constructor alone, they stay Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property CUSTOM_FIELD_UIDColumn() As DataColumn
                Get
                    Return Me.columnCUSTOM_FIELD_UID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property PROJ_UIDColumn() As DataColumn
                Get
                    Return Me.columnPROJ_UID
                End Get
            End Property
            
            ''' <summary>
            ''' This column takes the place that RES_UID has in the resource table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property ASSN_UIDColumn() As DataColumn
                Get
                    Return Me.columnASSN_UID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property MD_PROP_UIDColumn() As DataColumn
                Get
                    Return Me.columnMD_PROP_UID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property MD_PROP_IDColumn() As DataColumn
                Get
                    Return Me.columnMD_PROP_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property FIELD_TYPE_ENUMColumn() As DataColumn
                Get
                    Return Me.columnFIELD_TYPE_ENUM
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property FLAG_VALUEColumn() As DataColumn
                Get
                    Return Me.columnFLAG_VALUE
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property TEXT_VALUEColumn() As DataColumn
                Get
                    Return Me.columnTEXT_VALUE
                End Get
            End Property
            
        End Class
        
    End Class
    
End Namespace
