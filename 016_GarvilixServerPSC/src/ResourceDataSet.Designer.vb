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
 Global.System.Xml.Serialization.XmlRootAttribute("ResourceDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ResourceDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableResources As ResourcesDataTable
    
    Private tableResourceCustomFields As ResourceCustomFieldsDataTable
    
    Private tableCalendarExceptions As CalendarExceptionsDataTable
    
    Private tableResourceRates As ResourceRatesDataTable
    
    Private tableResourceAvailabilities As ResourceAvailabilitiesDataTable
    
    Private relationResourcesResourceCustomFields As Global.System.Data.DataRelation
    
    Private relationResourcesCalendarExceptions As Global.System.Data.DataRelation
    
    Private relationResourcesResourceRates As Global.System.Data.DataRelation
    
    Private relationResourcesResourceAvailabilities As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Resources")) Is Nothing) Then
                MyBase.Tables.Add(New ResourcesDataTable(ds.Tables("Resources")))
            End If
            If (Not (ds.Tables("ResourceCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceCustomFieldsDataTable(ds.Tables("ResourceCustomFields")))
            End If
            If (Not (ds.Tables("CalendarExceptions")) Is Nothing) Then
                MyBase.Tables.Add(New CalendarExceptionsDataTable(ds.Tables("CalendarExceptions")))
            End If
            If (Not (ds.Tables("ResourceRates")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceRatesDataTable(ds.Tables("ResourceRates")))
            End If
            If (Not (ds.Tables("ResourceAvailabilities")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceAvailabilitiesDataTable(ds.Tables("ResourceAvailabilities")))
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
    Public ReadOnly Property Resources() As ResourcesDataTable
        Get
            Return Me.tableResources
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResourceCustomFields() As ResourceCustomFieldsDataTable
        Get
            Return Me.tableResourceCustomFields
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CalendarExceptions() As CalendarExceptionsDataTable
        Get
            Return Me.tableCalendarExceptions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResourceRates() As ResourceRatesDataTable
        Get
            Return Me.tableResourceRates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResourceAvailabilities() As ResourceAvailabilitiesDataTable
        Get
            Return Me.tableResourceAvailabilities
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
        Dim cln As ResourceDataSet = CType(MyBase.Clone,ResourceDataSet)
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
            If (Not (ds.Tables("Resources")) Is Nothing) Then
                MyBase.Tables.Add(New ResourcesDataTable(ds.Tables("Resources")))
            End If
            If (Not (ds.Tables("ResourceCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceCustomFieldsDataTable(ds.Tables("ResourceCustomFields")))
            End If
            If (Not (ds.Tables("CalendarExceptions")) Is Nothing) Then
                MyBase.Tables.Add(New CalendarExceptionsDataTable(ds.Tables("CalendarExceptions")))
            End If
            If (Not (ds.Tables("ResourceRates")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceRatesDataTable(ds.Tables("ResourceRates")))
            End If
            If (Not (ds.Tables("ResourceAvailabilities")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceAvailabilitiesDataTable(ds.Tables("ResourceAvailabilities")))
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
        Me.tableResources = CType(MyBase.Tables("Resources"),ResourcesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResources) Is Nothing) Then
                Me.tableResources.InitVars
            End If
        End If
        Me.tableResourceCustomFields = CType(MyBase.Tables("ResourceCustomFields"),ResourceCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResourceCustomFields) Is Nothing) Then
                Me.tableResourceCustomFields.InitVars
            End If
        End If
        Me.tableCalendarExceptions = CType(MyBase.Tables("CalendarExceptions"),CalendarExceptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCalendarExceptions) Is Nothing) Then
                Me.tableCalendarExceptions.InitVars
            End If
        End If
        Me.tableResourceRates = CType(MyBase.Tables("ResourceRates"),ResourceRatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResourceRates) Is Nothing) Then
                Me.tableResourceRates.InitVars
            End If
        End If
        Me.tableResourceAvailabilities = CType(MyBase.Tables("ResourceAvailabilities"),ResourceAvailabilitiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResourceAvailabilities) Is Nothing) Then
                Me.tableResourceAvailabilities.InitVars
            End If
        End If
        Me.relationResourcesResourceCustomFields = Me.Relations("ResourcesResourceCustomFields")
        Me.relationResourcesCalendarExceptions = Me.Relations("ResourcesCalendarExceptions")
        Me.relationResourcesResourceRates = Me.Relations("ResourcesResourceRates")
        Me.relationResourcesResourceAvailabilities = Me.Relations("ResourcesResourceAvailabilities")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ResourceDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ResourceDataSet/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableResources = New ResourcesDataTable()
        MyBase.Tables.Add(Me.tableResources)
        Me.tableResourceCustomFields = New ResourceCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableResourceCustomFields)
        Me.tableCalendarExceptions = New CalendarExceptionsDataTable()
        MyBase.Tables.Add(Me.tableCalendarExceptions)
        Me.tableResourceRates = New ResourceRatesDataTable()
        MyBase.Tables.Add(Me.tableResourceRates)
        Me.tableResourceAvailabilities = New ResourceAvailabilitiesDataTable()
        MyBase.Tables.Add(Me.tableResourceAvailabilities)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("ResourcesResourceCustomFields", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableResourceCustomFields.RES_UIDColumn})
        Me.tableResourceCustomFields.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ResourcesCalendarExceptions", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableCalendarExceptions.RES_UIDColumn})
        Me.tableCalendarExceptions.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ResourcesResourceRates", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableResourceRates.RES_UIDColumn})
        Me.tableResourceRates.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ResourcesResourceAvailabilities", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableResourceAvailabilities.RES_UIDColumn})
        Me.tableResourceAvailabilities.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationResourcesResourceCustomFields = New Global.System.Data.DataRelation("ResourcesResourceCustomFields", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableResourceCustomFields.RES_UIDColumn}, false)
        Me.Relations.Add(Me.relationResourcesResourceCustomFields)
        Me.relationResourcesCalendarExceptions = New Global.System.Data.DataRelation("ResourcesCalendarExceptions", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableCalendarExceptions.RES_UIDColumn}, false)
        Me.Relations.Add(Me.relationResourcesCalendarExceptions)
        Me.relationResourcesResourceRates = New Global.System.Data.DataRelation("ResourcesResourceRates", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableResourceRates.RES_UIDColumn}, false)
        Me.Relations.Add(Me.relationResourcesResourceRates)
        Me.relationResourcesResourceAvailabilities = New Global.System.Data.DataRelation("ResourcesResourceAvailabilities", New Global.System.Data.DataColumn() {Me.tableResources.RES_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableResourceAvailabilities.RES_UIDColumn}, false)
        Me.Relations.Add(Me.relationResourcesResourceAvailabilities)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResources() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResourceCustomFields() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCalendarExceptions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResourceRates() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResourceAvailabilities() As Boolean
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
        Dim ds As ResourceDataSet = New ResourceDataSet()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ResourcesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnRES_UID As Global.System.Data.DataColumn
        
        Private columnRES_ID As Global.System.Data.DataColumn
        
        Private columnRES_TYPE As Global.System.Data.DataColumn
        
        Private columnRES_HAS_NOTES As Global.System.Data.DataColumn
        
        Private columnRES_CAN_LEVEL As Global.System.Data.DataColumn
        
        Private columnRES_ACCRUE_AT As Global.System.Data.DataColumn
        
        Private columnRES_BOOKING_TYPE As Global.System.Data.DataColumn
        
        Private columnRES_NAME As Global.System.Data.DataColumn
        
        Private columnRES_INITIALS As Global.System.Data.DataColumn
        
        Private columnRES_PHONETICS As Global.System.Data.DataColumn
        
        Private columnRES_MATERIAL_LABEL As Global.System.Data.DataColumn
        
        Private columnRES_RTF_NOTES As Global.System.Data.DataColumn
        
        Private columnWRES_ACCOUNT As Global.System.Data.DataColumn
        
        Private columnRES_IS_WINDOWS_USER As Global.System.Data.DataColumn
        
        Private columnWRES_EMAIL As Global.System.Data.DataColumn
        
        Private columnWRES_EMAIL_LANGUAGE As Global.System.Data.DataColumn
        
        Private columnRES_CHECKOUTBY As Global.System.Data.DataColumn
        
        Private columnRES_CHECKOUTDATE As Global.System.Data.DataColumn
        
        Private columnRES_HYPERLINK_FRIENDLY_NAME As Global.System.Data.DataColumn
        
        Private columnRES_HYPERLINK_ADDRESS As Global.System.Data.DataColumn
        
        Private columnRES_HYPERLINK_SUB_ADDRESS As Global.System.Data.DataColumn
        
        Private columnRES_CODE As Global.System.Data.DataColumn
        
        Private columnRES_GROUP As Global.System.Data.DataColumn
        
        Private columnRES_EXTERNAL_ID As Global.System.Data.DataColumn
        
        Private columnRES_TIMESHEET_MGR_UID As Global.System.Data.DataColumn
        
        Private columnRES_DEF_ASSN_OWNER As Global.System.Data.DataColumn
        
        Private columnRES_HIRE_DATE As Global.System.Data.DataColumn
        
        Private columnRES_TERMINATION_DATE As Global.System.Data.DataColumn
        
        Private columnRES_IS_TEAM As Global.System.Data.DataColumn
        
        Private columnRES_COST_CENTER As Global.System.Data.DataColumn
        
        Private columnRES_NOTES As Global.System.Data.DataColumn
        
        Private columnBaseCalendarUniqueId As Global.System.Data.DataColumn
        
        Private columnCREATED_DATE As Global.System.Data.DataColumn
        
        Private columnMOD_DATE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Resources"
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
        Public ReadOnly Property RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HAS_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HAS_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_CAN_LEVELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_CAN_LEVEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ACCRUE_ATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ACCRUE_AT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_BOOKING_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_BOOKING_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_INITIALSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_INITIALS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_PHONETICSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_PHONETICS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_MATERIAL_LABELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_MATERIAL_LABEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_RTF_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_RTF_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WRES_ACCOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWRES_ACCOUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_IS_WINDOWS_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_IS_WINDOWS_USER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WRES_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWRES_EMAIL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WRES_EMAIL_LANGUAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWRES_EMAIL_LANGUAGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_CHECKOUTBYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_CHECKOUTBY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_CHECKOUTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_CHECKOUTDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HYPERLINK_FRIENDLY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HYPERLINK_FRIENDLY_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HYPERLINK_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HYPERLINK_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HYPERLINK_SUB_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HYPERLINK_SUB_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_GROUPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_GROUP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_EXTERNAL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_EXTERNAL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_TIMESHEET_MGR_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_TIMESHEET_MGR_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_DEF_ASSN_OWNERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_DEF_ASSN_OWNER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HIRE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HIRE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_TERMINATION_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_TERMINATION_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_IS_TEAMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_IS_TEAM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_COST_CENTERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_COST_CENTER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BaseCalendarUniqueIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseCalendarUniqueId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CREATED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCREATED_DATE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResourcesRow
            Get
                Return CType(Me.Rows(index),ResourcesRow)
            End Get
        End Property
        
        Public Event ResourcesRowChanging As ResourcesRowChangeEventHandler
        
        Public Event ResourcesRowChanged As ResourcesRowChangeEventHandler
        
        Public Event ResourcesRowDeleting As ResourcesRowChangeEventHandler
        
        Public Event ResourcesRowDeleted As ResourcesRowChangeEventHandler
        
    End Class
    
End Class
