Option Strict Off
Option Explicit On

Partial Public Class LookupTableMultiLangDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LookupTableLanguagesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event LookupTableLanguagesRowDeleted As LookupTableLanguagesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLookupTableLanguagesRow(ByVal row As LookupTableLanguagesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLookupTableLanguagesRow(ByVal parentLookupTablesRowByLookupTablesLookupTableLanguages As LookupTablesRow, ByVal LCID As Integer) As LookupTableLanguagesRow
            Dim rowLookupTableLanguagesRow As LookupTableLanguagesRow = CType(Me.NewRow,LookupTableLanguagesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LCID}
            If (Not (parentLookupTablesRowByLookupTablesLookupTableLanguages) Is Nothing) Then
                columnValuesArray(0) = parentLookupTablesRowByLookupTablesLookupTableLanguages(0)
            End If
            rowLookupTableLanguagesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTableLanguagesRow)
            Return rowLookupTableLanguagesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLT_UIDLCID(ByVal LT_UID As System.Guid, ByVal LCID As Integer) As LookupTableLanguagesRow
            Return CType(Me.Rows.Find(New Object() {LT_UID, LCID}),LookupTableLanguagesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LookupTableLanguagesDataTable = CType(MyBase.Clone,LookupTableLanguagesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LookupTableLanguagesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLT_UID = MyBase.Columns("LT_UID")
            Me.columnLCID = MyBase.Columns("LCID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLT_UID = New Global.System.Data.DataColumn("LT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLCID = New Global.System.Data.DataColumn("LCID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLCID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("LookupTableMultiLangDataSetKey6", New Global.System.Data.DataColumn() {Me.columnLT_UID, Me.columnLCID}, true))
            Me.columnLT_UID.AllowDBNull = false
            Me.columnLCID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLookupTableLanguagesRow() As LookupTableLanguagesRow
            Return CType(Me.NewRow,LookupTableLanguagesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LookupTableLanguagesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LookupTableLanguagesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LookupTableLanguagesRowChangedEvent) Is Nothing) Then
                RaiseEvent LookupTableLanguagesRowChanged(Me, New LookupTableLanguagesRowChangeEvent(CType(e.Row,LookupTableLanguagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LookupTableLanguagesRowChangingEvent) Is Nothing) Then
                RaiseEvent LookupTableLanguagesRowChanging(Me, New LookupTableLanguagesRowChangeEvent(CType(e.Row,LookupTableLanguagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LookupTableLanguagesRowDeletedEvent) Is Nothing) Then
                RaiseEvent LookupTableLanguagesRowDeleted(Me, New LookupTableLanguagesRowChangeEvent(CType(e.Row,LookupTableLanguagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LookupTableLanguagesRowDeletingEvent) Is Nothing) Then
                RaiseEvent LookupTableLanguagesRowDeleting(Me, New LookupTableLanguagesRowChangeEvent(CType(e.Row,LookupTableLanguagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLookupTableLanguagesRow(ByVal row As LookupTableLanguagesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As LookupTableMultiLangDataSet = New LookupTableMultiLangDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LookupTableLanguagesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTablesRow
        Inherits Global.System.Data.DataRow
        
        Private tableLookupTables As LookupTablesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLookupTables = CType(Me.Table,LookupTablesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_UID() As System.Guid
            Get
                Return CType(Me(Me.tableLookupTables.LT_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableLookupTables.LT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_NAME() As String
            Get
                Return CType(Me(Me.tableLookupTables.LT_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableLookupTables.LT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_SORT_ORDER_ENUM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableLookupTables.LT_SORT_ORDER_ENUMColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_SORT_ORDER_ENUM' in table 'LookupTables' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTables.LT_SORT_ORDER_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_PRIMARY_LCID() As Integer
            Get
                Return CType(Me(Me.tableLookupTables.LT_PRIMARY_LCIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLookupTables.LT_PRIMARY_LCIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_FILL_ALL_LEVELS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLookupTables.LT_FILL_ALL_LEVELSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_FILL_ALL_LEVELS' in table 'LookupTables' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTables.LT_FILL_ALL_LEVELSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_CHECKOUTBY() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableLookupTables.LT_CHECKOUTBYColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_CHECKOUTBY' in table 'LookupTables' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTables.LT_CHECKOUTBYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_CHECKOUTDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLookupTables.LT_CHECKOUTDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_CHECKOUTDATE' in table 'LookupTables' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTables.LT_CHECKOUTDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MOD_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLookupTables.MOD_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MOD_DATE' in table 'LookupTables' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTables.MOD_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_SORT_ORDER_ENUMNull() As Boolean
            Return Me.IsNull(Me.tableLookupTables.LT_SORT_ORDER_ENUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_SORT_ORDER_ENUMNull()
            Me(Me.tableLookupTables.LT_SORT_ORDER_ENUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_FILL_ALL_LEVELSNull() As Boolean
            Return Me.IsNull(Me.tableLookupTables.LT_FILL_ALL_LEVELSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_FILL_ALL_LEVELSNull()
            Me(Me.tableLookupTables.LT_FILL_ALL_LEVELSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_CHECKOUTBYNull() As Boolean
            Return Me.IsNull(Me.tableLookupTables.LT_CHECKOUTBYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_CHECKOUTBYNull()
            Me(Me.tableLookupTables.LT_CHECKOUTBYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_CHECKOUTDATENull() As Boolean
            Return Me.IsNull(Me.tableLookupTables.LT_CHECKOUTDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_CHECKOUTDATENull()
            Me(Me.tableLookupTables.LT_CHECKOUTDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMOD_DATENull() As Boolean
            Return Me.IsNull(Me.tableLookupTables.MOD_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMOD_DATENull()
            Me(Me.tableLookupTables.MOD_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLookupTableLanguagesRows() As LookupTableLanguagesRow()
            If (Me.Table.ChildRelations("LookupTablesLookupTableLanguages") Is Nothing) Then
                Return New LookupTableLanguagesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LookupTablesLookupTableLanguages")),LookupTableLanguagesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLookupTableStructuresRows() As LookupTableStructuresRow()
            If (Me.Table.ChildRelations("LookupTablesLookupTableStructures") Is Nothing) Then
                Return New LookupTableStructuresRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LookupTablesLookupTableStructures")),LookupTableStructuresRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLookupTableMaskStructuresRows() As LookupTableMaskStructuresRow()
            If (Me.Table.ChildRelations("LookupTablesLookupTableMaskStructures") Is Nothing) Then
                Return New LookupTableMaskStructuresRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LookupTablesLookupTableMaskStructures")),LookupTableMaskStructuresRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTableMaskStructuresRow
        Inherits Global.System.Data.DataRow
        
        Private tableLookupTableMaskStructures As LookupTableMaskStructuresDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLookupTableMaskStructures = CType(Me.Table,LookupTableMaskStructuresDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_UID() As System.Guid
            Get
                Return CType(Me(Me.tableLookupTableMaskStructures.LT_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableLookupTableMaskStructures.LT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_STRUCT_LEVEL() As Integer
            Get
                Return CType(Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LEVELColumn),Integer)
            End Get
            Set
                Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LEVELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_STRUCT_TYPE_ENUM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_TYPE_ENUMColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_MASK_STRUCT_TYPE_ENUM' in table 'LookupTableMaskS"& _ 
                            "tructures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_STRUCT_LENGTH() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LENGTHColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_MASK_STRUCT_LENGTH' in table 'LookupTableMaskStructu"& _ 
                            "res' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LENGTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LookupTablesRow() As LookupTablesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LookupTablesLookupTableMaskStructures")),LookupTablesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LookupTablesLookupTableMaskStructures"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_MASK_STRUCT_TYPE_ENUMNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_TYPE_ENUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_MASK_STRUCT_TYPE_ENUMNull()
            Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_TYPE_ENUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_MASK_STRUCT_LENGTHNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LENGTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_MASK_STRUCT_LENGTHNull()
            Me(Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LENGTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLookupTableMaskValuesRows() As LookupTableMaskValuesRow()
            If (Me.Table.ChildRelations("LookupTableMaskStructuresLookupTableMaskValues") Is Nothing) Then
                Return New LookupTableMaskValuesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LookupTableMaskStructuresLookupTableMaskValues")),LookupTableMaskValuesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTableMaskValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableLookupTableMaskValues As LookupTableMaskValuesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLookupTableMaskValues = CType(Me.Table,LookupTableMaskValuesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_UID() As System.Guid
            Get
                Return CType(Me(Me.tableLookupTableMaskValues.LT_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableLookupTableMaskValues.LT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_VALUE_SEPARATOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableMaskValues.LT_MASK_VALUE_SEPARATORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_MASK_VALUE_SEPARATOR' in table 'LookupTableMaskValue"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableMaskValues.LT_MASK_VALUE_SEPARATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_STRUCT_LEVEL() As Integer
            Get
                Return CType(Me(Me.tableLookupTableMaskValues.LT_MASK_STRUCT_LEVELColumn),Integer)
            End Get
            Set
                Me(Me.tableLookupTableMaskValues.LT_MASK_STRUCT_LEVELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LCID() As Integer
            Get
                Return CType(Me(Me.tableLookupTableMaskValues.LCIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLookupTableMaskValues.LCIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LookupTableMaskStructuresRowParent() As LookupTableMaskStructuresRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LookupTableMaskStructuresLookupTableMaskValues")),LookupTableMaskStructuresRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LookupTableMaskStructuresLookupTableMaskValues"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_MASK_VALUE_SEPARATORNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableMaskValues.LT_MASK_VALUE_SEPARATORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_MASK_VALUE_SEPARATORNull()
            Me(Me.tableLookupTableMaskValues.LT_MASK_VALUE_SEPARATORColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
