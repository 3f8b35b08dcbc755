'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("StatusTransactionDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class StatusTransactionDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableStatusTransactions As StatusTransactionsDataTable
    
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
            If (Not (ds.Tables("StatusTransactions")) Is Nothing) Then
                MyBase.Tables.Add(New StatusTransactionsDataTable(ds.Tables("StatusTransactions")))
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
    Public ReadOnly Property StatusTransactions() As StatusTransactionsDataTable
        Get
            Return Me.tableStatusTransactions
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
        Dim cln As StatusTransactionDataSet = CType(MyBase.Clone,StatusTransactionDataSet)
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
            If (Not (ds.Tables("StatusTransactions")) Is Nothing) Then
                MyBase.Tables.Add(New StatusTransactionsDataTable(ds.Tables("StatusTransactions")))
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
        Me.tableStatusTransactions = CType(MyBase.Tables("StatusTransactions"),StatusTransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStatusTransactions) Is Nothing) Then
                Me.tableStatusTransactions.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "StatusTransactionDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/StatusTransactionD"& _ 
            "ataSet/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableStatusTransactions = New StatusTransactionsDataTable()
        MyBase.Tables.Add(Me.tableStatusTransactions)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeStatusTransactions() As Boolean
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
        Dim ds As StatusTransactionDataSet = New StatusTransactionDataSet()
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
    
    Public Delegate Sub StatusTransactionsRowChangeEventHandler(ByVal sender As Object, ByVal e As StatusTransactionsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class StatusTransactionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnASSN_TRANS_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Private columnTASK_UID As Global.System.Data.DataColumn
        
        Private columnASSN_UID As Global.System.Data.DataColumn
        
        Private columnSUBMITTER_RES_UID As Global.System.Data.DataColumn
        
        Private columnMANAGER_RES_UID As Global.System.Data.DataColumn
        
        Private columnDELEGATEE_RES_UID As Global.System.Data.DataColumn
        
        Private columnASSN_TRANS_DELEGATE_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_TRANS_STATE_ENUM As Global.System.Data.DataColumn
        
        Private columnASSN_TRANS_TYPE_ENUM As Global.System.Data.DataColumn
        
        Private columnASSN_TRANS_ACTION_ENUM As Global.System.Data.DataColumn
        
        Private columnASSN_TRANS_COMMENT As Global.System.Data.DataColumn
        
        Private columnASSN_CHANGE_DATA As Global.System.Data.DataColumn
        
        Private columnTASK_CHANGE_DATA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "StatusTransactions"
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
        Public ReadOnly Property ASSN_TRANS_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_TRANS_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SUBMITTER_RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUBMITTER_RES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MANAGER_RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMANAGER_RES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DELEGATEE_RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDELEGATEE_RES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_TRANS_DELEGATE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_TRANS_DELEGATE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_TRANS_STATE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_TRANS_STATE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_TRANS_TYPE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_TRANS_TYPE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_TRANS_ACTION_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_TRANS_ACTION_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_TRANS_COMMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_TRANS_COMMENT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_CHANGE_DATAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_CHANGE_DATA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CHANGE_DATAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CHANGE_DATA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As StatusTransactionsRow
            Get
                Return CType(Me.Rows(index),StatusTransactionsRow)
            End Get
        End Property
        
        Public Event StatusTransactionsRowChanging As StatusTransactionsRowChangeEventHandler
        
        Public Event StatusTransactionsRowChanged As StatusTransactionsRowChangeEventHandler
        
        Public Event StatusTransactionsRowDeleting As StatusTransactionsRowChangeEventHandler
        
        Public Event StatusTransactionsRowDeleted As StatusTransactionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddStatusTransactionsRow(ByVal row As StatusTransactionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddStatusTransactionsRow( _
                    ByVal ASSN_TRANS_UID As System.Guid,  _
                    ByVal PROJ_UID As System.Guid,  _
                    ByVal TASK_UID As System.Guid,  _
                    ByVal ASSN_UID As System.Guid,  _
                    ByVal SUBMITTER_RES_UID As System.Guid,  _
                    ByVal MANAGER_RES_UID As System.Guid,  _
                    ByVal DELEGATEE_RES_UID As System.Guid,  _
                    ByVal ASSN_TRANS_DELEGATE_DATE As Date,  _
                    ByVal ASSN_TRANS_STATE_ENUM As Short,  _
                    ByVal ASSN_TRANS_TYPE_ENUM As Short,  _
                    ByVal ASSN_TRANS_ACTION_ENUM As Short,  _
                    ByVal ASSN_TRANS_COMMENT As String,  _
                    ByVal ASSN_CHANGE_DATA() As Byte,  _
                    ByVal TASK_CHANGE_DATA() As Byte) As StatusTransactionsRow
            Dim rowStatusTransactionsRow As StatusTransactionsRow = CType(Me.NewRow,StatusTransactionsRow)
            Dim columnValuesArray() As Object = New Object() {ASSN_TRANS_UID, PROJ_UID, TASK_UID, ASSN_UID, SUBMITTER_RES_UID, MANAGER_RES_UID, DELEGATEE_RES_UID, ASSN_TRANS_DELEGATE_DATE, ASSN_TRANS_STATE_ENUM, ASSN_TRANS_TYPE_ENUM, ASSN_TRANS_ACTION_ENUM, ASSN_TRANS_COMMENT, ASSN_CHANGE_DATA, TASK_CHANGE_DATA}
            rowStatusTransactionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStatusTransactionsRow)
            Return rowStatusTransactionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByASSN_TRANS_UID(ByVal ASSN_TRANS_UID As System.Guid) As StatusTransactionsRow
            Return CType(Me.Rows.Find(New Object() {ASSN_TRANS_UID}),StatusTransactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StatusTransactionsDataTable = CType(MyBase.Clone,StatusTransactionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StatusTransactionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnASSN_TRANS_UID = MyBase.Columns("ASSN_TRANS_UID")
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnTASK_UID = MyBase.Columns("TASK_UID")
            Me.columnASSN_UID = MyBase.Columns("ASSN_UID")
            Me.columnSUBMITTER_RES_UID = MyBase.Columns("SUBMITTER_RES_UID")
            Me.columnMANAGER_RES_UID = MyBase.Columns("MANAGER_RES_UID")
            Me.columnDELEGATEE_RES_UID = MyBase.Columns("DELEGATEE_RES_UID")
            Me.columnASSN_TRANS_DELEGATE_DATE = MyBase.Columns("ASSN_TRANS_DELEGATE_DATE")
            Me.columnASSN_TRANS_STATE_ENUM = MyBase.Columns("ASSN_TRANS_STATE_ENUM")
            Me.columnASSN_TRANS_TYPE_ENUM = MyBase.Columns("ASSN_TRANS_TYPE_ENUM")
            Me.columnASSN_TRANS_ACTION_ENUM = MyBase.Columns("ASSN_TRANS_ACTION_ENUM")
            Me.columnASSN_TRANS_COMMENT = MyBase.Columns("ASSN_TRANS_COMMENT")
            Me.columnASSN_CHANGE_DATA = MyBase.Columns("ASSN_CHANGE_DATA")
            Me.columnTASK_CHANGE_DATA = MyBase.Columns("TASK_CHANGE_DATA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnASSN_TRANS_UID = New Global.System.Data.DataColumn("ASSN_TRANS_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_TRANS_UID)
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnTASK_UID = New Global.System.Data.DataColumn("TASK_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_UID)
            Me.columnASSN_UID = New Global.System.Data.DataColumn("ASSN_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UID)
            Me.columnSUBMITTER_RES_UID = New Global.System.Data.DataColumn("SUBMITTER_RES_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUBMITTER_RES_UID)
            Me.columnMANAGER_RES_UID = New Global.System.Data.DataColumn("MANAGER_RES_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMANAGER_RES_UID)
            Me.columnDELEGATEE_RES_UID = New Global.System.Data.DataColumn("DELEGATEE_RES_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDELEGATEE_RES_UID)
            Me.columnASSN_TRANS_DELEGATE_DATE = New Global.System.Data.DataColumn("ASSN_TRANS_DELEGATE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_TRANS_DELEGATE_DATE)
            Me.columnASSN_TRANS_STATE_ENUM = New Global.System.Data.DataColumn("ASSN_TRANS_STATE_ENUM", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_TRANS_STATE_ENUM)
            Me.columnASSN_TRANS_TYPE_ENUM = New Global.System.Data.DataColumn("ASSN_TRANS_TYPE_ENUM", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_TRANS_TYPE_ENUM)
            Me.columnASSN_TRANS_ACTION_ENUM = New Global.System.Data.DataColumn("ASSN_TRANS_ACTION_ENUM", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_TRANS_ACTION_ENUM)
            Me.columnASSN_TRANS_COMMENT = New Global.System.Data.DataColumn("ASSN_TRANS_COMMENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_TRANS_COMMENT)
            Me.columnASSN_CHANGE_DATA = New Global.System.Data.DataColumn("ASSN_CHANGE_DATA", GetType(System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_CHANGE_DATA)
            Me.columnTASK_CHANGE_DATA = New Global.System.Data.DataColumn("TASK_CHANGE_DATA", GetType(System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CHANGE_DATA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("StatusTransactionDataSetKey1", New Global.System.Data.DataColumn() {Me.columnASSN_TRANS_UID}, true))
            Me.columnASSN_TRANS_UID.AllowDBNull = false
            Me.columnASSN_TRANS_UID.ReadOnly = true
            Me.columnASSN_TRANS_UID.Unique = true
            Me.columnPROJ_UID.ReadOnly = true
            Me.columnTASK_UID.AllowDBNull = false
            Me.columnTASK_UID.ReadOnly = true
            Me.columnASSN_UID.AllowDBNull = false
            Me.columnASSN_UID.ReadOnly = true
            Me.columnSUBMITTER_RES_UID.ReadOnly = true
            Me.columnMANAGER_RES_UID.ReadOnly = true
            Me.columnDELEGATEE_RES_UID.ReadOnly = true
            Me.columnASSN_TRANS_DELEGATE_DATE.ReadOnly = true
            Me.columnASSN_TRANS_STATE_ENUM.AllowDBNull = false
            Me.columnASSN_TRANS_TYPE_ENUM.AllowDBNull = false
            Me.columnASSN_TRANS_ACTION_ENUM.AllowDBNull = false
            Me.columnASSN_TRANS_COMMENT.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewStatusTransactionsRow() As StatusTransactionsRow
            Return CType(Me.NewRow,StatusTransactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StatusTransactionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StatusTransactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.StatusTransactionsRowChangedEvent) Is Nothing) Then
                RaiseEvent StatusTransactionsRowChanged(Me, New StatusTransactionsRowChangeEvent(CType(e.Row,StatusTransactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.StatusTransactionsRowChangingEvent) Is Nothing) Then
                RaiseEvent StatusTransactionsRowChanging(Me, New StatusTransactionsRowChangeEvent(CType(e.Row,StatusTransactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.StatusTransactionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent StatusTransactionsRowDeleted(Me, New StatusTransactionsRowChangeEvent(CType(e.Row,StatusTransactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.StatusTransactionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent StatusTransactionsRowDeleting(Me, New StatusTransactionsRowChangeEvent(CType(e.Row,StatusTransactionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStatusTransactionsRow(ByVal row As StatusTransactionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As StatusTransactionDataSet = New StatusTransactionDataSet()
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
            attribute2.FixedValue = "StatusTransactionsDataTable"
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
    Partial Public Class StatusTransactionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableStatusTransactions As StatusTransactionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStatusTransactions = CType(Me.Table,StatusTransactionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_TRANS_UID() As System.Guid
            Get
                Return CType(Me(Me.tableStatusTransactions.ASSN_TRANS_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_TRANS_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.PROJ_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_UID' in table 'StatusTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_UID() As System.Guid
            Get
                Return CType(Me(Me.tableStatusTransactions.TASK_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableStatusTransactions.TASK_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UID() As System.Guid
            Get
                Return CType(Me(Me.tableStatusTransactions.ASSN_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SUBMITTER_RES_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.SUBMITTER_RES_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SUBMITTER_RES_UID' in table 'StatusTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.SUBMITTER_RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MANAGER_RES_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.MANAGER_RES_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MANAGER_RES_UID' in table 'StatusTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.MANAGER_RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DELEGATEE_RES_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.DELEGATEE_RES_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DELEGATEE_RES_UID' in table 'StatusTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.DELEGATEE_RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_TRANS_DELEGATE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.ASSN_TRANS_DELEGATE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_TRANS_DELEGATE_DATE' in table 'StatusTransactions' is " &  _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_TRANS_DELEGATE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_TRANS_STATE_ENUM() As Short
            Get
                Return CType(Me(Me.tableStatusTransactions.ASSN_TRANS_STATE_ENUMColumn),Short)
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_TRANS_STATE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_TRANS_TYPE_ENUM() As Short
            Get
                Return CType(Me(Me.tableStatusTransactions.ASSN_TRANS_TYPE_ENUMColumn),Short)
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_TRANS_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_TRANS_ACTION_ENUM() As Short
            Get
                Return CType(Me(Me.tableStatusTransactions.ASSN_TRANS_ACTION_ENUMColumn),Short)
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_TRANS_ACTION_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_TRANS_COMMENT() As String
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.ASSN_TRANS_COMMENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_TRANS_COMMENT' in table 'StatusTransactions' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_TRANS_COMMENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_CHANGE_DATA() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.ASSN_CHANGE_DATAColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_CHANGE_DATA' in table 'StatusTransactions' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.ASSN_CHANGE_DATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CHANGE_DATA() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableStatusTransactions.TASK_CHANGE_DATAColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CHANGE_DATA' in table 'StatusTransactions' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableStatusTransactions.TASK_CHANGE_DATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_UIDNull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.PROJ_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_UIDNull()
            Me(Me.tableStatusTransactions.PROJ_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSUBMITTER_RES_UIDNull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.SUBMITTER_RES_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSUBMITTER_RES_UIDNull()
            Me(Me.tableStatusTransactions.SUBMITTER_RES_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMANAGER_RES_UIDNull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.MANAGER_RES_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMANAGER_RES_UIDNull()
            Me(Me.tableStatusTransactions.MANAGER_RES_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDELEGATEE_RES_UIDNull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.DELEGATEE_RES_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDELEGATEE_RES_UIDNull()
            Me(Me.tableStatusTransactions.DELEGATEE_RES_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_TRANS_DELEGATE_DATENull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.ASSN_TRANS_DELEGATE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_TRANS_DELEGATE_DATENull()
            Me(Me.tableStatusTransactions.ASSN_TRANS_DELEGATE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_TRANS_COMMENTNull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.ASSN_TRANS_COMMENTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_TRANS_COMMENTNull()
            Me(Me.tableStatusTransactions.ASSN_TRANS_COMMENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_CHANGE_DATANull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.ASSN_CHANGE_DATAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_CHANGE_DATANull()
            Me(Me.tableStatusTransactions.ASSN_CHANGE_DATAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_CHANGE_DATANull() As Boolean
            Return Me.IsNull(Me.tableStatusTransactions.TASK_CHANGE_DATAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_CHANGE_DATANull()
            Me(Me.tableStatusTransactions.TASK_CHANGE_DATAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class StatusTransactionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As StatusTransactionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As StatusTransactionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As StatusTransactionsRow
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
