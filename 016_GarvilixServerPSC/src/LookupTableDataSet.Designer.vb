'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LookupTableDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class LookupTableDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLookupTables As LookupTablesDataTable
    
    Private tableLookupTableMasks As LookupTableMasksDataTable
    
    Private tableLookupTableTrees As LookupTableTreesDataTable
    
    Private relationLookupTablesLookupTableMasks As Global.System.Data.DataRelation
    
    Private relationLookupTableTreesLookupTableTrees As Global.System.Data.DataRelation
    
    Private relationLookupTablesLookupTableTrees As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("LookupTables")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTablesDataTable(ds.Tables("LookupTables")))
            End If
            If (Not (ds.Tables("LookupTableMasks")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableMasksDataTable(ds.Tables("LookupTableMasks")))
            End If
            If (Not (ds.Tables("LookupTableTrees")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableTreesDataTable(ds.Tables("LookupTableTrees")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTables() As LookupTablesDataTable
        Get
            Return Me.tableLookupTables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTableMasks() As LookupTableMasksDataTable
        Get
            Return Me.tableLookupTableMasks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTableTrees() As LookupTableTreesDataTable
        Get
            Return Me.tableLookupTableTrees
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As LookupTableDataSet = CType(MyBase.Clone,LookupTableDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("LookupTables")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTablesDataTable(ds.Tables("LookupTables")))
            End If
            If (Not (ds.Tables("LookupTableMasks")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableMasksDataTable(ds.Tables("LookupTableMasks")))
            End If
            If (Not (ds.Tables("LookupTableTrees")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableTreesDataTable(ds.Tables("LookupTableTrees")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableLookupTables = CType(MyBase.Tables("LookupTables"),LookupTablesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTables) Is Nothing) Then
                Me.tableLookupTables.InitVars
            End If
        End If
        Me.tableLookupTableMasks = CType(MyBase.Tables("LookupTableMasks"),LookupTableMasksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTableMasks) Is Nothing) Then
                Me.tableLookupTableMasks.InitVars
            End If
        End If
        Me.tableLookupTableTrees = CType(MyBase.Tables("LookupTableTrees"),LookupTableTreesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTableTrees) Is Nothing) Then
                Me.tableLookupTableTrees.InitVars
            End If
        End If
        Me.relationLookupTablesLookupTableMasks = Me.Relations("LookupTablesLookupTableMasks")
        Me.relationLookupTableTreesLookupTableTrees = Me.Relations("LookupTableTreesLookupTableTrees")
        Me.relationLookupTablesLookupTableTrees = Me.Relations("LookupTablesLookupTableTrees")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "LookupTableDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/LookupTableDataSet/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLookupTables = New LookupTablesDataTable()
        MyBase.Tables.Add(Me.tableLookupTables)
        Me.tableLookupTableMasks = New LookupTableMasksDataTable()
        MyBase.Tables.Add(Me.tableLookupTableMasks)
        Me.tableLookupTableTrees = New LookupTableTreesDataTable()
        MyBase.Tables.Add(Me.tableLookupTableTrees)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTablesLookupTableMasks", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableMasks.LT_UIDColumn})
        Me.tableLookupTableMasks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTableTreesLookupTableTrees", New Global.System.Data.DataColumn() {Me.tableLookupTableTrees.LT_STRUCT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableTrees.LT_PARENT_STRUCT_UIDColumn})
        Me.tableLookupTableTrees.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTablesLookupTableTrees", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableTrees.LT_UIDColumn})
        Me.tableLookupTableTrees.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationLookupTablesLookupTableMasks = New Global.System.Data.DataRelation("LookupTablesLookupTableMasks", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableMasks.LT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTablesLookupTableMasks)
        Me.relationLookupTableTreesLookupTableTrees = New Global.System.Data.DataRelation("LookupTableTreesLookupTableTrees", New Global.System.Data.DataColumn() {Me.tableLookupTableTrees.LT_STRUCT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableTrees.LT_PARENT_STRUCT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTableTreesLookupTableTrees)
        Me.relationLookupTablesLookupTableTrees = New Global.System.Data.DataRelation("LookupTablesLookupTableTrees", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableTrees.LT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTablesLookupTableTrees)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTableMasks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTableTrees() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As LookupTableDataSet = New LookupTableDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub LookupTablesRowChangeEventHandler(ByVal sender As Object, ByVal e As LookupTablesRowChangeEvent)
    
    Public Delegate Sub LookupTableMasksRowChangeEventHandler(ByVal sender As Object, ByVal e As LookupTableMasksRowChangeEvent)
    
    Public Delegate Sub LookupTableTreesRowChangeEventHandler(ByVal sender As Object, ByVal e As LookupTableTreesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LookupTablesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLT_UID As Global.System.Data.DataColumn
        
        Private columnLT_NAME As Global.System.Data.DataColumn
        
        Private columnLT_SORT_ORDER_ENUM As Global.System.Data.DataColumn
        
        Private columnLT_PRIMARY_LCID As Global.System.Data.DataColumn
        
        Private columnLT_FILL_ALL_LEVELS As Global.System.Data.DataColumn
        
        Private columnLT_CHECKOUTBY As Global.System.Data.DataColumn
        
        Private columnLT_CHECKOUTDATE As Global.System.Data.DataColumn
        
        Private columnMOD_DATE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LookupTables"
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
        Public ReadOnly Property LT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_SORT_ORDER_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_SORT_ORDER_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_PRIMARY_LCIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_PRIMARY_LCID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_FILL_ALL_LEVELSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_FILL_ALL_LEVELS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_CHECKOUTBYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_CHECKOUTBY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_CHECKOUTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_CHECKOUTDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MOD_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOD_DATE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LookupTablesRow
            Get
                Return CType(Me.Rows(index),LookupTablesRow)
            End Get
        End Property
        
        Public Event LookupTablesRowChanging As LookupTablesRowChangeEventHandler
        
        Public Event LookupTablesRowChanged As LookupTablesRowChangeEventHandler
        
        Public Event LookupTablesRowDeleting As LookupTablesRowChangeEventHandler
        
        Public Event LookupTablesRowDeleted As LookupTablesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLookupTablesRow(ByVal row As LookupTablesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLookupTablesRow(ByVal LT_UID As System.Guid, ByVal LT_NAME As String, ByVal LT_SORT_ORDER_ENUM As Byte, ByVal LT_PRIMARY_LCID As Integer, ByVal LT_FILL_ALL_LEVELS As Boolean, ByVal LT_CHECKOUTBY As System.Guid, ByVal LT_CHECKOUTDATE As Date, ByVal MOD_DATE As Date) As LookupTablesRow
            Dim rowLookupTablesRow As LookupTablesRow = CType(Me.NewRow,LookupTablesRow)
            Dim columnValuesArray() As Object = New Object() {LT_UID, LT_NAME, LT_SORT_ORDER_ENUM, LT_PRIMARY_LCID, LT_FILL_ALL_LEVELS, LT_CHECKOUTBY, LT_CHECKOUTDATE, MOD_DATE}
            rowLookupTablesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTablesRow)
            Return rowLookupTablesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLT_UID(ByVal LT_UID As System.Guid) As LookupTablesRow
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
            Me.columnLT_UID = New Global.System.Data.DataColumn("LT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLT_NAME = New Global.System.Data.DataColumn("LT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_NAME)
            Me.columnLT_SORT_ORDER_ENUM = New Global.System.Data.DataColumn("LT_SORT_ORDER_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_SORT_ORDER_ENUM)
            Me.columnLT_PRIMARY_LCID = New Global.System.Data.DataColumn("LT_PRIMARY_LCID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_PRIMARY_LCID)
            Me.columnLT_FILL_ALL_LEVELS = New Global.System.Data.DataColumn("LT_FILL_ALL_LEVELS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_FILL_ALL_LEVELS)
            Me.columnLT_CHECKOUTBY = New Global.System.Data.DataColumn("LT_CHECKOUTBY", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_CHECKOUTBY)
            Me.columnLT_CHECKOUTDATE = New Global.System.Data.DataColumn("LT_CHECKOUTDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_CHECKOUTDATE)
            Me.columnMOD_DATE = New Global.System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOD_DATE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("LookupTableDataSetKey1", New Global.System.Data.DataColumn() {Me.columnLT_UID}, true))
            Me.columnLT_UID.AllowDBNull = false
            Me.columnLT_UID.Unique = true
            Me.columnLT_NAME.AllowDBNull = false
            Me.columnLT_SORT_ORDER_ENUM.DefaultValue = CType(0,Byte)
            Me.columnLT_FILL_ALL_LEVELS.DefaultValue = CType(false,Boolean)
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
            Dim ds As LookupTableDataSet = New LookupTableDataSet()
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LookupTableMasksDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLT_UID As Global.System.Data.DataColumn
        
        Private columnLT_MASK_STRUCT_LEVEL As Global.System.Data.DataColumn
        
        Private columnLT_MASK_STRUCT_TYPE_ENUM As Global.System.Data.DataColumn
        
        Private columnLT_MASK_STRUCT_LENGTH As Global.System.Data.DataColumn
        
        Private columnLT_MASK_VALUE_SEPARATOR As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LookupTableMasks"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_MASK_VALUE_SEPARATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_MASK_VALUE_SEPARATOR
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LookupTableMasksRow
            Get
                Return CType(Me.Rows(index),LookupTableMasksRow)
            End Get
        End Property
        
        Public Event LookupTableMasksRowChanging As LookupTableMasksRowChangeEventHandler
        
        Public Event LookupTableMasksRowChanged As LookupTableMasksRowChangeEventHandler
        
        Public Event LookupTableMasksRowDeleting As LookupTableMasksRowChangeEventHandler
        
        Public Event LookupTableMasksRowDeleted As LookupTableMasksRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLookupTableMasksRow(ByVal row As LookupTableMasksRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLookupTableMasksRow(ByVal parentLookupTablesRowByLookupTablesLookupTableMasks As LookupTablesRow, ByVal LT_MASK_STRUCT_LEVEL As Integer, ByVal LT_MASK_STRUCT_TYPE_ENUM As Byte, ByVal LT_MASK_STRUCT_LENGTH As Integer, ByVal LT_MASK_VALUE_SEPARATOR As String) As LookupTableMasksRow
            Dim rowLookupTableMasksRow As LookupTableMasksRow = CType(Me.NewRow,LookupTableMasksRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LT_MASK_STRUCT_LEVEL, LT_MASK_STRUCT_TYPE_ENUM, LT_MASK_STRUCT_LENGTH, LT_MASK_VALUE_SEPARATOR}
            If (Not (parentLookupTablesRowByLookupTablesLookupTableMasks) Is Nothing) Then
                columnValuesArray(0) = parentLookupTablesRowByLookupTablesLookupTableMasks(0)
            End If
            rowLookupTableMasksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTableMasksRow)
            Return rowLookupTableMasksRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLT_UIDLT_MASK_STRUCT_LEVEL(ByVal LT_UID As System.Guid, ByVal LT_MASK_STRUCT_LEVEL As Integer) As LookupTableMasksRow
            Return CType(Me.Rows.Find(New Object() {LT_UID, LT_MASK_STRUCT_LEVEL}),LookupTableMasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LookupTableMasksDataTable = CType(MyBase.Clone,LookupTableMasksDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LookupTableMasksDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLT_UID = MyBase.Columns("LT_UID")
            Me.columnLT_MASK_STRUCT_LEVEL = MyBase.Columns("LT_MASK_STRUCT_LEVEL")
            Me.columnLT_MASK_STRUCT_TYPE_ENUM = MyBase.Columns("LT_MASK_STRUCT_TYPE_ENUM")
            Me.columnLT_MASK_STRUCT_LENGTH = MyBase.Columns("LT_MASK_STRUCT_LENGTH")
            Me.columnLT_MASK_VALUE_SEPARATOR = MyBase.Columns("LT_MASK_VALUE_SEPARATOR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLT_UID = New Global.System.Data.DataColumn("LT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLT_MASK_STRUCT_LEVEL = New Global.System.Data.DataColumn("LT_MASK_STRUCT_LEVEL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_STRUCT_LEVEL)
            Me.columnLT_MASK_STRUCT_TYPE_ENUM = New Global.System.Data.DataColumn("LT_MASK_STRUCT_TYPE_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_STRUCT_TYPE_ENUM)
            Me.columnLT_MASK_STRUCT_LENGTH = New Global.System.Data.DataColumn("LT_MASK_STRUCT_LENGTH", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_STRUCT_LENGTH)
            Me.columnLT_MASK_VALUE_SEPARATOR = New Global.System.Data.DataColumn("LT_MASK_VALUE_SEPARATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_MASK_VALUE_SEPARATOR)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("LookupTableDataSetKey2", New Global.System.Data.DataColumn() {Me.columnLT_UID, Me.columnLT_MASK_STRUCT_LEVEL}, true))
            Me.columnLT_UID.AllowDBNull = false
            Me.columnLT_MASK_STRUCT_LEVEL.AllowDBNull = false
            Me.columnLT_MASK_STRUCT_LENGTH.DefaultValue = CType(0,Integer)
            Me.columnLT_MASK_VALUE_SEPARATOR.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLookupTableMasksRow() As LookupTableMasksRow
            Return CType(Me.NewRow,LookupTableMasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LookupTableMasksRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LookupTableMasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LookupTableMasksRowChangedEvent) Is Nothing) Then
                RaiseEvent LookupTableMasksRowChanged(Me, New LookupTableMasksRowChangeEvent(CType(e.Row,LookupTableMasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LookupTableMasksRowChangingEvent) Is Nothing) Then
                RaiseEvent LookupTableMasksRowChanging(Me, New LookupTableMasksRowChangeEvent(CType(e.Row,LookupTableMasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LookupTableMasksRowDeletedEvent) Is Nothing) Then
                RaiseEvent LookupTableMasksRowDeleted(Me, New LookupTableMasksRowChangeEvent(CType(e.Row,LookupTableMasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LookupTableMasksRowDeletingEvent) Is Nothing) Then
                RaiseEvent LookupTableMasksRowDeleting(Me, New LookupTableMasksRowChangeEvent(CType(e.Row,LookupTableMasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLookupTableMasksRow(ByVal row As LookupTableMasksRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LookupTableDataSet = New LookupTableDataSet()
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
            attribute2.FixedValue = "LookupTableMasksDataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LookupTableTreesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLT_STRUCT_UID As Global.System.Data.DataColumn
        
        Private columnLT_UID As Global.System.Data.DataColumn
        
        Private columnLT_PARENT_STRUCT_UID As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DUR As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_NUM As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DUR_FMT As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DATE As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_TEXT As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_PHONETIC As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_DESC As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_SORT_INDEX As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_LOCALIZED_COOKIE As Global.System.Data.DataColumn
        
        Private columnLT_STRUCT_COOKIE As Global.System.Data.DataColumn
        
        Private columnLT_VALUE_FULL As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LookupTableTrees"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_LOCALIZED_COOKIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_LOCALIZED_COOKIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_STRUCT_COOKIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_STRUCT_COOKIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_VALUE_FULLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_VALUE_FULL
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LookupTableTreesRow
            Get
                Return CType(Me.Rows(index),LookupTableTreesRow)
            End Get
        End Property
        
        Public Event LookupTableTreesRowChanging As LookupTableTreesRowChangeEventHandler
        
        Public Event LookupTableTreesRowChanged As LookupTableTreesRowChangeEventHandler
        
        Public Event LookupTableTreesRowDeleting As LookupTableTreesRowChangeEventHandler
        
        Public Event LookupTableTreesRowDeleted As LookupTableTreesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLookupTableTreesRow(ByVal row As LookupTableTreesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLookupTableTreesRow(ByVal LT_STRUCT_UID As System.Guid, ByVal parentLookupTablesRowByLookupTablesLookupTableTrees As LookupTablesRow, ByVal parentLookupTableTreesRowByLookupTableTreesLookupTableTrees As LookupTableTreesRow, ByVal LT_VALUE_DUR As Integer, ByVal LT_VALUE_NUM As Decimal, ByVal LT_VALUE_DUR_FMT As Byte, ByVal LT_VALUE_DATE As Date, ByVal LT_VALUE_TEXT As String, ByVal LT_VALUE_PHONETIC As String, ByVal LT_VALUE_DESC As String, ByVal LT_VALUE_SORT_INDEX As Decimal, ByVal LT_VALUE_LOCALIZED_COOKIE As String, ByVal LT_STRUCT_COOKIE As String, ByVal LT_VALUE_FULL As String) As LookupTableTreesRow
            Dim rowLookupTableTreesRow As LookupTableTreesRow = CType(Me.NewRow,LookupTableTreesRow)
            Dim columnValuesArray() As Object = New Object() {LT_STRUCT_UID, Nothing, Nothing, LT_VALUE_DUR, LT_VALUE_NUM, LT_VALUE_DUR_FMT, LT_VALUE_DATE, LT_VALUE_TEXT, LT_VALUE_PHONETIC, LT_VALUE_DESC, LT_VALUE_SORT_INDEX, LT_VALUE_LOCALIZED_COOKIE, LT_STRUCT_COOKIE, LT_VALUE_FULL}
            If (Not (parentLookupTablesRowByLookupTablesLookupTableTrees) Is Nothing) Then
                columnValuesArray(1) = parentLookupTablesRowByLookupTablesLookupTableTrees(0)
            End If
            If (Not (parentLookupTableTreesRowByLookupTableTreesLookupTableTrees) Is Nothing) Then
                columnValuesArray(2) = parentLookupTableTreesRowByLookupTableTreesLookupTableTrees(0)
            End If
            rowLookupTableTreesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLookupTableTreesRow)
            Return rowLookupTableTreesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLT_STRUCT_UID(ByVal LT_STRUCT_UID As System.Guid) As LookupTableTreesRow
            Return CType(Me.Rows.Find(New Object() {LT_STRUCT_UID}),LookupTableTreesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LookupTableTreesDataTable = CType(MyBase.Clone,LookupTableTreesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LookupTableTreesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLT_STRUCT_UID = MyBase.Columns("LT_STRUCT_UID")
            Me.columnLT_UID = MyBase.Columns("LT_UID")
            Me.columnLT_PARENT_STRUCT_UID = MyBase.Columns("LT_PARENT_STRUCT_UID")
            Me.columnLT_VALUE_DUR = MyBase.Columns("LT_VALUE_DUR")
            Me.columnLT_VALUE_NUM = MyBase.Columns("LT_VALUE_NUM")
            Me.columnLT_VALUE_DUR_FMT = MyBase.Columns("LT_VALUE_DUR_FMT")
            Me.columnLT_VALUE_DATE = MyBase.Columns("LT_VALUE_DATE")
            Me.columnLT_VALUE_TEXT = MyBase.Columns("LT_VALUE_TEXT")
            Me.columnLT_VALUE_PHONETIC = MyBase.Columns("LT_VALUE_PHONETIC")
            Me.columnLT_VALUE_DESC = MyBase.Columns("LT_VALUE_DESC")
            Me.columnLT_VALUE_SORT_INDEX = MyBase.Columns("LT_VALUE_SORT_INDEX")
            Me.columnLT_VALUE_LOCALIZED_COOKIE = MyBase.Columns("LT_VALUE_LOCALIZED_COOKIE")
            Me.columnLT_STRUCT_COOKIE = MyBase.Columns("LT_STRUCT_COOKIE")
            Me.columnLT_VALUE_FULL = MyBase.Columns("LT_VALUE_FULL")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLT_STRUCT_UID = New Global.System.Data.DataColumn("LT_STRUCT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_STRUCT_UID)
            Me.columnLT_UID = New Global.System.Data.DataColumn("LT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_UID)
            Me.columnLT_PARENT_STRUCT_UID = New Global.System.Data.DataColumn("LT_PARENT_STRUCT_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_PARENT_STRUCT_UID)
            Me.columnLT_VALUE_DUR = New Global.System.Data.DataColumn("LT_VALUE_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_DUR)
            Me.columnLT_VALUE_NUM = New Global.System.Data.DataColumn("LT_VALUE_NUM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_NUM)
            Me.columnLT_VALUE_DUR_FMT = New Global.System.Data.DataColumn("LT_VALUE_DUR_FMT", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_DUR_FMT)
            Me.columnLT_VALUE_DATE = New Global.System.Data.DataColumn("LT_VALUE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_DATE)
            Me.columnLT_VALUE_TEXT = New Global.System.Data.DataColumn("LT_VALUE_TEXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_TEXT)
            Me.columnLT_VALUE_PHONETIC = New Global.System.Data.DataColumn("LT_VALUE_PHONETIC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_PHONETIC)
            Me.columnLT_VALUE_DESC = New Global.System.Data.DataColumn("LT_VALUE_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_DESC)
            Me.columnLT_VALUE_SORT_INDEX = New Global.System.Data.DataColumn("LT_VALUE_SORT_INDEX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_SORT_INDEX)
            Me.columnLT_VALUE_LOCALIZED_COOKIE = New Global.System.Data.DataColumn("LT_VALUE_LOCALIZED_COOKIE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_LOCALIZED_COOKIE)
            Me.columnLT_STRUCT_COOKIE = New Global.System.Data.DataColumn("LT_STRUCT_COOKIE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_STRUCT_COOKIE)
            Me.columnLT_VALUE_FULL = New Global.System.Data.DataColumn("LT_VALUE_FULL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLT_VALUE_FULL)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("key1", New Global.System.Data.DataColumn() {Me.columnLT_STRUCT_UID}, true))
            Me.columnLT_STRUCT_UID.AllowDBNull = false
            Me.columnLT_STRUCT_UID.Unique = true
            Me.columnLT_UID.AllowDBNull = false
            Me.columnLT_VALUE_FULL.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLookupTableTreesRow() As LookupTableTreesRow
            Return CType(Me.NewRow,LookupTableTreesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LookupTableTreesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LookupTableTreesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LookupTableTreesRowChangedEvent) Is Nothing) Then
                RaiseEvent LookupTableTreesRowChanged(Me, New LookupTableTreesRowChangeEvent(CType(e.Row,LookupTableTreesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LookupTableTreesRowChangingEvent) Is Nothing) Then
                RaiseEvent LookupTableTreesRowChanging(Me, New LookupTableTreesRowChangeEvent(CType(e.Row,LookupTableTreesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LookupTableTreesRowDeletedEvent) Is Nothing) Then
                RaiseEvent LookupTableTreesRowDeleted(Me, New LookupTableTreesRowChangeEvent(CType(e.Row,LookupTableTreesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LookupTableTreesRowDeletingEvent) Is Nothing) Then
                RaiseEvent LookupTableTreesRowDeleting(Me, New LookupTableTreesRowChangeEvent(CType(e.Row,LookupTableTreesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLookupTableTreesRow(ByVal row As LookupTableTreesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LookupTableDataSet = New LookupTableDataSet()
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
            attribute2.FixedValue = "LookupTableTreesDataTable"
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
                Return CType(Me(Me.tableLookupTables.LT_UIDColumn),Global.System.Guid)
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
                Try 
                    Return CType(Me(Me.tableLookupTables.LT_PRIMARY_LCIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_PRIMARY_LCID' in table 'LookupTables' is DBNull.", e)
                End Try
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
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_FILL_ALL_LEVELS' in table 'LookupTables' is DBNul"& _ 
                            "l.", e)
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
                    Return CType(Me(Me.tableLookupTables.LT_CHECKOUTBYColumn),Global.System.Guid)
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
        Public Function IsLT_PRIMARY_LCIDNull() As Boolean
            Return Me.IsNull(Me.tableLookupTables.LT_PRIMARY_LCIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_PRIMARY_LCIDNull()
            Me(Me.tableLookupTables.LT_PRIMARY_LCIDColumn) = Global.System.Convert.DBNull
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
        Public Function GetLookupTableTreesRows() As LookupTableTreesRow()
            If (Me.Table.ChildRelations("LookupTablesLookupTableTrees") Is Nothing) Then
                Return New LookupTableTreesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LookupTablesLookupTableTrees")),LookupTableTreesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLookupTableMasksRows() As LookupTableMasksRow()
            If (Me.Table.ChildRelations("LookupTablesLookupTableMasks") Is Nothing) Then
                Return New LookupTableMasksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LookupTablesLookupTableMasks")),LookupTableMasksRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTableMasksRow
        Inherits Global.System.Data.DataRow
        
        Private tableLookupTableMasks As LookupTableMasksDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLookupTableMasks = CType(Me.Table,LookupTableMasksDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_UID() As System.Guid
            Get
                Return CType(Me(Me.tableLookupTableMasks.LT_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableLookupTableMasks.LT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_STRUCT_LEVEL() As Integer
            Get
                Return CType(Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_LEVELColumn),Integer)
            End Get
            Set
                Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_LEVELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_STRUCT_TYPE_ENUM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_TYPE_ENUMColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_MASK_STRUCT_TYPE_ENUM' in table 'LookupTableMasks'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_STRUCT_LENGTH() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_LENGTHColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_MASK_STRUCT_LENGTH' in table 'LookupTableMasks' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_LENGTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_MASK_VALUE_SEPARATOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableMasks.LT_MASK_VALUE_SEPARATORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_MASK_VALUE_SEPARATOR' in table 'LookupTableMasks' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableMasks.LT_MASK_VALUE_SEPARATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LookupTablesRow() As LookupTablesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LookupTablesLookupTableMasks")),LookupTablesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LookupTablesLookupTableMasks"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_MASK_STRUCT_TYPE_ENUMNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableMasks.LT_MASK_STRUCT_TYPE_ENUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_MASK_STRUCT_TYPE_ENUMNull()
            Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_TYPE_ENUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_MASK_STRUCT_LENGTHNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableMasks.LT_MASK_STRUCT_LENGTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_MASK_STRUCT_LENGTHNull()
            Me(Me.tableLookupTableMasks.LT_MASK_STRUCT_LENGTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_MASK_VALUE_SEPARATORNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableMasks.LT_MASK_VALUE_SEPARATORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_MASK_VALUE_SEPARATORNull()
            Me(Me.tableLookupTableMasks.LT_MASK_VALUE_SEPARATORColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTableTreesRow
        Inherits Global.System.Data.DataRow
        
        Private tableLookupTableTrees As LookupTableTreesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLookupTableTrees = CType(Me.Table,LookupTableTreesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_STRUCT_UID() As System.Guid
            Get
                Return CType(Me(Me.tableLookupTableTrees.LT_STRUCT_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_STRUCT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_UID() As System.Guid
            Get
                Return CType(Me(Me.tableLookupTableTrees.LT_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_PARENT_STRUCT_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_PARENT_STRUCT_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_PARENT_STRUCT_UID' in table 'LookupTableTrees' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_PARENT_STRUCT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_DUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_DURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_DUR' in table 'LookupTableTrees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_DURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_NUM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_NUMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_NUM' in table 'LookupTableTrees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_NUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_DUR_FMT() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_DUR_FMTColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_DUR_FMT' in table 'LookupTableTrees' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_DUR_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_DATE' in table 'LookupTableTrees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_TEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_TEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_TEXT' in table 'LookupTableTrees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_TEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_PHONETIC() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_PHONETICColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_PHONETIC' in table 'LookupTableTrees' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_PHONETICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_DESC' in table 'LookupTableTrees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_SORT_INDEX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_SORT_INDEXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_SORT_INDEX' in table 'LookupTableTrees' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_SORT_INDEXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_LOCALIZED_COOKIE() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_LOCALIZED_COOKIEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_LOCALIZED_COOKIE' in table 'LookupTableTrees'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_LOCALIZED_COOKIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_STRUCT_COOKIE() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_STRUCT_COOKIEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_STRUCT_COOKIE' in table 'LookupTableTrees' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_STRUCT_COOKIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_FULL() As String
            Get
                Try 
                    Return CType(Me(Me.tableLookupTableTrees.LT_VALUE_FULLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_FULL' in table 'LookupTableTrees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLookupTableTrees.LT_VALUE_FULLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LookupTableTreesRowParent() As LookupTableTreesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LookupTableTreesLookupTableTrees")),LookupTableTreesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LookupTableTreesLookupTableTrees"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LookupTablesRow() As LookupTablesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LookupTablesLookupTableTrees")),LookupTablesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LookupTablesLookupTableTrees"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_PARENT_STRUCT_UIDNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_PARENT_STRUCT_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_PARENT_STRUCT_UIDNull()
            Me(Me.tableLookupTableTrees.LT_PARENT_STRUCT_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_DURNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_DURNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_NUMNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_NUMNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_DUR_FMTNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_DUR_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_DUR_FMTNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_DUR_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_DATENull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_DATENull()
            Me(Me.tableLookupTableTrees.LT_VALUE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_TEXTNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_TEXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_TEXTNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_TEXTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_PHONETICNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_PHONETICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_PHONETICNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_PHONETICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_DESCNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_DESCNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_SORT_INDEXNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_SORT_INDEXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_SORT_INDEXNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_SORT_INDEXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_LOCALIZED_COOKIENull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_LOCALIZED_COOKIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_LOCALIZED_COOKIENull()
            Me(Me.tableLookupTableTrees.LT_VALUE_LOCALIZED_COOKIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_STRUCT_COOKIENull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_STRUCT_COOKIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_STRUCT_COOKIENull()
            Me(Me.tableLookupTableTrees.LT_STRUCT_COOKIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_FULLNull() As Boolean
            Return Me.IsNull(Me.tableLookupTableTrees.LT_VALUE_FULLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_FULLNull()
            Me(Me.tableLookupTableTrees.LT_VALUE_FULLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLookupTableTreesRows() As LookupTableTreesRow()
            If (Me.Table.ChildRelations("LookupTableTreesLookupTableTrees") Is Nothing) Then
                Return New LookupTableTreesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LookupTableTreesLookupTableTrees")),LookupTableTreesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTablesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LookupTablesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LookupTablesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LookupTablesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTableMasksRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LookupTableMasksRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LookupTableMasksRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LookupTableMasksRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LookupTableTreesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LookupTableTreesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LookupTableTreesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LookupTableTreesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
