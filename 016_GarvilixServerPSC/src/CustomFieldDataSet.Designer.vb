Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CustomFieldDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class CustomFieldDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableCustomFields As CustomFieldsDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("CustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New CustomFieldsDataTable(ds.Tables("CustomFields")))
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
    Public ReadOnly Property CustomFields() As CustomFieldsDataTable
        Get
            Return Me.tableCustomFields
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
        Dim cln As CustomFieldDataSet = CType(MyBase.Clone,CustomFieldDataSet)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("CustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New CustomFieldsDataTable(ds.Tables("CustomFields")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableCustomFields = CType(MyBase.Tables("CustomFields"),CustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomFields) Is Nothing) Then
                Me.tableCustomFields.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "CustomFieldDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/CustomFieldDataSet/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCustomFields = New CustomFieldsDataTable
        MyBase.Tables.Add(Me.tableCustomFields)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCustomFields() As Boolean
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
        Dim ds As CustomFieldDataSet = New CustomFieldDataSet
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub CustomFieldsRowChangeEventHandler(ByVal sender As Object, ByVal e As CustomFieldsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CustomFieldsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnMD_PROP_UID As Global.System.Data.DataColumn
        
        Private columnMD_PROP_ID As Global.System.Data.DataColumn
        
        Private columnMD_PROP_UID_SECONDARY As Global.System.Data.DataColumn
        
        Private columnMD_PROP_ID_SECONDARY As Global.System.Data.DataColumn
        
        Private columnMD_ENT_TYPE_UID As Global.System.Data.DataColumn
        
        Private columnMD_PROP_NAME As Global.System.Data.DataColumn
        
        Private columnMD_LOOKUP_TABLE_UID As Global.System.Data.DataColumn
        
        Private columnMD_PROP_IS_REQUIRED As Global.System.Data.DataColumn
        
        Private columnMD_AGGREGATION_TYPE_ENUM As Global.System.Data.DataColumn
        
        Private columnMD_PROP_TYPE_ENUM As Global.System.Data.DataColumn
        
        Private columnMD_PROP_DEFAULT_VALUE As Global.System.Data.DataColumn
        
        Private columnMD_PROP_IS_LEAF_NODE_ONLY As Global.System.Data.DataColumn
        
        Private columnMD_PROP_MAX_VALUES As Global.System.Data.DataColumn
        
        Private columnMD_PROP_USE_FOR_MATCHING As Global.System.Data.DataColumn
        
        Private columnMD_PROP_FORMULA As Global.System.Data.DataColumn
        
        Private columnMD_PROP_GRAPHICAL_INDICATOR As Global.System.Data.DataColumn
        
        Private columnMD_PROP_SUMM_GRAPHICAL_INDICATOR As Global.System.Data.DataColumn
        
        Private columnMD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR As Global.System.Data.DataColumn
        
        Private columnMD_PROP_GRAPHICAL_INDICATOR_TOOLTIP As Global.System.Data.DataColumn
        
        Private columnMD_PROP_ROLLDOWN_TO_ASSN As Global.System.Data.DataColumn
        
        Private columnMD_PROP_CHECKOUTBY As Global.System.Data.DataColumn
        
        Private columnMD_PROP_CHECKOUTDATE As Global.System.Data.DataColumn
        
        Private columnMOD_DATE As Global.System.Data.DataColumn
        
        Private columnMD_PROP_COPY_ON_REASSIGNMENT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CustomFields"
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
        Public ReadOnly Property MD_PROP_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_UID_SECONDARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_UID_SECONDARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_ID_SECONDARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ID_SECONDARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_ENT_TYPE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_ENT_TYPE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_LOOKUP_TABLE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_LOOKUP_TABLE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IS_REQUIREDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_REQUIRED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_AGGREGATION_TYPE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_AGGREGATION_TYPE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_TYPE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_TYPE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_DEFAULT_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_DEFAULT_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IS_LEAF_NODE_ONLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_LEAF_NODE_ONLY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_MAX_VALUESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_MAX_VALUES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_USE_FOR_MATCHINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_USE_FOR_MATCHING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_FORMULAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_FORMULA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_GRAPHICAL_INDICATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_GRAPHICAL_INDICATOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_SUMM_GRAPHICAL_INDICATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_SUMM_GRAPHICAL_INDICATOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_GRAPHICAL_INDICATOR_TOOLTIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_GRAPHICAL_INDICATOR_TOOLTIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_ROLLDOWN_TO_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ROLLDOWN_TO_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_CHECKOUTBYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_CHECKOUTBY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_CHECKOUTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_CHECKOUTDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MOD_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOD_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_COPY_ON_REASSIGNMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_COPY_ON_REASSIGNMENT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CustomFieldsRow
            Get
                Return CType(Me.Rows(index),CustomFieldsRow)
            End Get
        End Property
        
        Public Event CustomFieldsRowChanging As CustomFieldsRowChangeEventHandler
        
        Public Event CustomFieldsRowChanged As CustomFieldsRowChangeEventHandler
        
        Public Event CustomFieldsRowDeleting As CustomFieldsRowChangeEventHandler
        
        Public Event CustomFieldsRowDeleted As CustomFieldsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCustomFieldsRow(ByVal row As CustomFieldsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCustomFieldsRow( _
                    ByVal MD_PROP_UID As System.Guid,  _
                    ByVal MD_PROP_ID As Integer,  _
                    ByVal MD_PROP_UID_SECONDARY As System.Guid,  _
                    ByVal MD_PROP_ID_SECONDARY As Integer,  _
                    ByVal MD_ENT_TYPE_UID As System.Guid,  _
                    ByVal MD_PROP_NAME As String,  _
                    ByVal MD_LOOKUP_TABLE_UID As System.Guid,  _
                    ByVal MD_PROP_IS_REQUIRED As Boolean,  _
                    ByVal MD_AGGREGATION_TYPE_ENUM As Byte,  _
                    ByVal MD_PROP_TYPE_ENUM As Byte,  _
                    ByVal MD_PROP_DEFAULT_VALUE As System.Guid,  _
                    ByVal MD_PROP_IS_LEAF_NODE_ONLY As Boolean,  _
                    ByVal MD_PROP_MAX_VALUES As Integer,  _
                    ByVal MD_PROP_USE_FOR_MATCHING As Boolean,  _
                    ByVal MD_PROP_FORMULA As String,  _
                    ByVal MD_PROP_GRAPHICAL_INDICATOR As String,  _
                    ByVal MD_PROP_SUMM_GRAPHICAL_INDICATOR As String,  _
                    ByVal MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR As String,  _
                    ByVal MD_PROP_GRAPHICAL_INDICATOR_TOOLTIP As Boolean,  _
                    ByVal MD_PROP_ROLLDOWN_TO_ASSN As Boolean,  _
                    ByVal MD_PROP_CHECKOUTBY As System.Guid,  _
                    ByVal MD_PROP_CHECKOUTDATE As Date,  _
                    ByVal MOD_DATE As Date,  _
                    ByVal MD_PROP_COPY_ON_REASSIGNMENT As Boolean) As CustomFieldsRow
            Dim rowCustomFieldsRow As CustomFieldsRow = CType(Me.NewRow,CustomFieldsRow)
            Dim columnValuesArray() As Object = New Object() {MD_PROP_UID, MD_PROP_ID, MD_PROP_UID_SECONDARY, MD_PROP_ID_SECONDARY, MD_ENT_TYPE_UID, MD_PROP_NAME, MD_LOOKUP_TABLE_UID, MD_PROP_IS_REQUIRED, MD_AGGREGATION_TYPE_ENUM, MD_PROP_TYPE_ENUM, MD_PROP_DEFAULT_VALUE, MD_PROP_IS_LEAF_NODE_ONLY, MD_PROP_MAX_VALUES, MD_PROP_USE_FOR_MATCHING, MD_PROP_FORMULA, MD_PROP_GRAPHICAL_INDICATOR, MD_PROP_SUMM_GRAPHICAL_INDICATOR, MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR, MD_PROP_GRAPHICAL_INDICATOR_TOOLTIP, MD_PROP_ROLLDOWN_TO_ASSN, MD_PROP_CHECKOUTBY, MD_PROP_CHECKOUTDATE, MOD_DATE, MD_PROP_COPY_ON_REASSIGNMENT}
            rowCustomFieldsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCustomFieldsRow)
            Return rowCustomFieldsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByMD_PROP_UID(ByVal MD_PROP_UID As System.Guid) As CustomFieldsRow
            Return CType(Me.Rows.Find(New Object() {MD_PROP_UID}),CustomFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CustomFieldsDataTable = CType(MyBase.Clone,CustomFieldsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CustomFieldsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnMD_PROP_UID = MyBase.Columns("MD_PROP_UID")
            Me.columnMD_PROP_ID = MyBase.Columns("MD_PROP_ID")
            Me.columnMD_PROP_UID_SECONDARY = MyBase.Columns("MD_PROP_UID_SECONDARY")
            Me.columnMD_PROP_ID_SECONDARY = MyBase.Columns("MD_PROP_ID_SECONDARY")
            Me.columnMD_ENT_TYPE_UID = MyBase.Columns("MD_ENT_TYPE_UID")
            Me.columnMD_PROP_NAME = MyBase.Columns("MD_PROP_NAME")
            Me.columnMD_LOOKUP_TABLE_UID = MyBase.Columns("MD_LOOKUP_TABLE_UID")
            Me.columnMD_PROP_IS_REQUIRED = MyBase.Columns("MD_PROP_IS_REQUIRED")
            Me.columnMD_AGGREGATION_TYPE_ENUM = MyBase.Columns("MD_AGGREGATION_TYPE_ENUM")
            Me.columnMD_PROP_TYPE_ENUM = MyBase.Columns("MD_PROP_TYPE_ENUM")
            Me.columnMD_PROP_DEFAULT_VALUE = MyBase.Columns("MD_PROP_DEFAULT_VALUE")
            Me.columnMD_PROP_IS_LEAF_NODE_ONLY = MyBase.Columns("MD_PROP_IS_LEAF_NODE_ONLY")
            Me.columnMD_PROP_MAX_VALUES = MyBase.Columns("MD_PROP_MAX_VALUES")
            Me.columnMD_PROP_USE_FOR_MATCHING = MyBase.Columns("MD_PROP_USE_FOR_MATCHING")
            Me.columnMD_PROP_FORMULA = MyBase.Columns("MD_PROP_FORMULA")
            Me.columnMD_PROP_GRAPHICAL_INDICATOR = MyBase.Columns("MD_PROP_GRAPHICAL_INDICATOR")
            Me.columnMD_PROP_SUMM_GRAPHICAL_INDICATOR = MyBase.Columns("MD_PROP_SUMM_GRAPHICAL_INDICATOR")
            Me.columnMD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR = MyBase.Columns("MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR")
            Me.columnMD_PROP_GRAPHICAL_INDICATOR_TOOLTIP = MyBase.Columns("MD_PROP_GRAPHICAL_INDICATOR_TOOLTIP")
            Me.columnMD_PROP_ROLLDOWN_TO_ASSN = MyBase.Columns("MD_PROP_ROLLDOWN_TO_ASSN")
            Me.columnMD_PROP_CHECKOUTBY = MyBase.Columns("MD_PROP_CHECKOUTBY")
            Me.columnMD_PROP_CHECKOUTDATE = MyBase.Columns("MD_PROP_CHECKOUTDATE")
            Me.columnMOD_DATE = MyBase.Columns("MOD_DATE")
            Me.columnMD_PROP_COPY_ON_REASSIGNMENT = MyBase.Columns("MD_PROP_COPY_ON_REASSIGNMENT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnMD_PROP_UID = New Global.System.Data.DataColumn("MD_PROP_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID)
            Me.columnMD_PROP_ID = New Global.System.Data.DataColumn("MD_PROP_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ID)
            Me.columnMD_PROP_UID_SECONDARY = New Global.System.Data.DataColumn("MD_PROP_UID_SECONDARY", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID_SECONDARY)
            Me.columnMD_PROP_ID_SECONDARY = New Global.System.Data.DataColumn("MD_PROP_ID_SECONDARY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ID_SECONDARY)
            Me.columnMD_ENT_TYPE_UID = New Global.System.Data.DataColumn("MD_ENT_TYPE_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_ENT_TYPE_UID)
            Me.columnMD_PROP_NAME = New Global.System.Data.DataColumn("MD_PROP_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_NAME)
            Me.columnMD_LOOKUP_TABLE_UID = New Global.System.Data.DataColumn("MD_LOOKUP_TABLE_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_LOOKUP_TABLE_UID)
            Me.columnMD_PROP_IS_REQUIRED = New Global.System.Data.DataColumn("MD_PROP_IS_REQUIRED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_IS_REQUIRED)
            Me.columnMD_AGGREGATION_TYPE_ENUM = New Global.System.Data.DataColumn("MD_AGGREGATION_TYPE_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_AGGREGATION_TYPE_ENUM)
            Me.columnMD_PROP_TYPE_ENUM = New Global.System.Data.DataColumn("MD_PROP_TYPE_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_TYPE_ENUM)
            Me.columnMD_PROP_DEFAULT_VALUE = New Global.System.Data.DataColumn("MD_PROP_DEFAULT_VALUE", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_DEFAULT_VALUE)
            Me.columnMD_PROP_IS_LEAF_NODE_ONLY = New Global.System.Data.DataColumn("MD_PROP_IS_LEAF_NODE_ONLY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_IS_LEAF_NODE_ONLY)
            Me.columnMD_PROP_MAX_VALUES = New Global.System.Data.DataColumn("MD_PROP_MAX_VALUES", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_MAX_VALUES)
            Me.columnMD_PROP_USE_FOR_MATCHING = New Global.System.Data.DataColumn("MD_PROP_USE_FOR_MATCHING", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_USE_FOR_MATCHING)
            Me.columnMD_PROP_FORMULA = New Global.System.Data.DataColumn("MD_PROP_FORMULA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_FORMULA)
            Me.columnMD_PROP_GRAPHICAL_INDICATOR = New Global.System.Data.DataColumn("MD_PROP_GRAPHICAL_INDICATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_GRAPHICAL_INDICATOR)
            Me.columnMD_PROP_SUMM_GRAPHICAL_INDICATOR = New Global.System.Data.DataColumn("MD_PROP_SUMM_GRAPHICAL_INDICATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_SUMM_GRAPHICAL_INDICATOR)
            Me.columnMD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR = New Global.System.Data.DataColumn("MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR)
            Me.columnMD_PROP_GRAPHICAL_INDICATOR_TOOLTIP = New Global.System.Data.DataColumn("MD_PROP_GRAPHICAL_INDICATOR_TOOLTIP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_GRAPHICAL_INDICATOR_TOOLTIP)
            Me.columnMD_PROP_ROLLDOWN_TO_ASSN = New Global.System.Data.DataColumn("MD_PROP_ROLLDOWN_TO_ASSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ROLLDOWN_TO_ASSN)
            Me.columnMD_PROP_CHECKOUTBY = New Global.System.Data.DataColumn("MD_PROP_CHECKOUTBY", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_CHECKOUTBY)
            Me.columnMD_PROP_CHECKOUTDATE = New Global.System.Data.DataColumn("MD_PROP_CHECKOUTDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_CHECKOUTDATE)
            Me.columnMOD_DATE = New Global.System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOD_DATE)
            Me.columnMD_PROP_COPY_ON_REASSIGNMENT = New Global.System.Data.DataColumn("MD_PROP_COPY_ON_REASSIGNMENT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_COPY_ON_REASSIGNMENT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("CustomFieldDataSetKey1", New Global.System.Data.DataColumn() {Me.columnMD_PROP_UID}, true))
            Me.columnMD_PROP_UID.AllowDBNull = false
            Me.columnMD_PROP_UID.Unique = true
            Me.columnMD_ENT_TYPE_UID.AllowDBNull = false
            Me.columnMD_PROP_NAME.AllowDBNull = false
            Me.columnMD_PROP_IS_REQUIRED.DefaultValue = false
            Me.columnMD_PROP_TYPE_ENUM.AllowDBNull = false
            Me.columnMD_PROP_MAX_VALUES.DefaultValue = CType(1,Integer)
            Me.columnMD_PROP_CHECKOUTBY.ReadOnly = true
            Me.columnMD_PROP_CHECKOUTDATE.ReadOnly = true
            Me.columnMOD_DATE.ReadOnly = true
            Me.columnMD_PROP_COPY_ON_REASSIGNMENT.DefaultValue = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCustomFieldsRow() As CustomFieldsRow
            Return CType(Me.NewRow,CustomFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CustomFieldsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CustomFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CustomFieldsRowChangedEvent) Is Nothing) Then
                RaiseEvent CustomFieldsRowChanged(Me, New CustomFieldsRowChangeEvent(CType(e.Row,CustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CustomFieldsRowChangingEvent) Is Nothing) Then
                RaiseEvent CustomFieldsRowChanging(Me, New CustomFieldsRowChangeEvent(CType(e.Row,CustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CustomFieldsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CustomFieldsRowDeleted(Me, New CustomFieldsRowChangeEvent(CType(e.Row,CustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CustomFieldsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CustomFieldsRowDeleting(Me, New CustomFieldsRowChangeEvent(CType(e.Row,CustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCustomFieldsRow(ByVal row As CustomFieldsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As CustomFieldDataSet = New CustomFieldDataSet
            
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
            attribute2.FixedValue = "CustomFieldsDataTable"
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
    Partial Public Class CustomFieldsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCustomFields As CustomFieldsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCustomFields = CType(Me.Table,CustomFieldsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_UID() As System.Guid
            Get
                Return CType(Me(Me.tableCustomFields.MD_PROP_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_ID' in table 'CustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_UID_SECONDARY() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_UID_SECONDARYColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_UID_SECONDARY' in table 'CustomFields' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_UID_SECONDARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ID_SECONDARY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_ID_SECONDARYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_ID_SECONDARY' in table 'CustomFields' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_ID_SECONDARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_ENT_TYPE_UID() As System.Guid
            Get
                Return CType(Me(Me.tableCustomFields.MD_ENT_TYPE_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableCustomFields.MD_ENT_TYPE_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_NAME() As String
            Get
                Return CType(Me(Me.tableCustomFields.MD_PROP_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_LOOKUP_TABLE_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_LOOKUP_TABLE_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_LOOKUP_TABLE_UID' in table 'CustomFields' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_LOOKUP_TABLE_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_IS_REQUIRED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_IS_REQUIREDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_IS_REQUIRED' in table 'CustomFields' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_IS_REQUIREDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_AGGREGATION_TYPE_ENUM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_AGGREGATION_TYPE_ENUMColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_AGGREGATION_TYPE_ENUM' in table 'CustomFields' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_AGGREGATION_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_TYPE_ENUM() As Byte
            Get
                Return CType(Me(Me.tableCustomFields.MD_PROP_TYPE_ENUMColumn),Byte)
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_DEFAULT_VALUE() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_DEFAULT_VALUEColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_DEFAULT_VALUE' in table 'CustomFields' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_DEFAULT_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_IS_LEAF_NODE_ONLY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_IS_LEAF_NODE_ONLYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_IS_LEAF_NODE_ONLY' in table 'CustomFields' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_IS_LEAF_NODE_ONLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_MAX_VALUES() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_MAX_VALUESColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_MAX_VALUES' in table 'CustomFields' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_MAX_VALUESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_USE_FOR_MATCHING() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_USE_FOR_MATCHINGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_USE_FOR_MATCHING' in table 'CustomFields' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_USE_FOR_MATCHINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_FORMULA() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_FORMULAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_FORMULA' in table 'CustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_FORMULAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_GRAPHICAL_INDICATOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_GRAPHICAL_INDICATOR' in table 'CustomFields' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_SUMM_GRAPHICAL_INDICATOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_SUMM_GRAPHICAL_INDICATORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_SUMM_GRAPHICAL_INDICATOR' in table 'CustomFields'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_SUMM_GRAPHICAL_INDICATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATOR' in table 'CustomFie"& _ 
                            "lds' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_GRAPHICAL_INDICATOR_TOOLTIP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATOR_TOOLTIPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_GRAPHICAL_INDICATOR_TOOLTIP' in table 'CustomFi"& _ 
                            "elds' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATOR_TOOLTIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ROLLDOWN_TO_ASSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_ROLLDOWN_TO_ASSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_ROLLDOWN_TO_ASSN' in table 'CustomFields' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_ROLLDOWN_TO_ASSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_CHECKOUTBY() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_CHECKOUTBYColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_CHECKOUTBY' in table 'CustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_CHECKOUTBYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_CHECKOUTDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_CHECKOUTDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_CHECKOUTDATE' in table 'CustomFields' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_CHECKOUTDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MOD_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MOD_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MOD_DATE' in table 'CustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MOD_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_COPY_ON_REASSIGNMENT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCustomFields.MD_PROP_COPY_ON_REASSIGNMENTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_COPY_ON_REASSIGNMENT' in table 'CustomFields' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomFields.MD_PROP_COPY_ON_REASSIGNMENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IDNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IDNull()
            Me(Me.tableCustomFields.MD_PROP_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_UID_SECONDARYNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_UID_SECONDARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_UID_SECONDARYNull()
            Me(Me.tableCustomFields.MD_PROP_UID_SECONDARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_ID_SECONDARYNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_ID_SECONDARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_ID_SECONDARYNull()
            Me(Me.tableCustomFields.MD_PROP_ID_SECONDARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_LOOKUP_TABLE_UIDNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_LOOKUP_TABLE_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_LOOKUP_TABLE_UIDNull()
            Me(Me.tableCustomFields.MD_LOOKUP_TABLE_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IS_REQUIREDNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_IS_REQUIREDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IS_REQUIREDNull()
            Me(Me.tableCustomFields.MD_PROP_IS_REQUIREDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_AGGREGATION_TYPE_ENUMNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_AGGREGATION_TYPE_ENUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_AGGREGATION_TYPE_ENUMNull()
            Me(Me.tableCustomFields.MD_AGGREGATION_TYPE_ENUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_DEFAULT_VALUENull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_DEFAULT_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_DEFAULT_VALUENull()
            Me(Me.tableCustomFields.MD_PROP_DEFAULT_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IS_LEAF_NODE_ONLYNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_IS_LEAF_NODE_ONLYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IS_LEAF_NODE_ONLYNull()
            Me(Me.tableCustomFields.MD_PROP_IS_LEAF_NODE_ONLYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_MAX_VALUESNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_MAX_VALUESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_MAX_VALUESNull()
            Me(Me.tableCustomFields.MD_PROP_MAX_VALUESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_USE_FOR_MATCHINGNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_USE_FOR_MATCHINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_USE_FOR_MATCHINGNull()
            Me(Me.tableCustomFields.MD_PROP_USE_FOR_MATCHINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_FORMULANull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_FORMULAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_FORMULANull()
            Me(Me.tableCustomFields.MD_PROP_FORMULAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_GRAPHICAL_INDICATORNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_GRAPHICAL_INDICATORNull()
            Me(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_SUMM_GRAPHICAL_INDICATORNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_SUMM_GRAPHICAL_INDICATORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_SUMM_GRAPHICAL_INDICATORNull()
            Me(Me.tableCustomFields.MD_PROP_SUMM_GRAPHICAL_INDICATORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_PROJ_SUMM_GRAPHICAL_INDICATORNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_PROJ_SUMM_GRAPHICAL_INDICATORNull()
            Me(Me.tableCustomFields.MD_PROP_PROJ_SUMM_GRAPHICAL_INDICATORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_GRAPHICAL_INDICATOR_TOOLTIPNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATOR_TOOLTIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_GRAPHICAL_INDICATOR_TOOLTIPNull()
            Me(Me.tableCustomFields.MD_PROP_GRAPHICAL_INDICATOR_TOOLTIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_ROLLDOWN_TO_ASSNNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_ROLLDOWN_TO_ASSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_ROLLDOWN_TO_ASSNNull()
            Me(Me.tableCustomFields.MD_PROP_ROLLDOWN_TO_ASSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_CHECKOUTBYNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_CHECKOUTBYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_CHECKOUTBYNull()
            Me(Me.tableCustomFields.MD_PROP_CHECKOUTBYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_CHECKOUTDATENull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_CHECKOUTDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_CHECKOUTDATENull()
            Me(Me.tableCustomFields.MD_PROP_CHECKOUTDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMOD_DATENull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MOD_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMOD_DATENull()
            Me(Me.tableCustomFields.MOD_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_COPY_ON_REASSIGNMENTNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.MD_PROP_COPY_ON_REASSIGNMENTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_COPY_ON_REASSIGNMENTNull()
            Me(Me.tableCustomFields.MD_PROP_COPY_ON_REASSIGNMENTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CustomFieldsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CustomFieldsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CustomFieldsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CustomFieldsRow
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
