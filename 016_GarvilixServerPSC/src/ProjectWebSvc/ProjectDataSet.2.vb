' Defines typed DataTable classes that hold custom-field values for projects and for tasks, nested
' inside ProjectDataSet. Each table keeps a private field for every column so typed code can reach
' a column without looking it up by name. InitClass builds the columns and key constraint, and
' InitVars re-binds those fields by name after cloning or deserialization. Base DataTable row
' notifications are passed on as typed events. GetTypedTableSchema gives XML serialization a
' schema type for the table and registers the dataset's schema in the caller's set only when an
' identical one is not already there.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ProjectWebSvc
    
    Partial Public Class ProjectDataSet
        Inherits DataSet
        
        Partial Public Class ProjectCustomFieldsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Key column of the table: InitClass makes it non-null, unique and the primary key, so
            ''' Rows.Find in FindByCUSTOM_FIELD_UID searches on it alone.
            ''' </summary>
            Private columnCUSTOM_FIELD_UID As DataColumn
            
            ''' <summary>
            ''' Project identifier; InitClass makes it non-null, so adding a row without a value
            ''' raises NoNullAllowedException.
            ''' </summary>
            Private columnPROJ_UID As DataColumn
            
            Private columnMD_PROP_UID As DataColumn
            
            Private columnMD_PROP_ID As DataColumn
            
            Private columnFIELD_TYPE_ENUM As DataColumn
            
            ''' <summary>
            ''' FLAG_VALUE through INDICATOR_VALUE each have their own CLR type (Boolean, String,
            ''' Date, Guid, Integer, Decimal, Byte, Integer), so a value is stored in whichever
            ''' column has the matching type; nothing in this table ties FIELD_TYPE_ENUM to any one
            ''' of them.
            ''' </summary>
            Private columnFLAG_VALUE As DataColumn
            
            Private columnTEXT_VALUE As DataColumn
            
            Private columnDATE_VALUE As DataColumn
            
            Private columnCODE_VALUE As DataColumn
            
            Private columnDUR_VALUE As DataColumn
            
            Private columnNUM_VALUE As DataColumn
            
            Private columnDUR_FMT As DataColumn
            
            ''' <summary>
            ''' InitClass marks this column ReadOnly, so a row can be given its value while it is
            ''' still detached, as AddProjectCustomFieldsRow does, but changing it on a row already
            ''' in the table raises ReadOnlyException.
            ''' </summary>
            Private columnINDICATOR_VALUE As DataColumn
            
            ''' <summary>
            ''' The four typed events are raised by the OnRow* overrides below, after the base
            ''' DataTable has done its own handling and raised its untyped events.
            ''' </summary>
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectCustomFieldsRowChanging As ProjectCustomFieldsRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectCustomFieldsRowChanged As ProjectCustomFieldsRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectCustomFieldsRowDeleting As ProjectCustomFieldsRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event ProjectCustomFieldsRowDeleted As ProjectCustomFieldsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Sub AddProjectCustomFieldsRow(ByVal row As ProjectCustomFieldsRow)
                ' Rows.Add checks the table's constraints, so a duplicate CUSTOM_FIELD_UID raises
                ' ConstraintException and a missing PROJ_UID raises NoNullAllowedException; a row
                ' that already belongs to a table is rejected with ArgumentException.
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Function AddProjectCustomFieldsRow( _
                        ByVal CUSTOM_FIELD_UID As System.Guid,  _
                        ByVal PROJ_UID As System.Guid,  _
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
                        ByVal INDICATOR_VALUE As Integer) As ProjectCustomFieldsRow
                ' NewRow goes through NewRowFromBuilder, so the row really is a
                ' ProjectCustomFieldsRow and this cast cannot fail.
                Dim rowProjectCustomFieldsRow As ProjectCustomFieldsRow = CType(Me.NewRow,ProjectCustomFieldsRow)
                ' The array order must match the column order that InitClass adds
                ' (CUSTOM_FIELD_UID first, INDICATOR_VALUE thirteenth); for example TEXT_VALUE is
                ' the seventh element because it is the seventh column added, and swapping two
                ' arguments of the same type would silently store them in the wrong columns.
                Dim columnValuesArray() As Object = New Object() {CUSTOM_FIELD_UID, PROJ_UID, MD_PROP_UID, MD_PROP_ID, FIELD_TYPE_ENUM, FLAG_VALUE, TEXT_VALUE, DATE_VALUE, CODE_VALUE, DUR_VALUE, NUM_VALUE, DUR_FMT, INDICATOR_VALUE}
                ' Every parameter except TEXT_VALUE is a value type, so this overload cannot leave
                ' DATE_VALUE, NUM_VALUE and the other typed columns as DBNull; to keep them null,
                ' build the row with NewProjectCustomFieldsRow and add it with the other overload.
                rowProjectCustomFieldsRow.ItemArray = columnValuesArray
                ' The row becomes Added here, which is the moment key and null checks run; if it
                ' throws, the caller gets no row back and the table is unchanged.
                Me.Rows.Add(rowProjectCustomFieldsRow)
                Return rowProjectCustomFieldsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Function FindByCUSTOM_FIELD_UID(ByVal CUSTOM_FIELD_UID As System.Guid) As ProjectCustomFieldsRow
                ' Find depends on the primary key set by the UniqueConstraint in InitClass and
                ' returns Nothing when no row has this key, so callers must check for Nothing
                ' before use.
                Return CType(Me.Rows.Find(New Object() {CUSTOM_FIELD_UID}),ProjectCustomFieldsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' Enumerates the Rows collection directly, so items come back as DataRow objects
                ' that can be cast to ProjectCustomFieldsRow, and rows marked Deleted are
                ' included.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overrides Function Clone() As DataTable
                ' The base Clone copies the schema into a new table made through CreateInstance;
                ' the cached column fields of that copy must then be re-pointed at its own
                ' columns.
                Dim cln As ProjectCustomFieldsDataTable = CType(MyBase.Clone,ProjectCustomFieldsDataTable)
                ' Without InitVars the clone's column fields would not match the clone's columns,
                ' and typed accessors on the clone would not see its data.
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function CreateInstance() As DataTable
                ' Base Clone and Copy call this, so their results are of this typed class and not
                ' a plain DataTable.
                Return New ProjectCustomFieldsDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub InitVars()
                Me.columnCUSTOM_FIELD_UID = MyBase.Columns("CUSTOM_FIELD_UID")
                Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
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
                ' Columns are added in this exact order, which fixes the ItemArray positions
                ' relied on by AddProjectCustomFieldsRow.
                Me.columnCUSTOM_FIELD_UID = New DataColumn("CUSTOM_FIELD_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCUSTOM_FIELD_UID)
                Me.columnPROJ_UID = New DataColumn("PROJ_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_UID)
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
                ' Passing True as the last argument makes this unique constraint the table's
                ' primary key, which is what Rows.Find needs.
                Me.Constraints.Add(New UniqueConstraint("ProjectCustomFieldsKey", New DataColumn() {Me.columnCUSTOM_FIELD_UID}, true))
                Me.columnCUSTOM_FIELD_UID.AllowDBNull = false
                Me.columnCUSTOM_FIELD_UID.Unique = true
                ' Only CUSTOM_FIELD_UID and PROJ_UID are required; all other columns accept
                ' DBNull.
                Me.columnPROJ_UID.AllowDBNull = false
                Me.columnINDICATOR_VALUE.ReadOnly = true
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Function NewProjectCustomFieldsRow() As ProjectCustomFieldsRow
                ' Returns a detached row holding column defaults; it is not in Rows until it is
                ' passed to AddProjectCustomFieldsRow.
                Return CType(Me.NewRow,ProjectCustomFieldsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' Every row the table creates, including rows built during loading or merging,
                ' goes through here, so every row is a ProjectCustomFieldsRow.
                Return New ProjectCustomFieldsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function GetRowType() As System.Type
                ' Tells the base table which row type to use when it creates typed row arrays.
                Return GetType(ProjectCustomFieldsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' The base handler runs first, so untyped RowChanged subscribers are notified
                ' before typed ones.
                MyBase.OnRowChanged(e)
                ' The implicit event backing field is Nothing when no handler is attached, which
                ' avoids allocating event arguments for every row change.
                If (Not (Me.ProjectCustomFieldsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ProjectCustomFieldsRowChanged(Me, New ProjectCustomFieldsRowChangeEvent(CType(e.Row,ProjectCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                ' RowChanging fires before the change is committed, so an exception from a typed
                ' handler cancels the change.
                MyBase.OnRowChanging(e)
                If (Not (Me.ProjectCustomFieldsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ProjectCustomFieldsRowChanging(Me, New ProjectCustomFieldsRowChangeEvent(CType(e.Row,ProjectCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                ' Raised after the row is marked Deleted, so handlers can no longer read its
                ' current values without asking for the Original version.
                MyBase.OnRowDeleted(e)
                If (Not (Me.ProjectCustomFieldsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ProjectCustomFieldsRowDeleted(Me, New ProjectCustomFieldsRowChangeEvent(CType(e.Row,ProjectCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                ' Raised before the row is marked Deleted, so handlers can still read the row's
                ' current values, and throwing here stops the delete.
                MyBase.OnRowDeleting(e)
                If (Not (Me.ProjectCustomFieldsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ProjectCustomFieldsRowDeleting(Me, New ProjectCustomFieldsRowChangeEvent(CType(e.Row,ProjectCustomFieldsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub RemoveProjectCustomFieldsRow(ByVal row As ProjectCustomFieldsRow)
                ' Rows.Remove drops the row outright instead of marking it Deleted, so the removal
                ' does not show up as a deletion in GetChanges or in a later update.
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As Xml.Schema.XmlSchemaSet) As Xml.Schema.XmlSchemaComplexType
                ' Builds a complex type made of two wildcard elements and two fixed attributes
                ' that name the dataset namespace and this table type, then makes sure the
                ' dataset's own schema is in the caller's schema set.
                Dim type As Xml.Schema.XmlSchemaComplexType = New Xml.Schema.XmlSchemaComplexType()
                Dim sequence As Xml.Schema.XmlSchemaSequence = New Xml.Schema.XmlSchemaSequence()
                Dim ds As ProjectDataSet = New ProjectDataSet()
                Dim any1 As Xml.Schema.XmlSchemaAny = New Xml.Schema.XmlSchemaAny()
                ' The first wildcard accepts zero or more elements from the XML Schema namespace,
                ' which lets an inline schema come before the data.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As Xml.Schema.XmlSchemaAny = New Xml.Schema.XmlSchemaAny()
                ' The second wildcard requires at least one element from the diffgram namespace;
                ' MaxOccurs is left at its default of one.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As Xml.Schema.XmlSchemaAttribute = New Xml.Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                ' A fresh ProjectDataSet is created only to read its namespace and schema, so the
                ' fixed value always follows the dataset's configured namespace.
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As Xml.Schema.XmlSchemaAttribute = New Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "ProjectCustomFieldsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' A schema set may already hold schemas for this target namespace, so the
                ' candidates are compared byte for byte with the dataset's schema to avoid adding
                ' a duplicate.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Try 
                        Dim schema As Xml.Schema.XmlSchema = Nothing
                        ' The dataset schema is written once into s1, and every candidate is then
                        ' compared against that single copy.
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,Xml.Schema.XmlSchema)
                            ' s2 is truncated before each candidate is written, so leftover bytes
                            ' from an earlier, longer schema cannot affect the comparison.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Lengths must match first; for example a 480-byte candidate is
                            ' skipped at once when the dataset schema is 500 bytes.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Advances both streams in step and stops at the end of s1 or at
                                ' the first byte that differs; the loop body is empty because the
                                ' condition does all the work.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Only a full run to the end means the streams are identical; if
                                ' byte 120 of 500 differs, Position stops at 120, and the loop
                                ' moves on to the next candidate.
                                If (s1.Position = s1.Length) Then
                                    ' A matching schema is already present, so the type is
                                    ' returned without adding anything; the Finally block still
                                    ' closes both streams.
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' Runs on every exit path, including the early Return and any exception
                        ' thrown while writing a schema.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Reached when the namespace is absent or when no candidate matched byte for byte,
                ' so a schema that differs in any byte is added beside the existing ones for the
                ' same namespace.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Partial Public Class TaskCustomFieldsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Holds the same columns as the project table plus TASK_UID, each cached by InitClass
            ''' or InitVars.
            ''' </summary>
            Private columnCUSTOM_FIELD_UID As DataColumn
            
            Private columnPROJ_UID As DataColumn
            
            ''' <summary>
            ''' Task identifier, the only column this table has that the project custom-field table
            ''' lacks.
            ''' </summary>
            Private columnTASK_UID As DataColumn
            
            Private columnMD_PROP_UID As DataColumn
            
            Private columnMD_PROP_ID As DataColumn
            
            Private columnFIELD_TYPE_ENUM As DataColumn
            
            Private columnFLAG_VALUE As DataColumn
            
            Private columnTEXT_VALUE As DataColumn
            
            Private columnDATE_VALUE As DataColumn
            
            Private columnCODE_VALUE As DataColumn
            
            Private columnDUR_VALUE As DataColumn
            
            Private columnNUM_VALUE As DataColumn
            
            Private columnDUR_FMT As DataColumn
            
            Private columnINDICATOR_VALUE As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub New()
                ' TableName is set before InitClass runs, and the column setup is wrapped in
                ' BeginInit and EndInit so the table finishes initializing only once all columns
                ' exist.
                MyBase.New
                Me.TableName = "TaskCustomFields"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub New(ByVal table As DataTable)
                ' Copies only table-level settings from an existing table, not its columns or
                ' rows; the source must belong to a DataSet, since table.DataSet is read without a
                ' null check.
                MyBase.New
                Me.TableName = table.TableName
                ' CaseSensitive, Locale and Namespace are copied only when the source overrides
                ' its dataset's value, so a new table that matches the dataset keeps following the
                ' dataset's setting.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their string names, so two CultureInfo objects with the
                ' same name count as equal.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                ' Prefix and MinimumCapacity are copied whether or not they differ from the
                ' dataset.
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                ' The base constructor rebuilds columns and rows from the serialized data, so
                ' InitVars only needs to bind the cached fields to those columns by name.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property CUSTOM_FIELD_UIDColumn() As DataColumn
                Get
                    ' The column accessors return the cached fields, which stay Nothing until
                    ' InitClass or InitVars has run.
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
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property TASK_UIDColumn() As DataColumn
                Get
                    Return Me.columnTASK_UID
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
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property DATE_VALUEColumn() As DataColumn
                Get
                    Return Me.columnDATE_VALUE
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property CODE_VALUEColumn() As DataColumn
                Get
                    Return Me.columnCODE_VALUE
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property DUR_VALUEColumn() As DataColumn
                Get
                    Return Me.columnDUR_VALUE
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property NUM_VALUEColumn() As DataColumn
                Get
                    Return Me.columnNUM_VALUE
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property DUR_FMTColumn() As DataColumn
                Get
                    Return Me.columnDUR_FMT
                End Get
            End Property
            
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
                    ' Counts every row in Rows, including rows marked Deleted that have not yet
                    ' been accepted; Browsable(false) keeps the property out of designer property
                    ' grids.
                    Return Me.Rows.Count
                End Get
            End Property
            
        End Class
        
    End Class
    
End Namespace
