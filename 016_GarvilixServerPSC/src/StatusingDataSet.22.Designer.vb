Option Strict Off
Option Explicit On

' Head of the split StatusingDataSet (constructor, tables, InitClass/InitVars) and the members the
' numbered pieces lack (the first half of AssignmentsDataTable, the rest of AssignmentsRow).

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAssignments As AssignmentsDataTable
    
    Private tableTasks As TasksDataTable
    
    Private tableProjects As ProjectsDataTable
    
    Private tableResources As ResourcesDataTable
    
    Private tableCalendars As CalendarsDataTable
    
    Private tableLocalBaseCalendars As LocalBaseCalendarsDataTable
    
    Private tableTaskCustomFields As TaskCustomFieldsDataTable
    
    Private tableAssnCustomFields As AssnCustomFieldsDataTable
    
    Private tableResourceCustomFields As ResourceCustomFieldsDataTable
    
    Private tableLocalCustomFieldMetadata As LocalCustomFieldMetadataDataTable
    
    Private tableEnterpriseCustomFieldMetadata As EnterpriseCustomFieldMetadataDataTable
    
    Private tableLocalLookupTableFullValues As LocalLookupTableFullValuesDataTable
    
    Private tableEnterpriseLookupTableFullValues As EnterpriseLookupTableFullValuesDataTable
    
    Private tableGroupedFieldAccessInfo As GroupedFieldAccessInfoDataTable
    
    Private tableEnterpriseCustomFieldAccessInfo As EnterpriseCustomFieldAccessInfoDataTable
    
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Assignments() As AssignmentsDataTable
        Get
            Return Me.tableAssignments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tasks() As TasksDataTable
        Get
            Return Me.tableTasks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Projects() As ProjectsDataTable
        Get
            Return Me.tableProjects
        End Get
    End Property
    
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
    Public ReadOnly Property Calendars() As CalendarsDataTable
        Get
            Return Me.tableCalendars
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LocalBaseCalendars() As LocalBaseCalendarsDataTable
        Get
            Return Me.tableLocalBaseCalendars
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TaskCustomFields() As TaskCustomFieldsDataTable
        Get
            Return Me.tableTaskCustomFields
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AssnCustomFields() As AssnCustomFieldsDataTable
        Get
            Return Me.tableAssnCustomFields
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
    Public ReadOnly Property LocalCustomFieldMetadata() As LocalCustomFieldMetadataDataTable
        Get
            Return Me.tableLocalCustomFieldMetadata
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EnterpriseCustomFieldMetadata() As EnterpriseCustomFieldMetadataDataTable
        Get
            Return Me.tableEnterpriseCustomFieldMetadata
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LocalLookupTableFullValues() As LocalLookupTableFullValuesDataTable
        Get
            Return Me.tableLocalLookupTableFullValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EnterpriseLookupTableFullValues() As EnterpriseLookupTableFullValuesDataTable
        Get
            Return Me.tableEnterpriseLookupTableFullValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GroupedFieldAccessInfo() As GroupedFieldAccessInfoDataTable
        Get
            Return Me.tableGroupedFieldAccessInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EnterpriseCustomFieldAccessInfo() As EnterpriseCustomFieldAccessInfoDataTable
        Get
            Return Me.tableEnterpriseCustomFieldAccessInfo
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As StatusingDataSet = CType(MyBase.Clone,StatusingDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Assignments")) Is Nothing) Then
                MyBase.Tables.Add(New AssignmentsDataTable(ds.Tables("Assignments")))
            End If
            If (Not (ds.Tables("Tasks")) Is Nothing) Then
                MyBase.Tables.Add(New TasksDataTable(ds.Tables("Tasks")))
            End If
            If (Not (ds.Tables("Projects")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectsDataTable(ds.Tables("Projects")))
            End If
            If (Not (ds.Tables("Resources")) Is Nothing) Then
                MyBase.Tables.Add(New ResourcesDataTable(ds.Tables("Resources")))
            End If
            If (Not (ds.Tables("Calendars")) Is Nothing) Then
                MyBase.Tables.Add(New CalendarsDataTable(ds.Tables("Calendars")))
            End If
            If (Not (ds.Tables("LocalBaseCalendars")) Is Nothing) Then
                MyBase.Tables.Add(New LocalBaseCalendarsDataTable(ds.Tables("LocalBaseCalendars")))
            End If
            If (Not (ds.Tables("TaskCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New TaskCustomFieldsDataTable(ds.Tables("TaskCustomFields")))
            End If
            If (Not (ds.Tables("AssnCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New AssnCustomFieldsDataTable(ds.Tables("AssnCustomFields")))
            End If
            If (Not (ds.Tables("ResourceCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceCustomFieldsDataTable(ds.Tables("ResourceCustomFields")))
            End If
            If (Not (ds.Tables("LocalCustomFieldMetadata")) Is Nothing) Then
                MyBase.Tables.Add(New LocalCustomFieldMetadataDataTable(ds.Tables("LocalCustomFieldMetadata")))
            End If
            If (Not (ds.Tables("EnterpriseCustomFieldMetadata")) Is Nothing) Then
                MyBase.Tables.Add(New EnterpriseCustomFieldMetadataDataTable(ds.Tables("EnterpriseCustomFieldMetadata")))
            End If
            If (Not (ds.Tables("LocalLookupTableFullValues")) Is Nothing) Then
                MyBase.Tables.Add(New LocalLookupTableFullValuesDataTable(ds.Tables("LocalLookupTableFullValues")))
            End If
            If (Not (ds.Tables("EnterpriseLookupTableFullValues")) Is Nothing) Then
                MyBase.Tables.Add(New EnterpriseLookupTableFullValuesDataTable(ds.Tables("EnterpriseLookupTableFullValues")))
            End If
            If (Not (ds.Tables("GroupedFieldAccessInfo")) Is Nothing) Then
                MyBase.Tables.Add(New GroupedFieldAccessInfoDataTable(ds.Tables("GroupedFieldAccessInfo")))
            End If
            If (Not (ds.Tables("EnterpriseCustomFieldAccessInfo")) Is Nothing) Then
                MyBase.Tables.Add(New EnterpriseCustomFieldAccessInfoDataTable(ds.Tables("EnterpriseCustomFieldAccessInfo")))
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
        Me.tableAssignments = CType(MyBase.Tables("Assignments"),AssignmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssignments) Is Nothing) Then
                Me.tableAssignments.InitVars
            End If
        End If
        Me.tableTasks = CType(MyBase.Tables("Tasks"),TasksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTasks) Is Nothing) Then
                Me.tableTasks.InitVars
            End If
        End If
        Me.tableProjects = CType(MyBase.Tables("Projects"),ProjectsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProjects) Is Nothing) Then
                Me.tableProjects.InitVars
            End If
        End If
        Me.tableResources = CType(MyBase.Tables("Resources"),ResourcesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResources) Is Nothing) Then
                Me.tableResources.InitVars
            End If
        End If
        Me.tableCalendars = CType(MyBase.Tables("Calendars"),CalendarsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCalendars) Is Nothing) Then
                Me.tableCalendars.InitVars
            End If
        End If
        Me.tableLocalBaseCalendars = CType(MyBase.Tables("LocalBaseCalendars"),LocalBaseCalendarsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLocalBaseCalendars) Is Nothing) Then
                Me.tableLocalBaseCalendars.InitVars
            End If
        End If
        Me.tableTaskCustomFields = CType(MyBase.Tables("TaskCustomFields"),TaskCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTaskCustomFields) Is Nothing) Then
                Me.tableTaskCustomFields.InitVars
            End If
        End If
        Me.tableAssnCustomFields = CType(MyBase.Tables("AssnCustomFields"),AssnCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssnCustomFields) Is Nothing) Then
                Me.tableAssnCustomFields.InitVars
            End If
        End If
        Me.tableResourceCustomFields = CType(MyBase.Tables("ResourceCustomFields"),ResourceCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResourceCustomFields) Is Nothing) Then
                Me.tableResourceCustomFields.InitVars
            End If
        End If
        Me.tableLocalCustomFieldMetadata = CType(MyBase.Tables("LocalCustomFieldMetadata"),LocalCustomFieldMetadataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLocalCustomFieldMetadata) Is Nothing) Then
                Me.tableLocalCustomFieldMetadata.InitVars
            End If
        End If
        Me.tableEnterpriseCustomFieldMetadata = CType(MyBase.Tables("EnterpriseCustomFieldMetadata"),EnterpriseCustomFieldMetadataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnterpriseCustomFieldMetadata) Is Nothing) Then
                Me.tableEnterpriseCustomFieldMetadata.InitVars
            End If
        End If
        Me.tableLocalLookupTableFullValues = CType(MyBase.Tables("LocalLookupTableFullValues"),LocalLookupTableFullValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLocalLookupTableFullValues) Is Nothing) Then
                Me.tableLocalLookupTableFullValues.InitVars
            End If
        End If
        Me.tableEnterpriseLookupTableFullValues = CType(MyBase.Tables("EnterpriseLookupTableFullValues"),EnterpriseLookupTableFullValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnterpriseLookupTableFullValues) Is Nothing) Then
                Me.tableEnterpriseLookupTableFullValues.InitVars
            End If
        End If
        Me.tableGroupedFieldAccessInfo = CType(MyBase.Tables("GroupedFieldAccessInfo"),GroupedFieldAccessInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGroupedFieldAccessInfo) Is Nothing) Then
                Me.tableGroupedFieldAccessInfo.InitVars
            End If
        End If
        Me.tableEnterpriseCustomFieldAccessInfo = CType(MyBase.Tables("EnterpriseCustomFieldAccessInfo"),EnterpriseCustomFieldAccessInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnterpriseCustomFieldAccessInfo) Is Nothing) Then
                Me.tableEnterpriseCustomFieldAccessInfo.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "StatusingDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/StatusingDataSet/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAssignments = New AssignmentsDataTable()
        MyBase.Tables.Add(Me.tableAssignments)
        Me.tableTasks = New TasksDataTable()
        MyBase.Tables.Add(Me.tableTasks)
        Me.tableProjects = New ProjectsDataTable()
        MyBase.Tables.Add(Me.tableProjects)
        Me.tableResources = New ResourcesDataTable()
        MyBase.Tables.Add(Me.tableResources)
        Me.tableCalendars = New CalendarsDataTable()
        MyBase.Tables.Add(Me.tableCalendars)
        Me.tableLocalBaseCalendars = New LocalBaseCalendarsDataTable()
        MyBase.Tables.Add(Me.tableLocalBaseCalendars)
        Me.tableTaskCustomFields = New TaskCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableTaskCustomFields)
        Me.tableAssnCustomFields = New AssnCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableAssnCustomFields)
        Me.tableResourceCustomFields = New ResourceCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableResourceCustomFields)
        Me.tableLocalCustomFieldMetadata = New LocalCustomFieldMetadataDataTable()
        MyBase.Tables.Add(Me.tableLocalCustomFieldMetadata)
        Me.tableEnterpriseCustomFieldMetadata = New EnterpriseCustomFieldMetadataDataTable()
        MyBase.Tables.Add(Me.tableEnterpriseCustomFieldMetadata)
        Me.tableLocalLookupTableFullValues = New LocalLookupTableFullValuesDataTable()
        MyBase.Tables.Add(Me.tableLocalLookupTableFullValues)
        Me.tableEnterpriseLookupTableFullValues = New EnterpriseLookupTableFullValuesDataTable()
        MyBase.Tables.Add(Me.tableEnterpriseLookupTableFullValues)
        Me.tableGroupedFieldAccessInfo = New GroupedFieldAccessInfoDataTable()
        MyBase.Tables.Add(Me.tableGroupedFieldAccessInfo)
        Me.tableEnterpriseCustomFieldAccessInfo = New EnterpriseCustomFieldAccessInfoDataTable()
        MyBase.Tables.Add(Me.tableEnterpriseCustomFieldAccessInfo)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As StatusingDataSet = New StatusingDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If Not xs.Contains(dsSchema.TargetNamespace) Then
            xs.Add(dsSchema)
        End If
        Return type
    End Function
    
    Partial Public Class AssignmentsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTASK_NAME As Global.System.Data.DataColumn
        
        Private columnRES_UID As Global.System.Data.DataColumn
        
        Private columnWRES_UID_MANAGER As Global.System.Data.DataColumn
        
        Private columnRES_UID_OWNER As Global.System.Data.DataColumn
        
        Private columnTASK_UID As Global.System.Data.DataColumn
        
        Private columnASSN_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REG_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REM_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REM_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_START_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_FINISH_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_STOP_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_RESUME_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_START As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_FINISH As Global.System.Data.DataColumn
        
        Private columnASSN_DELAY As Global.System.Data.DataColumn
        
        Private columnASSN_COST As Global.System.Data.DataColumn
        
        Private columnASSN_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_REM_COST As Global.System.Data.DataColumn
        
        Private columnASSN_REM_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_BUDGET_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_BUDGET_COST As Global.System.Data.DataColumn
        
        Private columnASSN_CONTOUR_DATA As Global.System.Data.DataColumn
        
        Private columnWASSN_DELEG_PENDING As Global.System.Data.DataColumn
        
        Private columnASSN_TASK_MANAGEMENT_FLAGS As Global.System.Data.DataColumn
        
        Private columnWASSN_UPDATE_TRACKING_MODE As Global.System.Data.DataColumn
        
        Private columnASSN_PCT_WORK_COMPLETE As Global.System.Data.DataColumn
        
        Private columnASSN_UNITS As Global.System.Data.DataColumn
        
        Private columnASSN_LEVELING_DELAY As Global.System.Data.DataColumn
        
        Private columnASSN_COST_RATE_TABLE As Global.System.Data.DataColumn
        
        Private columnWASSN_SEND_UPDATE_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_IS_CONFIRMED As Global.System.Data.DataColumn
        
        Private columnASSN_COST_IS_VALID As Global.System.Data.DataColumn
        
        Private columnWASSN_DELETED_IN_PROJ As Global.System.Data.DataColumn
        
        Private columnWASSN_IS_NEW_ASSN As Global.System.Data.DataColumn
        
        Private columnASSN_RESPONSE_PENDING As Global.System.Data.DataColumn
        
        Private columnWASSN_ACTUALS_PENDING As Global.System.Data.DataColumn
        
        Private columnWASSN_SEND_UPDATE_NEEDED As Global.System.Data.DataColumn
        
        Private columnWASSN_COMMENTS As Global.System.Data.DataColumn
        
        Private columnWASSN_MGR_UPDATED As Global.System.Data.DataColumn
        
        Private columnWASSN_UPDATE_CONFLICT As Global.System.Data.DataColumn
        
        Private columnWASSN_REMOVED_BY_RES As Global.System.Data.DataColumn
        
        Private columnWASSN_LOCKDOWN_BY_MANAGER As Global.System.Data.DataColumn
        
        Private columnASSN_IS_CONFIRMED1 As Global.System.Data.DataColumn
        
        Private columnASSN_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_NAME As Global.System.Data.DataColumn
        
        Private columnTASK_IS_SUMMARY As Global.System.Data.DataColumn
        
        Private columnPROJ_TYPE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Assignments"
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
        Public ReadOnly Property TASK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WRES_UID_MANAGERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWRES_UID_MANAGER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_UID_OWNERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID_OWNER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REG_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REG_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_START_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_START_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_FINISH_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_FINISH_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_STOP_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_STOP_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_RESUME_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_RESUME_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_DELAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_DELAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_BUDGET_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_BUDGET_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_BUDGET_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_BUDGET_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_CONTOUR_DATAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_CONTOUR_DATA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_DELEG_PENDINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_DELEG_PENDING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_TASK_MANAGEMENT_FLAGSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_TASK_MANAGEMENT_FLAGS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_UPDATE_TRACKING_MODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_UPDATE_TRACKING_MODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_PCT_WORK_COMPLETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_PCT_WORK_COMPLETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_UNITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_UNITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_LEVELING_DELAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_LEVELING_DELAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COST_RATE_TABLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST_RATE_TABLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_SEND_UPDATE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_SEND_UPDATE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_IS_CONFIRMEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_IS_CONFIRMED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COST_IS_VALIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST_IS_VALID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_DELETED_IN_PROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_DELETED_IN_PROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_IS_NEW_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_IS_NEW_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_RESPONSE_PENDINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_RESPONSE_PENDING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_ACTUALS_PENDINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_ACTUALS_PENDING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_SEND_UPDATE_NEEDEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_SEND_UPDATE_NEEDED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_COMMENTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_MGR_UPDATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_MGR_UPDATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_UPDATE_CONFLICTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_UPDATE_CONFLICT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_REMOVED_BY_RESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_REMOVED_BY_RES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_LOCKDOWN_BY_MANAGERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_LOCKDOWN_BY_MANAGER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_IS_CONFIRMED1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_IS_CONFIRMED1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_SUMMARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_SUMMARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_TYPE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AssignmentsRow
            Get
                Return CType(Me.Rows(index),AssignmentsRow)
            End Get
        End Property
        
        Public Event AssignmentsRowChanging As AssignmentsRowChangeEventHandler
        
        Public Event AssignmentsRowChanged As AssignmentsRowChangeEventHandler
        
        Public Event AssignmentsRowDeleting As AssignmentsRowChangeEventHandler
        
        Public Event AssignmentsRowDeleted As AssignmentsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAssignmentsRow(ByVal row As AssignmentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByASSN_UID(ByVal ASSN_UID As System.Guid) As AssignmentsRow
            Return CType(Me.Rows.Find(New Object() {ASSN_UID}),AssignmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AssignmentsDataTable = CType(MyBase.Clone,AssignmentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AssignmentsDataTable()
        End Function
    End Class
    
    Partial Public Class AssignmentsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_OVT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_OVT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_OVT_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_OVT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_OVT_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_START_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_START_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_START_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_START_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_FINISH_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_FINISH_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_FINISH_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_FINISH_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_STOP_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_STOP_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_STOP_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_STOP_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_RESUME_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_RESUME_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_RESUME_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_RESUME_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_START' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_FINISH' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_DELAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_DELAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_DELAY' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_DELAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_OVT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_OVT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_OVT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_OVT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_OVT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_OVT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_OVT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_OVT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_BUDGET_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_BUDGET_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BUDGET_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_BUDGET_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_BUDGET_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_BUDGET_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BUDGET_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_BUDGET_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_CONTOUR_DATA() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_CONTOUR_DATA' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_DELEG_PENDING() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_DELEG_PENDINGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_DELEG_PENDING' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_DELEG_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_TASK_MANAGEMENT_FLAGS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_TASK_MANAGEMENT_FLAGSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_TASK_MANAGEMENT_FLAGS' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_TASK_MANAGEMENT_FLAGSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_UPDATE_TRACKING_MODE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_UPDATE_TRACKING_MODE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_PCT_WORK_COMPLETE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_PCT_WORK_COMPLETE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UNITS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_UNITSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_UNITS' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_UNITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_LEVELING_DELAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_LEVELING_DELAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_LEVELING_DELAY' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_LEVELING_DELAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST_RATE_TABLE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST_RATE_TABLE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_SEND_UPDATE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_SEND_UPDATE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_SEND_UPDATE_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_SEND_UPDATE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_IS_CONFIRMED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_IS_CONFIRMED' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST_IS_VALID() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_COST_IS_VALIDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST_IS_VALID' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_COST_IS_VALIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_DELETED_IN_PROJ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_DELETED_IN_PROJ' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_IS_NEW_ASSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_IS_NEW_ASSN' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_RESPONSE_PENDING() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_RESPONSE_PENDINGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_RESPONSE_PENDING' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_RESPONSE_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_ACTUALS_PENDING() As Byte
            Get
                Return CType(Me(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn),Byte)
            End Get
            Set
                Me(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_SEND_UPDATE_NEEDED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_SEND_UPDATE_NEEDED' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_COMMENTS' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_MGR_UPDATED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_MGR_UPDATEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_MGR_UPDATED' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_MGR_UPDATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_UPDATE_CONFLICT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_UPDATE_CONFLICT' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_REMOVED_BY_RES() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_REMOVED_BY_RESColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_REMOVED_BY_RES' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_REMOVED_BY_RESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_LOCKDOWN_BY_MANAGER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_LOCKDOWN_BY_MANAGERColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_LOCKDOWN_BY_MANAGER' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_LOCKDOWN_BY_MANAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_IS_CONFIRMED1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_IS_CONFIRMED1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_IS_CONFIRMED1' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_IS_CONFIRMED1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignments.ASSN_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignments.ASSN_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignments.PROJ_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignments.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.PROJ_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_NAME' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.PROJ_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_SUMMARY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.TASK_IS_SUMMARYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_SUMMARY' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.TASK_IS_SUMMARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_TYPE() As Integer
            Get
                Return CType(Me(Me.tableAssignments.PROJ_TYPEColumn),Integer)
            End Get
            Set
                Me(Me.tableAssignments.PROJ_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_NAMENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.TASK_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_NAMENull()
            Me(Me.tableAssignments.TASK_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_UID_OWNERNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.RES_UID_OWNERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_UID_OWNERNull()
            Me(Me.tableAssignments.RES_UID_OWNERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_WORKNull()
            Me(Me.tableAssignments.ASSN_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REG_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REG_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REG_WORKNull()
            Me(Me.tableAssignments.ASSN_REG_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_OVT_WORKNull()
            Me(Me.tableAssignments.ASSN_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_WORKNull()
            Me(Me.tableAssignments.ASSN_REM_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_OVT_WORKNull()
            Me(Me.tableAssignments.ASSN_REM_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_WORKNull()
            Me(Me.tableAssignments.ASSN_ACT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_OVT_WORKNull()
            Me(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_START_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_START_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_START_DATENull()
            Me(Me.tableAssignments.ASSN_START_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_FINISH_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_FINISH_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_FINISH_DATENull()
            Me(Me.tableAssignments.ASSN_FINISH_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_STOP_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_STOP_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_STOP_DATENull()
            Me(Me.tableAssignments.ASSN_STOP_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_RESUME_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_RESUME_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_RESUME_DATENull()
            Me(Me.tableAssignments.ASSN_RESUME_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_STARTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_STARTNull()
            Me(Me.tableAssignments.ASSN_ACT_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_FINISHNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_FINISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_FINISHNull()
            Me(Me.tableAssignments.ASSN_ACT_FINISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_DELAYNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_DELAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_DELAYNull()
            Me(Me.tableAssignments.ASSN_DELAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_COSTNull()
            Me(Me.tableAssignments.ASSN_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_OVT_COSTNull()
            Me(Me.tableAssignments.ASSN_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_COSTNull()
            Me(Me.tableAssignments.ASSN_REM_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_OVT_COSTNull()
            Me(Me.tableAssignments.ASSN_REM_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_COSTNull()
            Me(Me.tableAssignments.ASSN_ACT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_OVT_COSTNull()
            Me(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_BUDGET_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_BUDGET_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_BUDGET_WORKNull()
            Me(Me.tableAssignments.ASSN_BUDGET_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_BUDGET_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_BUDGET_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_BUDGET_COSTNull()
            Me(Me.tableAssignments.ASSN_BUDGET_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_CONTOUR_DATANull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_CONTOUR_DATAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_CONTOUR_DATANull()
            Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_DELEG_PENDINGNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_DELEG_PENDINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_DELEG_PENDINGNull()
            Me(Me.tableAssignments.WASSN_DELEG_PENDINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_TASK_MANAGEMENT_FLAGSNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_TASK_MANAGEMENT_FLAGSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_TASK_MANAGEMENT_FLAGSNull()
            Me(Me.tableAssignments.ASSN_TASK_MANAGEMENT_FLAGSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_UPDATE_TRACKING_MODENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_UPDATE_TRACKING_MODENull()
            Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_PCT_WORK_COMPLETENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_PCT_WORK_COMPLETENull()
            Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_UNITSNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_UNITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_UNITSNull()
            Me(Me.tableAssignments.ASSN_UNITSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_LEVELING_DELAYNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_LEVELING_DELAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_LEVELING_DELAYNull()
            Me(Me.tableAssignments.ASSN_LEVELING_DELAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_COST_RATE_TABLENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_COST_RATE_TABLENull()
            Me(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_SEND_UPDATE_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_SEND_UPDATE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_SEND_UPDATE_DATENull()
            Me(Me.tableAssignments.WASSN_SEND_UPDATE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_IS_CONFIRMEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_IS_CONFIRMEDNull()
            Me(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_COST_IS_VALIDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_COST_IS_VALIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_COST_IS_VALIDNull()
            Me(Me.tableAssignments.ASSN_COST_IS_VALIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_DELETED_IN_PROJNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_DELETED_IN_PROJNull()
            Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_IS_NEW_ASSNNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_IS_NEW_ASSNNull()
            Me(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_RESPONSE_PENDINGNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_RESPONSE_PENDINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_RESPONSE_PENDINGNull()
            Me(Me.tableAssignments.ASSN_RESPONSE_PENDINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_SEND_UPDATE_NEEDEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_SEND_UPDATE_NEEDEDNull()
            Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_COMMENTSNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_COMMENTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_COMMENTSNull()
            Me(Me.tableAssignments.WASSN_COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_MGR_UPDATEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_MGR_UPDATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_MGR_UPDATEDNull()
            Me(Me.tableAssignments.WASSN_MGR_UPDATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_UPDATE_CONFLICTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_UPDATE_CONFLICTNull()
            Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_REMOVED_BY_RESNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_REMOVED_BY_RESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_REMOVED_BY_RESNull()
            Me(Me.tableAssignments.WASSN_REMOVED_BY_RESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_LOCKDOWN_BY_MANAGERNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_LOCKDOWN_BY_MANAGERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_LOCKDOWN_BY_MANAGERNull()
            Me(Me.tableAssignments.WASSN_LOCKDOWN_BY_MANAGERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_IS_CONFIRMED1Null() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_IS_CONFIRMED1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_IS_CONFIRMED1Null()
            Me(Me.tableAssignments.ASSN_IS_CONFIRMED1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_NAMENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.PROJ_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_NAMENull()
            Me(Me.tableAssignments.PROJ_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_SUMMARYNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.TASK_IS_SUMMARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_SUMMARYNull()
            Me(Me.tableAssignments.TASK_IS_SUMMARYColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class TasksRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTasks = CType(Me.Table,TasksDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CAL_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableTasks.TASK_CAL_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CAL_UID' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.TASK_CAL_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTasks.TASK_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_WORK' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.TASK_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REG_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTasks.TASK_REG_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REG_WORK' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.TASK_REG_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_OVT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTasks.TASK_OVT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_OVT_WORK' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.TASK_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REM_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTasks.TASK_REM_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REM_WORK' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.TASK_REM_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REM_OVT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTasks.TASK_REM_OVT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REM_OVT_WORK' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.TASK_REM_OVT_WORKColumn) = value
            End Set
        End Property
    End Class
End Class
