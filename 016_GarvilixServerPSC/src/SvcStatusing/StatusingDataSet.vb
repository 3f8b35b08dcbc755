' Declares the typed table classes nested inside StatusingDataSet: a schema provider for
' EnterpriseCustomFieldMetadataDataTable, and the full LocalLookupTableFullValuesDataTable with
' seven typed columns. Column objects are created once by InitClass in the public constructor and
' cached in fields. InitVars re-finds them by name after Clone or deserialization, so the typed
' column properties and the ItemArray order stay consistent. Base row-change notifications are
' passed on as typed events. Each GetTypedTableSchema builds the XML type for its table and adds
' the dataset's schema to the caller's schema set unless a byte-identical copy is already
' registered.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization

Namespace SvcStatusing
    
    Partial Public Class StatusingDataSet
        Inherits Global.System.Data.DataSet
        
        Partial Public Class EnterpriseCustomFieldMetadataDataTable
            Inherits Global.System.Data.TypedTableBase(Of EnterpriseCustomFieldMetadataRow)
            
            ''' <summary>
            ''' Describes the table's XML type as an open sequence followed by one diffgram element,
            ''' with two fixed attributes naming the dataset namespace and this table class. As a
            ''' side effect it adds the dataset schema to xs when no byte-identical schema is
            ''' already stored under the same target namespace, so calling it repeatedly does not
            ''' register the same schema twice.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
                Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
                ' A throwaway dataset instance, used only to read its Namespace for the fixed
                ' attribute and to produce its serializable schema.
                Dim ds As StatusingDataSet = New StatusingDataSet()
                Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue is how the schema object model expresses an unbounded
                ' maxOccurs, so any number of schema elements, including none, may precede the
                ' diffgram.
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one element from
                ' the diffgram namespace after the schema elements.
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                ' FixedValue pins the attribute, so a document naming a different namespace would
                ' not match this type.
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "EnterpriseCustomFieldMetadataDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' The dataset's own schema is what gets registered in xs. The complex type
                ' returned below only refers to it through the fixed attributes.
                Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' If xs has nothing under this target namespace, the comparison is skipped and the
                ' schema is added directly at the end.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                    Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                    Try 
                        Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                        ' The candidate schema is serialized once into s1, and each existing
                        ' schema is then compared against these bytes.
                        dsSchema.Write(s1)
                        Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                            ' Truncating s2 before each write discards the previous schema's
                            ' bytes, so the length test compares only the current candidate.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' A cheap length check comes first. Streams of different length are
                            ' never byte-compared, and the loop moves on to the next stored
                            ' schema.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Both streams advance one byte per test. The loop ends when s1 is
                                ' exhausted or just after the first pair of bytes that differ. For
                                ' example, with two 4-byte streams that differ at the second byte,
                                ' the loop stops with s1.Position at 2.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Only when s1 was read to its end is the stored schema treated as
                                ' matching, and the type is returned without calling xs.Add.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' The Finally block closes both memory streams on every exit, including
                        ' the early Return inside the loop and any exception thrown by Write.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Reached when the namespace was absent or when no stored schema matched. The type
                ' is returned in either case.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Global.System.Serializable(),  _
         Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class LocalLookupTableFullValuesDataTable
            Inherits Global.System.Data.TypedTableBase(Of LocalLookupTableFullValuesRow)
            
            ''' <summary>
            ''' Cached column objects behind the typed column properties. InitClass creates them in
            ''' the public constructor, and InitVars re-binds them by name after cloning or
            ''' deserialization. They stay Nothing on a table built through the Friend constructor
            ''' until one of those runs.
            ''' </summary>
            Private columnPROJ_UID As Global.System.Data.DataColumn
            
            Private columnMD_PROP_UID As Global.System.Data.DataColumn
            
            Private columnCODE_VALUE As Global.System.Data.DataColumn
            
            Private columnLT_VALUE_FULL As Global.System.Data.DataColumn
            
            Private columnLT_VALUE_DUR As Global.System.Data.DataColumn
            
            Private columnLT_VALUE_NUM As Global.System.Data.DataColumn
            
            Private columnLT_VALUE_DATE As Global.System.Data.DataColumn
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub New()
                ' BeginInit and EndInit bracket InitClass, so the columns and their AllowDBNull
                ' settings are set up as one initialization step.
                MyBase.New
                Me.TableName = "LocalLookupTableFullValues"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Copies table-level settings from an existing table without creating any columns.
            ''' table.DataSet must not be Nothing, because its CaseSensitive, Locale and Namespace
            ''' are read for comparison.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub New(ByVal table As Global.System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' CaseSensitive, Locale and Namespace are copied only when the source table
                ' overrides its dataset's value. Otherwise they are left to be inherited from
                ' whatever dataset this table joins.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their string names rather than by reference.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                ' Prefix and MinimumCapacity are copied unconditionally.
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                ' The base constructor restores columns and rows from the serialized data.
                ' InitVars then points the cached fields at those restored columns.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
                Get
                    ' Returns the cached field, which is only valid after InitClass or InitVars
                    ' has run for this instance.
                    Return Me.columnPROJ_UID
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
            Public ReadOnly Property CODE_VALUEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCODE_VALUE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property LT_VALUE_FULLColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLT_VALUE_FULL
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property LT_VALUE_DURColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLT_VALUE_DUR
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property LT_VALUE_NUMColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLT_VALUE_NUM
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public ReadOnly Property LT_VALUE_DATEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLT_VALUE_DATE
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
             Global.System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Counts every entry in Rows. Rows marked Deleted still count until changes
                    ' are accepted.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As LocalLookupTableFullValuesRow
                Get
                    ' Indexes straight into Rows and casts. An out-of-range index throws from the
                    ' row collection.
                    Return CType(Me.Rows(index),LocalLookupTableFullValuesRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed counterparts of the base row events, raised from the On... overrides below
            ''' after the base handlers run.
            ''' </summary>
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event LocalLookupTableFullValuesRowChanging As LocalLookupTableFullValuesRowChangeEventHandler
            
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event LocalLookupTableFullValuesRowChanged As LocalLookupTableFullValuesRowChangeEventHandler
            
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event LocalLookupTableFullValuesRowDeleting As LocalLookupTableFullValuesRowChangeEventHandler
            
            <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Event LocalLookupTableFullValuesRowDeleted As LocalLookupTableFullValuesRowChangeEventHandler
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Sub AddLocalLookupTableFullValuesRow(ByVal row As LocalLookupTableFullValuesRow)
                ' The row must come from this table, for example through
                ' NewLocalLookupTableFullValuesRow. DataRowCollection.Add rejects a row that
                ' already belongs to a table.
                Me.Rows.Add(row)
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overloads Function AddLocalLookupTableFullValuesRow(ByVal PROJ_UID As System.Guid, ByVal MD_PROP_UID As System.Guid, ByVal CODE_VALUE As System.Guid, ByVal LT_VALUE_FULL As String, ByVal LT_VALUE_DUR As Integer, ByVal LT_VALUE_NUM As Decimal, ByVal LT_VALUE_DATE As Date) As LocalLookupTableFullValuesRow
                Dim rowLocalLookupTableFullValuesRow As LocalLookupTableFullValuesRow = CType(Me.NewRow,LocalLookupTableFullValuesRow)
                ' The array order must match the column order set by InitClass. Because
                ' LT_VALUE_DUR, LT_VALUE_NUM and LT_VALUE_DATE are value-type parameters, this
                ' overload can never store DBNull in them.
                Dim columnValuesArray() As Object = New Object() {PROJ_UID, MD_PROP_UID, CODE_VALUE, LT_VALUE_FULL, LT_VALUE_DUR, LT_VALUE_NUM, LT_VALUE_DATE}
                rowLocalLookupTableFullValuesRow.ItemArray = columnValuesArray
                ' Adding the row raises the changing and changed events, and a Nothing value in a
                ' non-nullable column fails at this point.
                Me.Rows.Add(rowLocalLookupTableFullValuesRow)
                Return rowLocalLookupTableFullValuesRow
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Overrides Function Clone() As Global.System.Data.DataTable
                ' The base Clone creates the new instance through CreateInstance, so the cast to
                ' this class succeeds.
                Dim cln As LocalLookupTableFullValuesDataTable = CType(MyBase.Clone,LocalLookupTableFullValuesDataTable )
                ' Re-binds the clone's cached fields to the columns the clone actually holds, so
                ' its typed properties refer to its own columns rather than stale ones.
                cln.InitVars
                Return cln
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                ' Makes base operations that create a new table produce this typed class instead
                ' of a plain DataTable.
                Return New LocalLookupTableFullValuesDataTable()
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub InitVars()
                ' Lookup by name returns Nothing for an absent column, so a table whose columns
                ' were renamed leaves the matching field Nothing rather than throwing here.
                Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
                Me.columnMD_PROP_UID = MyBase.Columns("MD_PROP_UID")
                Me.columnCODE_VALUE = MyBase.Columns("CODE_VALUE")
                Me.columnLT_VALUE_FULL = MyBase.Columns("LT_VALUE_FULL")
                Me.columnLT_VALUE_DUR = MyBase.Columns("LT_VALUE_DUR")
                Me.columnLT_VALUE_NUM = MyBase.Columns("LT_VALUE_NUM")
                Me.columnLT_VALUE_DATE = MyBase.Columns("LT_VALUE_DATE")
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Private Sub InitClass()
                ' The order of these Add calls fixes the column ordinals: PROJ_UID is 0 and
                ' LT_VALUE_DATE is 6. That is the order the seven-argument Add overload relies on
                ' for ItemArray.
                Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_UID)
                Me.columnMD_PROP_UID = New Global.System.Data.DataColumn("MD_PROP_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMD_PROP_UID)
                Me.columnCODE_VALUE = New Global.System.Data.DataColumn("CODE_VALUE", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCODE_VALUE)
                Me.columnLT_VALUE_FULL = New Global.System.Data.DataColumn("LT_VALUE_FULL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLT_VALUE_FULL)
                Me.columnLT_VALUE_DUR = New Global.System.Data.DataColumn("LT_VALUE_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLT_VALUE_DUR)
                Me.columnLT_VALUE_NUM = New Global.System.Data.DataColumn("LT_VALUE_NUM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLT_VALUE_NUM)
                Me.columnLT_VALUE_DATE = New Global.System.Data.DataColumn("LT_VALUE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLT_VALUE_DATE)
                ' Only the three Guid columns and LT_VALUE_FULL reject DBNull. LT_VALUE_DUR,
                ' LT_VALUE_NUM and LT_VALUE_DATE may hold DBNull when rows are filled by other
                ' means.
                Me.columnPROJ_UID.AllowDBNull = false
                Me.columnMD_PROP_UID.AllowDBNull = false
                Me.columnCODE_VALUE.AllowDBNull = false
                Me.columnLT_VALUE_FULL.AllowDBNull = false
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Function NewLocalLookupTableFullValuesRow() As LocalLookupTableFullValuesRow
                ' The cast holds because NewRow builds its row through NewRowFromBuilder below.
                ' The returned row is detached until it is passed to Add.
                Return CType(Me.NewRow,LocalLookupTableFullValuesRow)
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                ' The hook through which the base NewRow and row loading create typed rows for
                ' this table.
                Return New LocalLookupTableFullValuesRow(builder)
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Function GetRowType() As Global.System.Type
                ' Reports the typed row class to the base table, for example when it allocates
                ' arrays of rows.
                Return GetType(LocalLookupTableFullValuesRow)
            End Function
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                ' The base handler runs first. The typed event is raised only when it has
                ' subscribers, which avoids building event arguments nobody reads.
                MyBase.OnRowChanged(e)
                If (Not (Me.LocalLookupTableFullValuesRowChangedEvent) Is Nothing) Then
                    RaiseEvent LocalLookupTableFullValuesRowChanged(Me, New LocalLookupTableFullValuesRowChangeEvent(CType(e.Row,LocalLookupTableFullValuesRow), e.Action))
                End If
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                ' Raised before the change is committed. An exception from a handler passes back
                ' through this method to the operation that changed the row.
                MyBase.OnRowChanging(e)
                If (Not (Me.LocalLookupTableFullValuesRowChangingEvent) Is Nothing) Then
                    RaiseEvent LocalLookupTableFullValuesRowChanging(Me, New LocalLookupTableFullValuesRowChangeEvent(CType(e.Row,LocalLookupTableFullValuesRow), e.Action))
                End If
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                ' The event argument casts e.Row to the typed row, so only rows of this table's
                ' row class are expected here.
                MyBase.OnRowDeleted(e)
                If (Not (Me.LocalLookupTableFullValuesRowDeletedEvent) Is Nothing) Then
                    RaiseEvent LocalLookupTableFullValuesRowDeleted(Me, New LocalLookupTableFullValuesRowChangeEvent(CType(e.Row,LocalLookupTableFullValuesRow), e.Action))
                End If
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                ' Called before a row is marked deleted, following the same base-first ordering as
                ' the other overrides.
                MyBase.OnRowDeleting(e)
                If (Not (Me.LocalLookupTableFullValuesRowDeletingEvent) Is Nothing) Then
                    RaiseEvent LocalLookupTableFullValuesRowDeleting(Me, New LocalLookupTableFullValuesRowChangeEvent(CType(e.Row,LocalLookupTableFullValuesRow), e.Action))
                End If
            End Sub
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Sub RemoveLocalLookupTableFullValuesRow(ByVal row As LocalLookupTableFullValuesRow)
                ' Rows.Remove takes the row out of the table outright instead of marking it
                ' Deleted, so no deleted version remains to be sent back as a change.
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Same schema construction and duplicate check as the provider for
            ''' EnterpriseCustomFieldMetadataDataTable above. Only the fixed tableTypeName differs,
            ''' and it names this class.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
                Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
                Dim ds As StatusingDataSet = New StatusingDataSet()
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
                ' This value must match the class name, because it tells a reader of the schema
                ' which typed table the XML belongs to.
                attribute2.FixedValue = "LocalLookupTableFullValuesDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' When several tables of the same dataset are described into one schema set, later
                ' calls find the dataset schema already present and compare it byte by byte
                ' instead of adding it again.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                    Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                    Try 
                        Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                            ' Each stored schema under the namespace is written fresh into the
                            ' emptied s2 before the length and byte comparison.
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Stops at the end of s1 or just after the first differing byte
                                ' pair. A stored schema that differs early leaves s1.Position
                                ' short of its length and is skipped.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' Both streams are closed here whether the method returns inside the loop,
                        ' falls through to the Add, or fails while writing a schema.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' The dataset schema is registered only when no stored schema passed the
                ' comparison above. The complex type is returned in both cases.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
    End Class
    
End Namespace
