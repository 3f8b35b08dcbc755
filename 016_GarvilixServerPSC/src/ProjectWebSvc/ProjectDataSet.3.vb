' Gives typed access to two DataTables nested in ProjectDataSet that hold custom field values: one
' whose rows carry a TASK_UID, and one whose rows carry a RES_UID. Rows are created through
' NewRowFromBuilder as the typed row class, added positionally through ItemArray in the column
' order that InitClass fixes, and found by the CUSTOM_FIELD_UID primary key. Every base row-change
' notification is re-raised as a typed event after the base handler runs. InitClass builds columns
' and the key constraint for a new table, while InitVars rebinds the column fields by name after
' Clone or deserialization, so both must use the same column names. GetTypedTableSchema publishes
' an XML schema for the table and adds the dataset schema to a schema set only when no
' byte-identical copy is already there.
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
        Inherits Global.System.Data.DataSet
        
        Partial Public Class TaskCustomFieldsDataTable
            Inherits Global.System.Data.DataTable
            Implements Global.System.Collections.IEnumerable
            
            ''' <summary>
            ''' The cast always succeeds because NewRowFromBuilder makes every row of this table a
            ''' TaskCustomFieldsRow; an index outside 0 to Rows.Count - 1 throws from the row
            ''' collection rather than returning Nothing.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As TaskCustomFieldsRow
                Get
                    Return CType(Me.Rows(index),TaskCustomFieldsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Each of these four events is raised by the matching On... override below, after the
            ''' base method has run, and carries the row cast to TaskCustomFieldsRow together with
            ''' the DataRowAction from the base event arguments.
            ''' </summary>
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event TaskCustomFieldsRowChanging As TaskCustomFieldsRowChangeEventHandler
            
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event TaskCustomFieldsRowChanged As TaskCustomFieldsRowChangeEventHandler
            
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event TaskCustomFieldsRowDeleting As TaskCustomFieldsRowChangeEventHandler
            
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event TaskCustomFieldsRowDeleted As TaskCustomFieldsRowChangeEventHandler
            
            ''' <summary>
            ''' Adds a row that was made by NewTaskCustomFieldsRow. The row collection throws if the
            ''' row already belongs to this or another table, and the constraints set in InitClass
            ''' are checked at this point.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Sub AddTaskCustomFieldsRow(ByVal row As TaskCustomFieldsRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Builds and stores a row in one call. The fourteen arguments are placed by position,
            ''' not by name, so their order must match the order in which InitClass adds the
            ''' columns.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Function AddTaskCustomFieldsRow( _
                        ByVal CUSTOM_FIELD_UID As System.Guid,  _
                        ByVal PROJ_UID As System.Guid,  _
                        ByVal TASK_UID As System.Guid,  _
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
                        ByVal INDICATOR_VALUE As Integer) As TaskCustomFieldsRow
                ' NewRow goes through NewRowFromBuilder, so the result is already a
                ' TaskCustomFieldsRow and the cast cannot fail.
                Dim rowTaskCustomFieldsRow As TaskCustomFieldsRow = CType(Me.NewRow,TaskCustomFieldsRow)
                Dim columnValuesArray() As Object = New Object() {CUSTOM_FIELD_UID, PROJ_UID, TASK_UID, MD_PROP_UID, MD_PROP_ID, FIELD_TYPE_ENUM, FLAG_VALUE, TEXT_VALUE, DATE_VALUE, CODE_VALUE, DUR_VALUE, NUM_VALUE, DUR_FMT, INDICATOR_VALUE}
                ' Array slot 0 goes to CUSTOM_FIELD_UID and slot 13 goes to INDICATOR_VALUE. For
                ' example, NUM_VALUE is the twelfth argument, so it lands in slot 11, which is the
                ' twelfth column added in InitClass.
                rowTaskCustomFieldsRow.ItemArray = columnValuesArray
                ' The unique key is checked here. A second row with a CUSTOM_FIELD_UID already in
                ' the table raises a ConstraintException, and that row is not stored.
                Me.Rows.Add(rowTaskCustomFieldsRow)
                Return rowTaskCustomFieldsRow
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Function FindByCUSTOM_FIELD_UID(ByVal CUSTOM_FIELD_UID As System.Guid) As TaskCustomFieldsRow
                ' Find works only because InitClass registers the key constraint as the primary
                ' key. It returns Nothing when no row has the given GUID.
                Return CType(Me.Rows.Find(New Object() {CUSTOM_FIELD_UID}),TaskCustomFieldsRow)
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overrides Function Clone() As Global.System.Data.DataTable
                ' The base Clone builds the copy through CreateInstance and copies the schema into
                ' it. InitVars then points the copy's column fields at the copy's own columns by
                ' name, so its accessors do not refer to columns of the source table.
                Dim cln As TaskCustomFieldsDataTable = CType(MyBase.Clone,TaskCustomFieldsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                ' The base Clone calls this, which makes the copy a TaskCustomFieldsDataTable
                ' instead of a plain DataTable.
                Return New TaskCustomFieldsDataTable()
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub InitVars()
                Me.columnCUSTOM_FIELD_UID = MyBase.Columns("CUSTOM_FIELD_UID")
                Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
                Me.columnTASK_UID = MyBase.Columns("TASK_UID")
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
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Private Sub InitClass()
                Me.columnCUSTOM_FIELD_UID = New Global.System.Data.DataColumn("CUSTOM_FIELD_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCUSTOM_FIELD_UID)
                Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_UID)
                Me.columnTASK_UID = New Global.System.Data.DataColumn("TASK_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_UID)
                Me.columnMD_PROP_UID = New Global.System.Data.DataColumn("MD_PROP_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMD_PROP_UID)
                Me.columnMD_PROP_ID = New Global.System.Data.DataColumn("MD_PROP_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMD_PROP_ID)
                Me.columnFIELD_TYPE_ENUM = New Global.System.Data.DataColumn("FIELD_TYPE_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFIELD_TYPE_ENUM)
                Me.columnFLAG_VALUE = New Global.System.Data.DataColumn("FLAG_VALUE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFLAG_VALUE)
                Me.columnTEXT_VALUE = New Global.System.Data.DataColumn("TEXT_VALUE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTEXT_VALUE)
                Me.columnDATE_VALUE = New Global.System.Data.DataColumn("DATE_VALUE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDATE_VALUE)
                Me.columnCODE_VALUE = New Global.System.Data.DataColumn("CODE_VALUE", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCODE_VALUE)
                Me.columnDUR_VALUE = New Global.System.Data.DataColumn("DUR_VALUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDUR_VALUE)
                Me.columnNUM_VALUE = New Global.System.Data.DataColumn("NUM_VALUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnNUM_VALUE)
                Me.columnDUR_FMT = New Global.System.Data.DataColumn("DUR_FMT", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDUR_FMT)
                Me.columnINDICATOR_VALUE = New Global.System.Data.DataColumn("INDICATOR_VALUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnINDICATOR_VALUE)
                ' The True argument makes this unique constraint the table's primary key, which
                ' FindByCUSTOM_FIELD_UID needs.
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("TaskCustomFieldsKey", New Global.System.Data.DataColumn() {Me.columnCUSTOM_FIELD_UID}, true))
                ' The key, PROJ_UID and TASK_UID reject DBNull, so a row left without any of these
                ' three is refused when it is added or changed.
                Me.columnCUSTOM_FIELD_UID.AllowDBNull = false
                Me.columnCUSTOM_FIELD_UID.Unique = true
                Me.columnPROJ_UID.AllowDBNull = false
                Me.columnTASK_UID.AllowDBNull = false
                ' INDICATOR_VALUE is marked read-only, so assigning it on a row that is already in
                ' the table throws.
                Me.columnINDICATOR_VALUE.ReadOnly = true
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Function NewTaskCustomFieldsRow() As TaskCustomFieldsRow
                Return CType(Me.NewRow,TaskCustomFieldsRow)
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New TaskCustomFieldsRow(builder)
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(TaskCustomFieldsRow)
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                RaiseEvent TaskCustomFieldsRowChanged(Me, New TaskCustomFieldsRowChangeEvent(CType(e.Row,TaskCustomFieldsRow), e.Action))
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                RaiseEvent TaskCustomFieldsRowChanging(Me, New TaskCustomFieldsRowChangeEvent(CType(e.Row,TaskCustomFieldsRow), e.Action))
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent TaskCustomFieldsRowDeleted(Me, New TaskCustomFieldsRowChangeEvent(CType(e.Row,TaskCustomFieldsRow), e.Action))
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent TaskCustomFieldsRowDeleting(Me, New TaskCustomFieldsRowChangeEvent(CType(e.Row,TaskCustomFieldsRow), e.Action))
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub RemoveTaskCustomFieldsRow(ByVal row As TaskCustomFieldsRow)
                Me.Rows.Remove(row)
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
                Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
                Dim ds As ProjectDataSet = New ProjectDataSet()
                Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
                ' The first wildcard admits any number of elements from the XML Schema namespace,
                ' from zero upward, with Decimal.MaxValue standing for an unbounded count. Lax
                ' processing validates them only where a definition is known.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
                ' The second wildcard requires exactly one element from the diffgram namespace.
                ' MinOccurs is 1, and MaxOccurs keeps its default of 1.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                ' These fixed attributes record the dataset namespace and the table class name in
                ' the type, so a reader of the schema can match it back to this table.
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "TaskCustomFieldsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' This schema describes the whole dataset, not only this table, and it is the one
                ' that is added to the schema set.
                Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Comparison is needed only when the set already holds a schema with the same
                ' target namespace; otherwise the schema is added directly.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                    Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                    Try 
                        Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                        ' The dataset schema is written once into s1. Each candidate schema is
                        ' then written into s2, which SetLength(0) empties before every write.
                        dsSchema.Write(s1)
                        Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Streams of different lengths cannot match, so the byte-by-byte loop
                            ' runs only when the lengths are equal.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Both ReadByte calls move their stream forward one byte at a
                                ' time. For example, with two 500-byte streams that first differ
                                ' at the 120th byte, the loop stops with s1.Position at 120. That
                                ' is less than 500, so the next schema is tried.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 means every byte matched, so the set
                                ' already holds this schema and the type is returned without
                                ' adding a duplicate.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' The Finally block closes both streams on every path, including the early
                        ' Return when a match is found.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Runs when no matching namespace exists or no candidate matched. A different
                ' schema with the same target namespace stays in the set, and this one is added
                ' beside it.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Global.System.Serializable(),  _
         Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Partial Public Class ProjectResourceCustomFieldsDataTable
            Inherits Global.System.Data.DataTable
            Implements Global.System.Collections.IEnumerable
            
            ''' <summary>
            ''' These column fields are filled by InitClass or InitVars, and the ...Column
            ''' properties below return them. They stay Nothing until one of those two methods has
            ''' run.
            ''' </summary>
            Private columnCUSTOM_FIELD_UID As Global.System.Data.DataColumn
            
            Private columnPROJ_UID As Global.System.Data.DataColumn
            
            Private columnRES_UID As Global.System.Data.DataColumn
            
            Private columnMD_PROP_UID As Global.System.Data.DataColumn
            
            Private columnMD_PROP_ID As Global.System.Data.DataColumn
            
            Private columnFIELD_TYPE_ENUM As Global.System.Data.DataColumn
            
            Private columnFLAG_VALUE As Global.System.Data.DataColumn
            
            Private columnTEXT_VALUE As Global.System.Data.DataColumn
            
            Private columnDATE_VALUE As Global.System.Data.DataColumn
            
            Private columnCODE_VALUE As Global.System.Data.DataColumn
            
            Private columnDUR_VALUE As Global.System.Data.DataColumn
            
            Private columnNUM_VALUE As Global.System.Data.DataColumn
            
            Private columnDUR_FMT As Global.System.Data.DataColumn
            
            Private columnINDICATOR_VALUE As Global.System.Data.DataColumn
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "ProjectResourceCustomFields"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub New(ByVal table As Global.System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Case sensitivity, locale and namespace are copied only when the source table
                ' overrides its DataSet's value. Otherwise this table keeps its own default for
                ' that setting.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their ToString form, so two culture objects with the
                ' same name count as equal.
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
            
            ''' <summary>
            ''' Each ...Column property returns the cached column object, so callers can index rows
            ''' by column without looking the column up by name again.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property CUSTOM_FIELD_UIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCUSTOM_FIELD_UID
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnPROJ_UID
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property RES_UIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnRES_UID
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property MD_PROP_UIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnMD_PROP_UID
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property MD_PROP_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnMD_PROP_ID
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property FIELD_TYPE_ENUMColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnFIELD_TYPE_ENUM
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property FLAG_VALUEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnFLAG_VALUE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property TEXT_VALUEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEXT_VALUE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property DATE_VALUEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDATE_VALUE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property CODE_VALUEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCODE_VALUE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property DUR_VALUEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDUR_VALUE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property NUM_VALUEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnNUM_VALUE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property DUR_FMTColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDUR_FMT
                End Get
            End Property
            
        End Class
        
    End Class
    
End Namespace
