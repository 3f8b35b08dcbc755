Option Strict Off
Option Explicit On

' Head of the split ProjectDataSet (constructor, tables, InitClass/InitVars), ProjectDataTable,
' ProjectResourceDataTable and the members the numbered pieces lack.

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableProject As ProjectDataTable
    
    Private tableTask As TaskDataTable
    
    Private tableProjectResource As ProjectResourceDataTable
    
    Private tableAssignment As AssignmentDataTable
    
    Private tableDependency As DependencyDataTable
    
    Private tableProjectCustomFields As ProjectCustomFieldsDataTable
    
    Private tableTaskCustomFields As TaskCustomFieldsDataTable
    
    Private tableProjectResourceCustomFields As ProjectResourceCustomFieldsDataTable
    
    Private tableAssignmentCustomFields As AssignmentCustomFieldsDataTable
    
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
    Public ReadOnly Property Project() As ProjectDataTable
        Get
            Return Me.tableProject
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Task() As TaskDataTable
        Get
            Return Me.tableTask
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProjectResource() As ProjectResourceDataTable
        Get
            Return Me.tableProjectResource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Assignment() As AssignmentDataTable
        Get
            Return Me.tableAssignment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Dependency() As DependencyDataTable
        Get
            Return Me.tableDependency
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProjectCustomFields() As ProjectCustomFieldsDataTable
        Get
            Return Me.tableProjectCustomFields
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
    Public ReadOnly Property ProjectResourceCustomFields() As ProjectResourceCustomFieldsDataTable
        Get
            Return Me.tableProjectResourceCustomFields
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AssignmentCustomFields() As AssignmentCustomFieldsDataTable
        Get
            Return Me.tableAssignmentCustomFields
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
        Dim cln As ProjectDataSet = CType(MyBase.Clone,ProjectDataSet)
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
            If (Not (ds.Tables("Project")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectDataTable(ds.Tables("Project")))
            End If
            If (Not (ds.Tables("Task")) Is Nothing) Then
                MyBase.Tables.Add(New TaskDataTable(ds.Tables("Task")))
            End If
            If (Not (ds.Tables("ProjectResource")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectResourceDataTable(ds.Tables("ProjectResource")))
            End If
            If (Not (ds.Tables("Assignment")) Is Nothing) Then
                MyBase.Tables.Add(New AssignmentDataTable(ds.Tables("Assignment")))
            End If
            If (Not (ds.Tables("Dependency")) Is Nothing) Then
                MyBase.Tables.Add(New DependencyDataTable(ds.Tables("Dependency")))
            End If
            If (Not (ds.Tables("ProjectCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectCustomFieldsDataTable(ds.Tables("ProjectCustomFields")))
            End If
            If (Not (ds.Tables("TaskCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New TaskCustomFieldsDataTable(ds.Tables("TaskCustomFields")))
            End If
            If (Not (ds.Tables("ProjectResourceCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectResourceCustomFieldsDataTable(ds.Tables("ProjectResourceCustomFields")))
            End If
            If (Not (ds.Tables("AssignmentCustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New AssignmentCustomFieldsDataTable(ds.Tables("AssignmentCustomFields")))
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
        Me.tableProject = CType(MyBase.Tables("Project"),ProjectDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProject) Is Nothing) Then
                Me.tableProject.InitVars
            End If
        End If
        Me.tableTask = CType(MyBase.Tables("Task"),TaskDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTask) Is Nothing) Then
                Me.tableTask.InitVars
            End If
        End If
        Me.tableProjectResource = CType(MyBase.Tables("ProjectResource"),ProjectResourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProjectResource) Is Nothing) Then
                Me.tableProjectResource.InitVars
            End If
        End If
        Me.tableAssignment = CType(MyBase.Tables("Assignment"),AssignmentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssignment) Is Nothing) Then
                Me.tableAssignment.InitVars
            End If
        End If
        Me.tableDependency = CType(MyBase.Tables("Dependency"),DependencyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDependency) Is Nothing) Then
                Me.tableDependency.InitVars
            End If
        End If
        Me.tableProjectCustomFields = CType(MyBase.Tables("ProjectCustomFields"),ProjectCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProjectCustomFields) Is Nothing) Then
                Me.tableProjectCustomFields.InitVars
            End If
        End If
        Me.tableTaskCustomFields = CType(MyBase.Tables("TaskCustomFields"),TaskCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTaskCustomFields) Is Nothing) Then
                Me.tableTaskCustomFields.InitVars
            End If
        End If
        Me.tableProjectResourceCustomFields = CType(MyBase.Tables("ProjectResourceCustomFields"),ProjectResourceCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProjectResourceCustomFields) Is Nothing) Then
                Me.tableProjectResourceCustomFields.InitVars
            End If
        End If
        Me.tableAssignmentCustomFields = CType(MyBase.Tables("AssignmentCustomFields"),AssignmentCustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssignmentCustomFields) Is Nothing) Then
                Me.tableAssignmentCustomFields.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ProjectDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ProjectDataSet/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProject = New ProjectDataTable()
        MyBase.Tables.Add(Me.tableProject)
        Me.tableTask = New TaskDataTable()
        MyBase.Tables.Add(Me.tableTask)
        Me.tableProjectResource = New ProjectResourceDataTable()
        MyBase.Tables.Add(Me.tableProjectResource)
        Me.tableAssignment = New AssignmentDataTable()
        MyBase.Tables.Add(Me.tableAssignment)
        Me.tableDependency = New DependencyDataTable()
        MyBase.Tables.Add(Me.tableDependency)
        Me.tableProjectCustomFields = New ProjectCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableProjectCustomFields)
        Me.tableTaskCustomFields = New TaskCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableTaskCustomFields)
        Me.tableProjectResourceCustomFields = New ProjectResourceCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableProjectResourceCustomFields)
        Me.tableAssignmentCustomFields = New AssignmentCustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableAssignmentCustomFields)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ProjectDataSet = New ProjectDataSet()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable()>  _
    Partial Public Class ProjectDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnWPROJ_TRACKING_METHOD As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DUR_ENTRY_FMT As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_FINISH_DATE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_HONOR_CONSTRAINTS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MULT_CRITICAL_PATHS As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_SCHED_FROM As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_SPLIT_IN_PROGRESS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_SPREAD_ACT_COSTS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_SPREAD_PCT_COMP As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_START_DATE As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_STATUS_DATE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_TASK_UPDATES_RES As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_WORK_ENTRY_FMT As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_NEW_TASK_EST As Global.System.Data.DataColumn
        
        Private columnPROJ_PROTECTED_ACTUALS_SYNCH As Global.System.Data.DataColumn
        
        Private columnProjectOptionDefaultOvertimeRateFormat As Global.System.Data.DataColumn
        
        Private columnProjectOptionDefaultStandardRateFormat As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_FY_START_MONTH As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_FY_USE_START_YR As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MINUTES_PER_DAY As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MINUTES_PER_WEEK As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DAYS_PER_MONTH As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MOVE_ACTUAL_IF_LATER As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MOVE_ACTUAL_TO_STATUS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MOVE_REMAINING_IF_EARLIER As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MOVE_REMAINING_TO_STATUS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_SHOW_EST_DUR As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_WEEK_START_DAY As Global.System.Data.DataColumn
        
        Private columnWPROJ_ISSUE_LIST_NAME As Global.System.Data.DataColumn
        
        Private columnWPROJ_RISK_LIST_NAME As Global.System.Data.DataColumn
        
        Private columnWPROJ_STS_SUBWEB_NAME As Global.System.Data.DataColumn
        
        Private columnWSTS_SERVER_UID As Global.System.Data.DataColumn
        
        Private columnProjectOwnerID As Global.System.Data.DataColumn
        
        Private columnPROJ_CHECKOUTBY As Global.System.Data.DataColumn
        
        Private columnPROJ_CHECKOUTDATE As Global.System.Data.DataColumn
        
        Private columnPROJ_SESSION_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_SESSION_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPROJ_STALE_FLAGS As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_NAME As Global.System.Data.DataColumn
        
        Private columnPROJ_TYPE As Global.System.Data.DataColumn
        
        Private columnPROJ_PROP_AUTHOR As Global.System.Data.DataColumn
        
        Private columnCAL_UID As Global.System.Data.DataColumn
        
        Private columnCAL_NAME As Global.System.Data.DataColumn
        
        Private columnPROJ_PROP_CATEGORY As Global.System.Data.DataColumn
        
        Private columnPROJ_PROP_COMPANY As Global.System.Data.DataColumn
        
        Private columnPROJ_PROP_KEYWORDS As Global.System.Data.DataColumn
        
        Private columnPROJ_PROP_MANAGER As Global.System.Data.DataColumn
        
        Private columnPROJ_PROP_SUBJECT As Global.System.Data.DataColumn
        
        Private columnPROJ_PROP_TITLE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CALC_ACT_COSTS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CRITICAL_SLACK_LIMIT As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_DIGITS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_POSITION As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_SYMBOL As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_CODE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_CURRENT_DATE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_FINISH_TIME As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_FIX_COST_ACCRUAL As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_OVT_RATE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_STD_RATE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_START_TIME As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_TASK_TYPE As Global.System.Data.DataColumn
        
        Private columnWPROJ_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnWPROJ_LAST_PUB As Global.System.Data.DataColumn
        
        Private columnPROJ_LAST_SAVED As Global.System.Data.DataColumn
        
        Private columnCREATED_DATE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Project"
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
        Public ReadOnly Property WPROJ_TRACKING_METHODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWPROJ_TRACKING_METHOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DUR_ENTRY_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DUR_ENTRY_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_FINISH_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_FINISH_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_HONOR_CONSTRAINTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_HONOR_CONSTRAINTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MULT_CRITICAL_PATHSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MULT_CRITICAL_PATHS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_SCHED_FROMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_SCHED_FROM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_SPLIT_IN_PROGRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_SPLIT_IN_PROGRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_SPREAD_ACT_COSTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_SPREAD_ACT_COSTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_SPREAD_PCT_COMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_SPREAD_PCT_COMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_START_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_START_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_STATUS_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_STATUS_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_TASK_UPDATES_RESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_TASK_UPDATES_RES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_WORK_ENTRY_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_WORK_ENTRY_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_NEW_TASK_ESTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_NEW_TASK_EST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROTECTED_ACTUALS_SYNCHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROTECTED_ACTUALS_SYNCH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectOptionDefaultOvertimeRateFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectOptionDefaultOvertimeRateFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectOptionDefaultStandardRateFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectOptionDefaultStandardRateFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_FY_START_MONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_FY_START_MONTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_FY_USE_START_YRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_FY_USE_START_YR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MINUTES_PER_DAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MINUTES_PER_DAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MINUTES_PER_WEEKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MINUTES_PER_WEEK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DAYS_PER_MONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DAYS_PER_MONTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MOVE_ACTUAL_IF_LATERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MOVE_ACTUAL_IF_LATER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MOVE_ACTUAL_TO_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MOVE_ACTUAL_TO_STATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MOVE_REMAINING_IF_EARLIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MOVE_REMAINING_IF_EARLIER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MOVE_REMAINING_TO_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MOVE_REMAINING_TO_STATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_SHOW_EST_DURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_SHOW_EST_DUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_WEEK_START_DAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_WEEK_START_DAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WPROJ_ISSUE_LIST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWPROJ_ISSUE_LIST_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WPROJ_RISK_LIST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWPROJ_RISK_LIST_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WPROJ_STS_SUBWEB_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWPROJ_STS_SUBWEB_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WSTS_SERVER_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWSTS_SERVER_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectOwnerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectOwnerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_CHECKOUTBYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_CHECKOUTBY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_CHECKOUTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_CHECKOUTDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_SESSION_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_SESSION_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_SESSION_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_SESSION_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_STALE_FLAGSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_STALE_FLAGS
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
        Public ReadOnly Property PROJ_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROP_AUTHORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROP_AUTHOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROP_CATEGORYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROP_CATEGORY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROP_COMPANYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROP_COMPANY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROP_KEYWORDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROP_KEYWORDS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROP_MANAGERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROP_MANAGER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROP_SUBJECTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROP_SUBJECT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_PROP_TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_PROP_TITLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CALC_ACT_COSTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CALC_ACT_COSTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CRITICAL_SLACK_LIMITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CRITICAL_SLACK_LIMIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_DIGITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_DIGITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_POSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_POSITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_SYMBOLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_SYMBOL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_CURRENT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_CURRENT_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_FINISH_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_FINISH_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_FIX_COST_ACCRUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_OVT_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_OVT_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_STD_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_STD_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_START_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_START_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_TASK_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_TASK_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WPROJ_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWPROJ_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WPROJ_LAST_PUBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWPROJ_LAST_PUB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_LAST_SAVEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_LAST_SAVED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CREATED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCREATED_DATE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectRow
            Get
                Return CType(Me.Rows(index),ProjectRow)
            End Get
        End Property
        
        Public Event ProjectRowChanging As ProjectRowChangeEventHandler
        
        Public Event ProjectRowChanged As ProjectRowChangeEventHandler
        
        Public Event ProjectRowDeleting As ProjectRowChangeEventHandler
        
        Public Event ProjectRowDeleted As ProjectRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProjectRow(ByVal row As ProjectRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProjectDataTable = CType(MyBase.Clone,ProjectDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProjectDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWPROJ_TRACKING_METHOD = MyBase.Columns("WPROJ_TRACKING_METHOD")
            Me.columnPROJ_OPT_DUR_ENTRY_FMT = MyBase.Columns("PROJ_OPT_DUR_ENTRY_FMT")
            Me.columnPROJ_INFO_FINISH_DATE = MyBase.Columns("PROJ_INFO_FINISH_DATE")
            Me.columnPROJ_OPT_HONOR_CONSTRAINTS = MyBase.Columns("PROJ_OPT_HONOR_CONSTRAINTS")
            Me.columnPROJ_OPT_MULT_CRITICAL_PATHS = MyBase.Columns("PROJ_OPT_MULT_CRITICAL_PATHS")
            Me.columnPROJ_INFO_SCHED_FROM = MyBase.Columns("PROJ_INFO_SCHED_FROM")
            Me.columnPROJ_OPT_SPLIT_IN_PROGRESS = MyBase.Columns("PROJ_OPT_SPLIT_IN_PROGRESS")
            Me.columnPROJ_OPT_SPREAD_ACT_COSTS = MyBase.Columns("PROJ_OPT_SPREAD_ACT_COSTS")
            Me.columnPROJ_OPT_SPREAD_PCT_COMP = MyBase.Columns("PROJ_OPT_SPREAD_PCT_COMP")
            Me.columnPROJ_INFO_START_DATE = MyBase.Columns("PROJ_INFO_START_DATE")
            Me.columnPROJ_INFO_STATUS_DATE = MyBase.Columns("PROJ_INFO_STATUS_DATE")
            Me.columnPROJ_OPT_TASK_UPDATES_RES = MyBase.Columns("PROJ_OPT_TASK_UPDATES_RES")
            Me.columnPROJ_OPT_WORK_ENTRY_FMT = MyBase.Columns("PROJ_OPT_WORK_ENTRY_FMT")
            Me.columnPROJ_OPT_NEW_TASK_EST = MyBase.Columns("PROJ_OPT_NEW_TASK_EST")
            Me.columnPROJ_PROTECTED_ACTUALS_SYNCH = MyBase.Columns("PROJ_PROTECTED_ACTUALS_SYNCH")
            Me.columnProjectOptionDefaultOvertimeRateFormat = MyBase.Columns("ProjectOptionDefaultOvertimeRateFormat")
            Me.columnProjectOptionDefaultStandardRateFormat = MyBase.Columns("ProjectOptionDefaultStandardRateFormat")
            Me.columnPROJ_OPT_FY_START_MONTH = MyBase.Columns("PROJ_OPT_FY_START_MONTH")
            Me.columnPROJ_OPT_FY_USE_START_YR = MyBase.Columns("PROJ_OPT_FY_USE_START_YR")
            Me.columnPROJ_OPT_MINUTES_PER_DAY = MyBase.Columns("PROJ_OPT_MINUTES_PER_DAY")
            Me.columnPROJ_OPT_MINUTES_PER_WEEK = MyBase.Columns("PROJ_OPT_MINUTES_PER_WEEK")
            Me.columnPROJ_OPT_DAYS_PER_MONTH = MyBase.Columns("PROJ_OPT_DAYS_PER_MONTH")
            Me.columnPROJ_OPT_MOVE_ACTUAL_IF_LATER = MyBase.Columns("PROJ_OPT_MOVE_ACTUAL_IF_LATER")
            Me.columnPROJ_OPT_MOVE_ACTUAL_TO_STATUS = MyBase.Columns("PROJ_OPT_MOVE_ACTUAL_TO_STATUS")
            Me.columnPROJ_OPT_MOVE_REMAINING_IF_EARLIER = MyBase.Columns("PROJ_OPT_MOVE_REMAINING_IF_EARLIER")
            Me.columnPROJ_OPT_MOVE_REMAINING_TO_STATUS = MyBase.Columns("PROJ_OPT_MOVE_REMAINING_TO_STATUS")
            Me.columnPROJ_OPT_SHOW_EST_DUR = MyBase.Columns("PROJ_OPT_SHOW_EST_DUR")
            Me.columnPROJ_OPT_WEEK_START_DAY = MyBase.Columns("PROJ_OPT_WEEK_START_DAY")
            Me.columnWPROJ_ISSUE_LIST_NAME = MyBase.Columns("WPROJ_ISSUE_LIST_NAME")
            Me.columnWPROJ_RISK_LIST_NAME = MyBase.Columns("WPROJ_RISK_LIST_NAME")
            Me.columnWPROJ_STS_SUBWEB_NAME = MyBase.Columns("WPROJ_STS_SUBWEB_NAME")
            Me.columnWSTS_SERVER_UID = MyBase.Columns("WSTS_SERVER_UID")
            Me.columnProjectOwnerID = MyBase.Columns("ProjectOwnerID")
            Me.columnPROJ_CHECKOUTBY = MyBase.Columns("PROJ_CHECKOUTBY")
            Me.columnPROJ_CHECKOUTDATE = MyBase.Columns("PROJ_CHECKOUTDATE")
            Me.columnPROJ_SESSION_UID = MyBase.Columns("PROJ_SESSION_UID")
            Me.columnPROJ_SESSION_DESCRIPTION = MyBase.Columns("PROJ_SESSION_DESCRIPTION")
            Me.columnPROJ_STALE_FLAGS = MyBase.Columns("PROJ_STALE_FLAGS")
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnPROJ_NAME = MyBase.Columns("PROJ_NAME")
            Me.columnPROJ_TYPE = MyBase.Columns("PROJ_TYPE")
            Me.columnPROJ_PROP_AUTHOR = MyBase.Columns("PROJ_PROP_AUTHOR")
            Me.columnCAL_UID = MyBase.Columns("CAL_UID")
            Me.columnCAL_NAME = MyBase.Columns("CAL_NAME")
            Me.columnPROJ_PROP_CATEGORY = MyBase.Columns("PROJ_PROP_CATEGORY")
            Me.columnPROJ_PROP_COMPANY = MyBase.Columns("PROJ_PROP_COMPANY")
            Me.columnPROJ_PROP_KEYWORDS = MyBase.Columns("PROJ_PROP_KEYWORDS")
            Me.columnPROJ_PROP_MANAGER = MyBase.Columns("PROJ_PROP_MANAGER")
            Me.columnPROJ_PROP_SUBJECT = MyBase.Columns("PROJ_PROP_SUBJECT")
            Me.columnPROJ_PROP_TITLE = MyBase.Columns("PROJ_PROP_TITLE")
            Me.columnPROJ_OPT_CALC_ACT_COSTS = MyBase.Columns("PROJ_OPT_CALC_ACT_COSTS")
            Me.columnPROJ_OPT_CRITICAL_SLACK_LIMIT = MyBase.Columns("PROJ_OPT_CRITICAL_SLACK_LIMIT")
            Me.columnPROJ_OPT_CURRENCY_DIGITS = MyBase.Columns("PROJ_OPT_CURRENCY_DIGITS")
            Me.columnPROJ_OPT_CURRENCY_POSITION = MyBase.Columns("PROJ_OPT_CURRENCY_POSITION")
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = MyBase.Columns("PROJ_OPT_CURRENCY_SYMBOL")
            Me.columnPROJ_OPT_CURRENCY_CODE = MyBase.Columns("PROJ_OPT_CURRENCY_CODE")
            Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN = MyBase.Columns("PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN")
            Me.columnPROJ_INFO_CURRENT_DATE = MyBase.Columns("PROJ_INFO_CURRENT_DATE")
            Me.columnPROJ_OPT_DEF_FINISH_TIME = MyBase.Columns("PROJ_OPT_DEF_FINISH_TIME")
            Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL = MyBase.Columns("PROJ_OPT_DEF_FIX_COST_ACCRUAL")
            Me.columnPROJ_OPT_DEF_OVT_RATE = MyBase.Columns("PROJ_OPT_DEF_OVT_RATE")
            Me.columnPROJ_OPT_DEF_STD_RATE = MyBase.Columns("PROJ_OPT_DEF_STD_RATE")
            Me.columnPROJ_OPT_DEF_START_TIME = MyBase.Columns("PROJ_OPT_DEF_START_TIME")
            Me.columnPROJ_OPT_DEF_TASK_TYPE = MyBase.Columns("PROJ_OPT_DEF_TASK_TYPE")
            Me.columnWPROJ_DESCRIPTION = MyBase.Columns("WPROJ_DESCRIPTION")
            Me.columnWPROJ_LAST_PUB = MyBase.Columns("WPROJ_LAST_PUB")
            Me.columnPROJ_LAST_SAVED = MyBase.Columns("PROJ_LAST_SAVED")
            Me.columnCREATED_DATE = MyBase.Columns("CREATED_DATE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnWPROJ_TRACKING_METHOD = New Global.System.Data.DataColumn("WPROJ_TRACKING_METHOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWPROJ_TRACKING_METHOD)
            Me.columnPROJ_OPT_DUR_ENTRY_FMT = New Global.System.Data.DataColumn("PROJ_OPT_DUR_ENTRY_FMT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DUR_ENTRY_FMT)
            Me.columnPROJ_INFO_FINISH_DATE = New Global.System.Data.DataColumn("PROJ_INFO_FINISH_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_FINISH_DATE)
            Me.columnPROJ_OPT_HONOR_CONSTRAINTS = New Global.System.Data.DataColumn("PROJ_OPT_HONOR_CONSTRAINTS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_HONOR_CONSTRAINTS)
            Me.columnPROJ_OPT_MULT_CRITICAL_PATHS = New Global.System.Data.DataColumn("PROJ_OPT_MULT_CRITICAL_PATHS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MULT_CRITICAL_PATHS)
            Me.columnPROJ_INFO_SCHED_FROM = New Global.System.Data.DataColumn("PROJ_INFO_SCHED_FROM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_SCHED_FROM)
            Me.columnPROJ_OPT_SPLIT_IN_PROGRESS = New Global.System.Data.DataColumn("PROJ_OPT_SPLIT_IN_PROGRESS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_SPLIT_IN_PROGRESS)
            Me.columnPROJ_OPT_SPREAD_ACT_COSTS = New Global.System.Data.DataColumn("PROJ_OPT_SPREAD_ACT_COSTS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_SPREAD_ACT_COSTS)
            Me.columnPROJ_OPT_SPREAD_PCT_COMP = New Global.System.Data.DataColumn("PROJ_OPT_SPREAD_PCT_COMP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_SPREAD_PCT_COMP)
            Me.columnPROJ_INFO_START_DATE = New Global.System.Data.DataColumn("PROJ_INFO_START_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_START_DATE)
            Me.columnPROJ_INFO_STATUS_DATE = New Global.System.Data.DataColumn("PROJ_INFO_STATUS_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_STATUS_DATE)
            Me.columnPROJ_OPT_TASK_UPDATES_RES = New Global.System.Data.DataColumn("PROJ_OPT_TASK_UPDATES_RES", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_TASK_UPDATES_RES)
            Me.columnPROJ_OPT_WORK_ENTRY_FMT = New Global.System.Data.DataColumn("PROJ_OPT_WORK_ENTRY_FMT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_WORK_ENTRY_FMT)
            Me.columnPROJ_OPT_NEW_TASK_EST = New Global.System.Data.DataColumn("PROJ_OPT_NEW_TASK_EST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_NEW_TASK_EST)
            Me.columnPROJ_PROTECTED_ACTUALS_SYNCH = New Global.System.Data.DataColumn("PROJ_PROTECTED_ACTUALS_SYNCH", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROTECTED_ACTUALS_SYNCH)
            Me.columnProjectOptionDefaultOvertimeRateFormat = New Global.System.Data.DataColumn("ProjectOptionDefaultOvertimeRateFormat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectOptionDefaultOvertimeRateFormat)
            Me.columnProjectOptionDefaultStandardRateFormat = New Global.System.Data.DataColumn("ProjectOptionDefaultStandardRateFormat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectOptionDefaultStandardRateFormat)
            Me.columnPROJ_OPT_FY_START_MONTH = New Global.System.Data.DataColumn("PROJ_OPT_FY_START_MONTH", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_FY_START_MONTH)
            Me.columnPROJ_OPT_FY_USE_START_YR = New Global.System.Data.DataColumn("PROJ_OPT_FY_USE_START_YR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_FY_USE_START_YR)
            Me.columnPROJ_OPT_MINUTES_PER_DAY = New Global.System.Data.DataColumn("PROJ_OPT_MINUTES_PER_DAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MINUTES_PER_DAY)
            Me.columnPROJ_OPT_MINUTES_PER_WEEK = New Global.System.Data.DataColumn("PROJ_OPT_MINUTES_PER_WEEK", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MINUTES_PER_WEEK)
            Me.columnPROJ_OPT_DAYS_PER_MONTH = New Global.System.Data.DataColumn("PROJ_OPT_DAYS_PER_MONTH", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DAYS_PER_MONTH)
            Me.columnPROJ_OPT_MOVE_ACTUAL_IF_LATER = New Global.System.Data.DataColumn("PROJ_OPT_MOVE_ACTUAL_IF_LATER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MOVE_ACTUAL_IF_LATER)
            Me.columnPROJ_OPT_MOVE_ACTUAL_TO_STATUS = New Global.System.Data.DataColumn("PROJ_OPT_MOVE_ACTUAL_TO_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MOVE_ACTUAL_TO_STATUS)
            Me.columnPROJ_OPT_MOVE_REMAINING_IF_EARLIER = New Global.System.Data.DataColumn("PROJ_OPT_MOVE_REMAINING_IF_EARLIER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MOVE_REMAINING_IF_EARLIER)
            Me.columnPROJ_OPT_MOVE_REMAINING_TO_STATUS = New Global.System.Data.DataColumn("PROJ_OPT_MOVE_REMAINING_TO_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MOVE_REMAINING_TO_STATUS)
            Me.columnPROJ_OPT_SHOW_EST_DUR = New Global.System.Data.DataColumn("PROJ_OPT_SHOW_EST_DUR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_SHOW_EST_DUR)
            Me.columnPROJ_OPT_WEEK_START_DAY = New Global.System.Data.DataColumn("PROJ_OPT_WEEK_START_DAY", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_WEEK_START_DAY)
            Me.columnWPROJ_ISSUE_LIST_NAME = New Global.System.Data.DataColumn("WPROJ_ISSUE_LIST_NAME", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWPROJ_ISSUE_LIST_NAME)
            Me.columnWPROJ_RISK_LIST_NAME = New Global.System.Data.DataColumn("WPROJ_RISK_LIST_NAME", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWPROJ_RISK_LIST_NAME)
            Me.columnWPROJ_STS_SUBWEB_NAME = New Global.System.Data.DataColumn("WPROJ_STS_SUBWEB_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWPROJ_STS_SUBWEB_NAME)
            Me.columnWSTS_SERVER_UID = New Global.System.Data.DataColumn("WSTS_SERVER_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWSTS_SERVER_UID)
            Me.columnProjectOwnerID = New Global.System.Data.DataColumn("ProjectOwnerID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectOwnerID)
            Me.columnPROJ_CHECKOUTBY = New Global.System.Data.DataColumn("PROJ_CHECKOUTBY", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_CHECKOUTBY)
            Me.columnPROJ_CHECKOUTDATE = New Global.System.Data.DataColumn("PROJ_CHECKOUTDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_CHECKOUTDATE)
            Me.columnPROJ_SESSION_UID = New Global.System.Data.DataColumn("PROJ_SESSION_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_SESSION_UID)
            Me.columnPROJ_SESSION_DESCRIPTION = New Global.System.Data.DataColumn("PROJ_SESSION_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_SESSION_DESCRIPTION)
            Me.columnPROJ_STALE_FLAGS = New Global.System.Data.DataColumn("PROJ_STALE_FLAGS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_STALE_FLAGS)
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
            Me.columnPROJ_TYPE = New Global.System.Data.DataColumn("PROJ_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_TYPE)
            Me.columnPROJ_PROP_AUTHOR = New Global.System.Data.DataColumn("PROJ_PROP_AUTHOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROP_AUTHOR)
            Me.columnCAL_UID = New Global.System.Data.DataColumn("CAL_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_UID)
            Me.columnCAL_NAME = New Global.System.Data.DataColumn("CAL_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_NAME)
            Me.columnPROJ_PROP_CATEGORY = New Global.System.Data.DataColumn("PROJ_PROP_CATEGORY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROP_CATEGORY)
            Me.columnPROJ_PROP_COMPANY = New Global.System.Data.DataColumn("PROJ_PROP_COMPANY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROP_COMPANY)
            Me.columnPROJ_PROP_KEYWORDS = New Global.System.Data.DataColumn("PROJ_PROP_KEYWORDS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROP_KEYWORDS)
            Me.columnPROJ_PROP_MANAGER = New Global.System.Data.DataColumn("PROJ_PROP_MANAGER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROP_MANAGER)
            Me.columnPROJ_PROP_SUBJECT = New Global.System.Data.DataColumn("PROJ_PROP_SUBJECT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROP_SUBJECT)
            Me.columnPROJ_PROP_TITLE = New Global.System.Data.DataColumn("PROJ_PROP_TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_PROP_TITLE)
            Me.columnPROJ_OPT_CALC_ACT_COSTS = New Global.System.Data.DataColumn("PROJ_OPT_CALC_ACT_COSTS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CALC_ACT_COSTS)
            Me.columnPROJ_OPT_CRITICAL_SLACK_LIMIT = New Global.System.Data.DataColumn("PROJ_OPT_CRITICAL_SLACK_LIMIT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CRITICAL_SLACK_LIMIT)
            Me.columnPROJ_OPT_CURRENCY_DIGITS = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_DIGITS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_DIGITS)
            Me.columnPROJ_OPT_CURRENCY_POSITION = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_POSITION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_POSITION)
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_SYMBOL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_SYMBOL)
            Me.columnPROJ_OPT_CURRENCY_CODE = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_CODE)
            Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN = New Global.System.Data.DataColumn("PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN)
            Me.columnPROJ_INFO_CURRENT_DATE = New Global.System.Data.DataColumn("PROJ_INFO_CURRENT_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_CURRENT_DATE)
            Me.columnPROJ_OPT_DEF_FINISH_TIME = New Global.System.Data.DataColumn("PROJ_OPT_DEF_FINISH_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_FINISH_TIME)
            Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL = New Global.System.Data.DataColumn("PROJ_OPT_DEF_FIX_COST_ACCRUAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL)
            Me.columnPROJ_OPT_DEF_OVT_RATE = New Global.System.Data.DataColumn("PROJ_OPT_DEF_OVT_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_OVT_RATE)
            Me.columnPROJ_OPT_DEF_STD_RATE = New Global.System.Data.DataColumn("PROJ_OPT_DEF_STD_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_STD_RATE)
            Me.columnPROJ_OPT_DEF_START_TIME = New Global.System.Data.DataColumn("PROJ_OPT_DEF_START_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_START_TIME)
            Me.columnPROJ_OPT_DEF_TASK_TYPE = New Global.System.Data.DataColumn("PROJ_OPT_DEF_TASK_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_TASK_TYPE)
            Me.columnWPROJ_DESCRIPTION = New Global.System.Data.DataColumn("WPROJ_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWPROJ_DESCRIPTION)
            Me.columnWPROJ_LAST_PUB = New Global.System.Data.DataColumn("WPROJ_LAST_PUB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWPROJ_LAST_PUB)
            Me.columnPROJ_LAST_SAVED = New Global.System.Data.DataColumn("PROJ_LAST_SAVED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_LAST_SAVED)
            Me.columnCREATED_DATE = New Global.System.Data.DataColumn("CREATED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATED_DATE)
            Me.columnWPROJ_TRACKING_METHOD.AllowDBNull = false
            Me.columnPROJ_UID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProjectRow() As ProjectRow
            Return CType(Me.NewRow,ProjectRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProjectRowChangedEvent) Is Nothing) Then
                RaiseEvent ProjectRowChanged(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProjectRowChangingEvent) Is Nothing) Then
                RaiseEvent ProjectRowChanging(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProjectRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProjectRowDeleted(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProjectRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProjectRowDeleting(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProjectRow(ByVal row As ProjectRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Partial Public Class ProjectRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_SHOW_EST_DURNull()
            Me(Me.tableProject.PROJ_OPT_SHOW_EST_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_WEEK_START_DAYNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_WEEK_START_DAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_WEEK_START_DAYNull()
            Me(Me.tableProject.PROJ_OPT_WEEK_START_DAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWPROJ_ISSUE_LIST_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProject.WPROJ_ISSUE_LIST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWPROJ_ISSUE_LIST_NAMENull()
            Me(Me.tableProject.WPROJ_ISSUE_LIST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWPROJ_RISK_LIST_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProject.WPROJ_RISK_LIST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWPROJ_RISK_LIST_NAMENull()
            Me(Me.tableProject.WPROJ_RISK_LIST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWPROJ_STS_SUBWEB_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProject.WPROJ_STS_SUBWEB_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWPROJ_STS_SUBWEB_NAMENull()
            Me(Me.tableProject.WPROJ_STS_SUBWEB_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWSTS_SERVER_UIDNull() As Boolean
            Return Me.IsNull(Me.tableProject.WSTS_SERVER_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWSTS_SERVER_UIDNull()
            Me(Me.tableProject.WSTS_SERVER_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectOwnerIDNull() As Boolean
            Return Me.IsNull(Me.tableProject.ProjectOwnerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectOwnerIDNull()
            Me(Me.tableProject.ProjectOwnerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_CHECKOUTBYNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_CHECKOUTBYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_CHECKOUTBYNull()
            Me(Me.tableProject.PROJ_CHECKOUTBYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_CHECKOUTDATENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_CHECKOUTDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_CHECKOUTDATENull()
            Me(Me.tableProject.PROJ_CHECKOUTDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_SESSION_UIDNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_SESSION_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_SESSION_UIDNull()
            Me(Me.tableProject.PROJ_SESSION_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_SESSION_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_SESSION_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_SESSION_DESCRIPTIONNull()
            Me(Me.tableProject.PROJ_SESSION_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_STALE_FLAGSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_STALE_FLAGSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_STALE_FLAGSNull()
            Me(Me.tableProject.PROJ_STALE_FLAGSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWPROJ_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableProject.WPROJ_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWPROJ_DESCRIPTIONNull()
            Me(Me.tableProject.WPROJ_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWPROJ_LAST_PUBNull() As Boolean
            Return Me.IsNull(Me.tableProject.WPROJ_LAST_PUBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWPROJ_LAST_PUBNull()
            Me(Me.tableProject.WPROJ_LAST_PUBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_LAST_SAVEDNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_LAST_SAVEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_LAST_SAVEDNull()
            Me(Me.tableProject.PROJ_LAST_SAVEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCREATED_DATENull() As Boolean
            Return Me.IsNull(Me.tableProject.CREATED_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCREATED_DATENull()
            Me(Me.tableProject.CREATED_DATEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class TaskDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Task"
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
        Public ReadOnly Property TASK_PARENT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PARENT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_MILESTONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_MILESTONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_SUMMARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_SUMMARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_MARKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_MARKED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IGNORES_RES_CALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IGNORES_RES_CAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_EFFORT_DRIVENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_EFFORT_DRIVEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_CRITICALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_CRITICAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_EXTERNALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_EXTERNAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_FROM_FINISH_SUBPROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_FROM_FINISH_SUBPROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_OVERALLOCATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_OVERALLOCATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_RECURRINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_RECURRING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_RECURRING_SUMMARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_RECURRING_SUMMARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_SUBPROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_SUBPROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_READONLY_SUBPROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_READONLY_SUBPROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_LOCKDOWN_BY_MANAGERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LOCKDOWN_BY_MANAGER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_LEVELING_DELAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LEVELING_DELAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_LEVELING_DELAY_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LEVELING_DELAY_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_LEVELING_CAN_SPLITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LEVELING_CAN_SPLIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_LEVELING_ADJUSTS_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LEVELING_ADJUSTS_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DUR_IS_ESTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DUR_IS_EST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DUR_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DUR_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DUR_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DUR_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_EACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_EAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_VACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_VAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACT_DURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACT_DUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_REM_DURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_REM_DUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CONSTRAINT_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CONSTRAINT_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CONSTRAINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CONSTRAINT_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACT_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACT_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACT_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACT_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PRIORITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PRIORITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PCT_COMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PCT_COMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PCT_WORK_COMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PCT_WORK_COMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FIXED_COST_ACCRUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FIXED_COST_ACCRUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DEADLINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DEADLINE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_REG_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_REG_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACT_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACT_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_REM_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_REM_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_REM_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_REM_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FIXED_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FIXED_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACT_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACT_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_REM_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_REM_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_REM_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_REM_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PHY_PCT_COMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PHY_PCT_COMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_EVMETHODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_EVMETHOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_OUTLINE_LEVELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_OUTLINE_LEVEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_OUTLINE_NUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_OUTLINE_NUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CAL_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CAL_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_START_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_START_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_START_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_START_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FINISH_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FINISH_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FINISH_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FINISH_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_RESUME_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_RESUME_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_STOP_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_STOP_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PRELEVELED_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PRELEVELED_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PRELEVELED_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PRELEVELED_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_EARLY_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_EARLY_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_EARLY_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_EARLY_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_LATE_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LATE_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_LATE_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LATE_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TB_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTB_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TB_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTB_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TB_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTB_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TB_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTB_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TB_DURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTB_DUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TB_DUR_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTB_DUR_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_BCWSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_BCWS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_BCWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_BCWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_ACWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ACWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FREE_SLACKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FREE_SLACK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_TOTAL_SLACKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_TOTAL_SLACK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_HAS_LINKED_FIELDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_HAS_LINKED_FIELDS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_WBSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_WBS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddPositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddPosition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddAfterTaskUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddAfterTaskUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDurationType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOBJ_DOC_REF_CNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOBJ_DOC_REF_CNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOBJ_ISSUE_REF_CNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOBJ_ISSUE_REF_CNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOBJ_RISK_REF_CNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOBJ_RISK_REF_CNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOBJ_OTHER_REF_CNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOBJ_OTHER_REF_CNT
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_DIGITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_DIGITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_POSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_POSITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_SYMBOLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_SYMBOL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_EXT_PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_EXT_PROJ_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_BUDGET_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_BUDGET_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_NULLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_NULL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_BUDGET_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_BUDGET_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CONTACTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CONTACT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_COST_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_COST_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CPIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CPI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskCVPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaskCVP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_START_SLACKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_START_SLACK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FINISH_SLACKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FINISH_SLACK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_HYPERLINK_FRIENDLY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_HYPERLINK_FRIENDLY_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_HYPERLINK_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_HYPERLINK_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_HYPERLINK_SUB_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_HYPERLINK_SUB_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_ROLLED_UPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_ROLLED_UP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_SPIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_SPI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_SVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_SV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskSVPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaskSVP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_TCPIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_TCPI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_WORK_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_WORK_VAR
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TaskRow
            Get
                Return CType(Me.Rows(index),TaskRow)
            End Get
        End Property
        
        Public Event TaskRowChanging As TaskRowChangeEventHandler
        
        Public Event TaskRowChanged As TaskRowChangeEventHandler
        
        Public Event TaskRowDeleting As TaskRowChangeEventHandler
        
        Public Event TaskRowDeleted As TaskRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTaskRow(ByVal row As TaskRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTASK_UIDPROJ_UID(ByVal TASK_UID As System.Guid, ByVal PROJ_UID As System.Guid) As TaskRow
            Return CType(Me.Rows.Find(New Object() {TASK_UID, PROJ_UID}),TaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TaskDataTable = CType(MyBase.Clone,TaskDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TaskDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTaskRow() As TaskRow
            Return CType(Me.NewRow,TaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TaskRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TaskRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TaskRowChangedEvent) Is Nothing) Then
                RaiseEvent TaskRowChanged(Me, New TaskRowChangeEvent(CType(e.Row,TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TaskRowChangingEvent) Is Nothing) Then
                RaiseEvent TaskRowChanging(Me, New TaskRowChangeEvent(CType(e.Row,TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TaskRowDeletedEvent) Is Nothing) Then
                RaiseEvent TaskRowDeleted(Me, New TaskRowChangeEvent(CType(e.Row,TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TaskRowDeletingEvent) Is Nothing) Then
                RaiseEvent TaskRowDeleting(Me, New TaskRowChangeEvent(CType(e.Row,TaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTaskRow(ByVal row As TaskRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Partial Public Class TaskRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTask = CType(Me.Table,TaskDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As System.Guid
            Get
                Return CType(Me(Me.tableTask.PROJ_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableTask.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_UID() As System.Guid
            Get
                Return CType(Me(Me.tableTask.TASK_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableTask.TASK_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_PARENT_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_PARENT_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_PARENT_UID' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_PARENT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_NAME' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ID' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_MILESTONE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_MILESTONEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_MILESTONE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_MILESTONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_SUMMARY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_SUMMARYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_SUMMARY' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_SUMMARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_MARKED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_MARKEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_MARKED' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_MARKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IGNORES_RES_CAL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IGNORES_RES_CALColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IGNORES_RES_CAL' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IGNORES_RES_CALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_EFFORT_DRIVEN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_EFFORT_DRIVENColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_EFFORT_DRIVEN' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_EFFORT_DRIVENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_CRITICAL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_CRITICALColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_CRITICAL' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_CRITICALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_EXTERNAL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_EXTERNALColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_EXTERNAL' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_EXTERNALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_FROM_FINISH_SUBPROJ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_FROM_FINISH_SUBPROJColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_FROM_FINISH_SUBPROJ' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_FROM_FINISH_SUBPROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_OVERALLOCATED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_OVERALLOCATEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_OVERALLOCATED' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_OVERALLOCATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_RECURRING() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_RECURRINGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_RECURRING' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_RECURRINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_RECURRING_SUMMARY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_RECURRING_SUMMARYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_RECURRING_SUMMARY' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_RECURRING_SUMMARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_SUBPROJ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_SUBPROJColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_SUBPROJ' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_SUBPROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_READONLY_SUBPROJ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_READONLY_SUBPROJColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_READONLY_SUBPROJ' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_READONLY_SUBPROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_LOCKDOWN_BY_MANAGER() As Boolean
            Get
                Return CType(Me(Me.tableTask.TASK_LOCKDOWN_BY_MANAGERColumn),Boolean)
            End Get
            Set
                Me(Me.tableTask.TASK_LOCKDOWN_BY_MANAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_LEVELING_DELAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_LEVELING_DELAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_LEVELING_DELAY' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_LEVELING_DELAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_LEVELING_DELAY_FMT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_LEVELING_DELAY_FMTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_LEVELING_DELAY_FMT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_LEVELING_DELAY_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_LEVELING_CAN_SPLIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_LEVELING_CAN_SPLITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_LEVELING_CAN_SPLIT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_LEVELING_CAN_SPLITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_LEVELING_ADJUSTS_ASSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_LEVELING_ADJUSTS_ASSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_LEVELING_ADJUSTS_ASSN' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_LEVELING_ADJUSTS_ASSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_DUR_IS_EST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_DUR_IS_ESTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_DUR_IS_EST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_DUR_IS_ESTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_DUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_DURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_DUR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_DURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_DUR_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_DUR_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_DUR_FMT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_DUR_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_DUR_VAR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_DUR_VARColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_DUR_VAR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_DUR_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_EAC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_EACColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_EAC' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_EACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_VAC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_VACColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_VAC' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_VACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACT_DUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACT_DURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACT_DUR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACT_DURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REM_DUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_REM_DURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REM_DUR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_REM_DURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CONSTRAINT_TYPE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_CONSTRAINT_TYPEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CONSTRAINT_TYPE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_CONSTRAINT_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CONSTRAINT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_CONSTRAINT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CONSTRAINT_DATE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_CONSTRAINT_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACT_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACT_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACT_START' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACT_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACT_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACT_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACT_FINISH' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACT_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_PRIORITY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_PRIORITYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_PRIORITY' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_PRIORITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_PCT_COMP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_PCT_COMPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_PCT_COMP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_PCT_COMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_PCT_WORK_COMP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_PCT_WORK_COMPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_PCT_WORK_COMP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_PCT_WORK_COMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_TYPE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_FIXED_COST_ACCRUAL() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_FIXED_COST_ACCRUALColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_FIXED_COST_ACCRUAL' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_FIXED_COST_ACCRUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_DEADLINE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_DEADLINEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_DEADLINE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_DEADLINEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_OVT_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REG_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_REG_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REG_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_REG_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACT_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACT_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACT_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACT_OVT_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACT_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REM_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_REM_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REM_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_REM_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REM_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_REM_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REM_OVT_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_REM_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_OVT_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_FIXED_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_FIXED_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_FIXED_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_FIXED_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACT_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACT_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACT_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACT_OVT_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACT_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REM_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_REM_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REM_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_REM_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_REM_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_REM_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_REM_OVT_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_REM_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_PHY_PCT_COMP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_PHY_PCT_COMPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_PHY_PCT_COMP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_PHY_PCT_COMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_EVMETHOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_EVMETHODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_EVMETHOD' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_EVMETHODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_OUTLINE_LEVEL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_OUTLINE_LEVELColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_OUTLINE_LEVEL' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_OUTLINE_LEVELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_OUTLINE_NUM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_OUTLINE_NUMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_OUTLINE_NUM' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_OUTLINE_NUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CAL_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_CAL_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CAL_UID' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_CAL_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_START_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_START_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_START_DATE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_START_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_START_VAR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_START_VARColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_START_VAR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_START_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_FINISH_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_FINISH_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_FINISH_DATE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_FINISH_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_FINISH_VAR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_FINISH_VARColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_FINISH_VAR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_FINISH_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_RESUME_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_RESUME_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_RESUME_DATE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_RESUME_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_STOP_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_STOP_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_STOP_DATE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_STOP_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_PRELEVELED_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_PRELEVELED_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_PRELEVELED_START' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_PRELEVELED_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_PRELEVELED_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_PRELEVELED_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_PRELEVELED_FINISH' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_PRELEVELED_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_EARLY_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_EARLY_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_EARLY_START' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_EARLY_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_EARLY_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_EARLY_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_EARLY_FINISH' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_EARLY_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_LATE_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_LATE_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_LATE_START' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_LATE_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_LATE_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_LATE_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_LATE_FINISH' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_LATE_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TB_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TB_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TB_START' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TB_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TB_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.TB_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TB_FINISH' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TB_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TB_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TB_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TB_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TB_COSTColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable()>  _
    Partial Public Class ProjectResourceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Private columnRES_UID As Global.System.Data.DataColumn
        
        Private columnRES_AD_GUID As Global.System.Data.DataColumn
        
        Private columnRES_NAME As Global.System.Data.DataColumn
        
        Private columnRES_ID As Global.System.Data.DataColumn
        
        Private columnRES_INITIALS As Global.System.Data.DataColumn
        
        Private columnRES_PHONETICS As Global.System.Data.DataColumn
        
        Private columnRES_CODE As Global.System.Data.DataColumn
        
        Private columnRES_MATERIAL_LABEL As Global.System.Data.DataColumn
        
        Private columnRES_STD_RATE As Global.System.Data.DataColumn
        
        Private columnRES_STD_RATE_FMT As Global.System.Data.DataColumn
        
        Private columnRES_PEAK As Global.System.Data.DataColumn
        
        Private columnRES_COST As Global.System.Data.DataColumn
        
        Private columnRES_OVT_COST As Global.System.Data.DataColumn
        
        Private columnRES_OVT_RATE As Global.System.Data.DataColumn
        
        Private columnRES_OVT_RATE_FMT As Global.System.Data.DataColumn
        
        Private columnRES_COST_PER_USE As Global.System.Data.DataColumn
        
        Private columnRES_ACT_COST As Global.System.Data.DataColumn
        
        Private columnRES_ACT_OVT_COST As Global.System.Data.DataColumn
        
        Private columnRES_REM_COST As Global.System.Data.DataColumn
        
        Private columnRES_REM_OVT_COST As Global.System.Data.DataColumn
        
        Private columnRES_WORK As Global.System.Data.DataColumn
        
        Private columnRES_ACT_WORK As Global.System.Data.DataColumn
        
        Private columnRES_ACT_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnRES_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnRES_REM_WORK As Global.System.Data.DataColumn
        
        Private columnRES_REM_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnRES_REG_WORK As Global.System.Data.DataColumn
        
        Private columnRES_ACCRUE_AT As Global.System.Data.DataColumn
        
        Private columnRES_AVAIL_FROM As Global.System.Data.DataColumn
        
        Private columnRES_AVAIL_TO As Global.System.Data.DataColumn
        
        Private columnRES_MAX_UNITS As Global.System.Data.DataColumn
        
        Private columnRES_HAS_NOTES As Global.System.Data.DataColumn
        
        Private columnWRES_ACCOUNT As Global.System.Data.DataColumn
        
        Private columnWRES_EMAIL As Global.System.Data.DataColumn
        
        Private columnRES_ASSN_START As Global.System.Data.DataColumn
        
        Private columnRES_ASSN_FINISH As Global.System.Data.DataColumn
        
        Private columnRES_ACWP As Global.System.Data.DataColumn
        
        Private columnRES_BCWP As Global.System.Data.DataColumn
        
        Private columnRES_BCWS As Global.System.Data.DataColumn
        
        Private columnRES_PCT_WORK_COMPLETE As Global.System.Data.DataColumn
        
        Private columnRES_CAN_LEVEL As Global.System.Data.DataColumn
        
        Private columnRES_HAS_LINKED_FIELDS As Global.System.Data.DataColumn
        
        Private columnRES_IS_OVERALLOCATED As Global.System.Data.DataColumn
        
        Private columnRES_IS_ENTERPRISE_RESOURCE As Global.System.Data.DataColumn
        
        Private columnRES_DEF_ASSN_OWNER As Global.System.Data.DataColumn
        
        Private columnResourceIsBudget As Global.System.Data.DataColumn
        
        Private columnRES_BUDGET_COST As Global.System.Data.DataColumn
        
        Private columnRES_BUDGET_WORK As Global.System.Data.DataColumn
        
        Private columnRES_COST_CENTER As Global.System.Data.DataColumn
        
        Private columnPROJ_NAME As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_DIGITS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_POSITION As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_SYMBOL As Global.System.Data.DataColumn
        
        Private columnRES_NOTES As Global.System.Data.DataColumn
        
        Private columnRES_COST_VAR As Global.System.Data.DataColumn
        
        Private columnRES_CV As Global.System.Data.DataColumn
        
        Private columnResourceIsGeneric As Global.System.Data.DataColumn
        
        Private columnRES_SV As Global.System.Data.DataColumn
        
        Private columnRES_VAC As Global.System.Data.DataColumn
        
        Private columnRES_WORK_VAR As Global.System.Data.DataColumn
        
        Private columnRB_BASE_WORK As Global.System.Data.DataColumn
        
        Private columnRB_BASE_COST As Global.System.Data.DataColumn
        
        Private columnMOD_DATE As Global.System.Data.DataColumn
        
        Private columnCREATED_DATE As Global.System.Data.DataColumn
        
        Private columnRES_GROUP As Global.System.Data.DataColumn
        
        Private columnRES_HYPERLINK_ADDRESS As Global.System.Data.DataColumn
        
        Private columnRES_HYPERLINK_FRIENDLY_NAME As Global.System.Data.DataColumn
        
        Private columnRES_HYPERLINK_SUB_ADDRESS As Global.System.Data.DataColumn
        
        Private columnRES_TYPE As Global.System.Data.DataColumn
        
        Private columnRES_BOOKING_TYPE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ProjectResource"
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
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_AD_GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_AD_GUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ID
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
        Public ReadOnly Property RES_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_MATERIAL_LABELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_MATERIAL_LABEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_STD_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_STD_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_STD_RATE_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_STD_RATE_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_PEAKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_PEAK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_OVT_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_OVT_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_OVT_RATE_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_OVT_RATE_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_COST_PER_USEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_COST_PER_USE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ACT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ACT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ACT_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ACT_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_REM_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_REM_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_REM_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_REM_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ACT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ACT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ACT_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ACT_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_REM_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_REM_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_REM_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_REM_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_REG_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_REG_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ACCRUE_ATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ACCRUE_AT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_AVAIL_FROMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_AVAIL_FROM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_AVAIL_TOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_AVAIL_TO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_MAX_UNITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_MAX_UNITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HAS_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HAS_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WRES_ACCOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWRES_ACCOUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WRES_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWRES_EMAIL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ASSN_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ASSN_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ASSN_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ASSN_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_ACWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_ACWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_BCWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_BCWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_BCWSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_BCWS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_PCT_WORK_COMPLETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_PCT_WORK_COMPLETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_CAN_LEVELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_CAN_LEVEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HAS_LINKED_FIELDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HAS_LINKED_FIELDS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_IS_OVERALLOCATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_IS_OVERALLOCATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_IS_ENTERPRISE_RESOURCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_IS_ENTERPRISE_RESOURCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_DEF_ASSN_OWNERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_DEF_ASSN_OWNER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResourceIsBudgetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResourceIsBudget
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_BUDGET_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_BUDGET_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_BUDGET_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_BUDGET_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_COST_CENTERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_COST_CENTER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_DIGITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_DIGITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_POSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_POSITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_SYMBOLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_SYMBOL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_COST_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_COST_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_CVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_CV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResourceIsGenericColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResourceIsGeneric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_SVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_SV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_VACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_VAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_WORK_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_WORK_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RB_BASE_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRB_BASE_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RB_BASE_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRB_BASE_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MOD_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOD_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CREATED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCREATED_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_GROUPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_GROUP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HYPERLINK_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HYPERLINK_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HYPERLINK_FRIENDLY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HYPERLINK_FRIENDLY_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_HYPERLINK_SUB_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_HYPERLINK_SUB_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_BOOKING_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_BOOKING_TYPE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectResourceRow
            Get
                Return CType(Me.Rows(index),ProjectResourceRow)
            End Get
        End Property
        
        Public Event ProjectResourceRowChanging As ProjectResourceRowChangeEventHandler
        
        Public Event ProjectResourceRowChanged As ProjectResourceRowChangeEventHandler
        
        Public Event ProjectResourceRowDeleting As ProjectResourceRowChangeEventHandler
        
        Public Event ProjectResourceRowDeleted As ProjectResourceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProjectResourceRow(ByVal row As ProjectResourceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByRES_UIDPROJ_UID(ByVal RES_UID As System.Guid, ByVal PROJ_UID As System.Guid) As ProjectResourceRow
            Return CType(Me.Rows.Find(New Object() {RES_UID, PROJ_UID}),ProjectResourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProjectResourceDataTable = CType(MyBase.Clone,ProjectResourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProjectResourceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnRES_UID = MyBase.Columns("RES_UID")
            Me.columnRES_AD_GUID = MyBase.Columns("RES_AD_GUID")
            Me.columnRES_NAME = MyBase.Columns("RES_NAME")
            Me.columnRES_ID = MyBase.Columns("RES_ID")
            Me.columnRES_INITIALS = MyBase.Columns("RES_INITIALS")
            Me.columnRES_PHONETICS = MyBase.Columns("RES_PHONETICS")
            Me.columnRES_CODE = MyBase.Columns("RES_CODE")
            Me.columnRES_MATERIAL_LABEL = MyBase.Columns("RES_MATERIAL_LABEL")
            Me.columnRES_STD_RATE = MyBase.Columns("RES_STD_RATE")
            Me.columnRES_STD_RATE_FMT = MyBase.Columns("RES_STD_RATE_FMT")
            Me.columnRES_PEAK = MyBase.Columns("RES_PEAK")
            Me.columnRES_COST = MyBase.Columns("RES_COST")
            Me.columnRES_OVT_COST = MyBase.Columns("RES_OVT_COST")
            Me.columnRES_OVT_RATE = MyBase.Columns("RES_OVT_RATE")
            Me.columnRES_OVT_RATE_FMT = MyBase.Columns("RES_OVT_RATE_FMT")
            Me.columnRES_COST_PER_USE = MyBase.Columns("RES_COST_PER_USE")
            Me.columnRES_ACT_COST = MyBase.Columns("RES_ACT_COST")
            Me.columnRES_ACT_OVT_COST = MyBase.Columns("RES_ACT_OVT_COST")
            Me.columnRES_REM_COST = MyBase.Columns("RES_REM_COST")
            Me.columnRES_REM_OVT_COST = MyBase.Columns("RES_REM_OVT_COST")
            Me.columnRES_WORK = MyBase.Columns("RES_WORK")
            Me.columnRES_ACT_WORK = MyBase.Columns("RES_ACT_WORK")
            Me.columnRES_ACT_OVT_WORK = MyBase.Columns("RES_ACT_OVT_WORK")
            Me.columnRES_OVT_WORK = MyBase.Columns("RES_OVT_WORK")
            Me.columnRES_REM_WORK = MyBase.Columns("RES_REM_WORK")
            Me.columnRES_REM_OVT_WORK = MyBase.Columns("RES_REM_OVT_WORK")
            Me.columnRES_REG_WORK = MyBase.Columns("RES_REG_WORK")
            Me.columnRES_ACCRUE_AT = MyBase.Columns("RES_ACCRUE_AT")
            Me.columnRES_AVAIL_FROM = MyBase.Columns("RES_AVAIL_FROM")
            Me.columnRES_AVAIL_TO = MyBase.Columns("RES_AVAIL_TO")
            Me.columnRES_MAX_UNITS = MyBase.Columns("RES_MAX_UNITS")
            Me.columnRES_HAS_NOTES = MyBase.Columns("RES_HAS_NOTES")
            Me.columnWRES_ACCOUNT = MyBase.Columns("WRES_ACCOUNT")
            Me.columnWRES_EMAIL = MyBase.Columns("WRES_EMAIL")
            Me.columnRES_ASSN_START = MyBase.Columns("RES_ASSN_START")
            Me.columnRES_ASSN_FINISH = MyBase.Columns("RES_ASSN_FINISH")
            Me.columnRES_ACWP = MyBase.Columns("RES_ACWP")
            Me.columnRES_BCWP = MyBase.Columns("RES_BCWP")
            Me.columnRES_BCWS = MyBase.Columns("RES_BCWS")
            Me.columnRES_PCT_WORK_COMPLETE = MyBase.Columns("RES_PCT_WORK_COMPLETE")
            Me.columnRES_CAN_LEVEL = MyBase.Columns("RES_CAN_LEVEL")
            Me.columnRES_HAS_LINKED_FIELDS = MyBase.Columns("RES_HAS_LINKED_FIELDS")
            Me.columnRES_IS_OVERALLOCATED = MyBase.Columns("RES_IS_OVERALLOCATED")
            Me.columnRES_IS_ENTERPRISE_RESOURCE = MyBase.Columns("RES_IS_ENTERPRISE_RESOURCE")
            Me.columnRES_DEF_ASSN_OWNER = MyBase.Columns("RES_DEF_ASSN_OWNER")
            Me.columnResourceIsBudget = MyBase.Columns("ResourceIsBudget")
            Me.columnRES_BUDGET_COST = MyBase.Columns("RES_BUDGET_COST")
            Me.columnRES_BUDGET_WORK = MyBase.Columns("RES_BUDGET_WORK")
            Me.columnRES_COST_CENTER = MyBase.Columns("RES_COST_CENTER")
            Me.columnPROJ_NAME = MyBase.Columns("PROJ_NAME")
            Me.columnPROJ_OPT_CURRENCY_DIGITS = MyBase.Columns("PROJ_OPT_CURRENCY_DIGITS")
            Me.columnPROJ_OPT_CURRENCY_POSITION = MyBase.Columns("PROJ_OPT_CURRENCY_POSITION")
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = MyBase.Columns("PROJ_OPT_CURRENCY_SYMBOL")
            Me.columnRES_NOTES = MyBase.Columns("RES_NOTES")
            Me.columnRES_COST_VAR = MyBase.Columns("RES_COST_VAR")
            Me.columnRES_CV = MyBase.Columns("RES_CV")
            Me.columnResourceIsGeneric = MyBase.Columns("ResourceIsGeneric")
            Me.columnRES_SV = MyBase.Columns("RES_SV")
            Me.columnRES_VAC = MyBase.Columns("RES_VAC")
            Me.columnRES_WORK_VAR = MyBase.Columns("RES_WORK_VAR")
            Me.columnRB_BASE_WORK = MyBase.Columns("RB_BASE_WORK")
            Me.columnRB_BASE_COST = MyBase.Columns("RB_BASE_COST")
            Me.columnMOD_DATE = MyBase.Columns("MOD_DATE")
            Me.columnCREATED_DATE = MyBase.Columns("CREATED_DATE")
            Me.columnRES_GROUP = MyBase.Columns("RES_GROUP")
            Me.columnRES_HYPERLINK_ADDRESS = MyBase.Columns("RES_HYPERLINK_ADDRESS")
            Me.columnRES_HYPERLINK_FRIENDLY_NAME = MyBase.Columns("RES_HYPERLINK_FRIENDLY_NAME")
            Me.columnRES_HYPERLINK_SUB_ADDRESS = MyBase.Columns("RES_HYPERLINK_SUB_ADDRESS")
            Me.columnRES_TYPE = MyBase.Columns("RES_TYPE")
            Me.columnRES_BOOKING_TYPE = MyBase.Columns("RES_BOOKING_TYPE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnRES_UID = New Global.System.Data.DataColumn("RES_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID)
            Me.columnRES_AD_GUID = New Global.System.Data.DataColumn("RES_AD_GUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_AD_GUID)
            Me.columnRES_NAME = New Global.System.Data.DataColumn("RES_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_NAME)
            Me.columnRES_ID = New Global.System.Data.DataColumn("RES_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ID)
            Me.columnRES_INITIALS = New Global.System.Data.DataColumn("RES_INITIALS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_INITIALS)
            Me.columnRES_PHONETICS = New Global.System.Data.DataColumn("RES_PHONETICS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_PHONETICS)
            Me.columnRES_CODE = New Global.System.Data.DataColumn("RES_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_CODE)
            Me.columnRES_MATERIAL_LABEL = New Global.System.Data.DataColumn("RES_MATERIAL_LABEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_MATERIAL_LABEL)
            Me.columnRES_STD_RATE = New Global.System.Data.DataColumn("RES_STD_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_STD_RATE)
            Me.columnRES_STD_RATE_FMT = New Global.System.Data.DataColumn("RES_STD_RATE_FMT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_STD_RATE_FMT)
            Me.columnRES_PEAK = New Global.System.Data.DataColumn("RES_PEAK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_PEAK)
            Me.columnRES_COST = New Global.System.Data.DataColumn("RES_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_COST)
            Me.columnRES_OVT_COST = New Global.System.Data.DataColumn("RES_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_OVT_COST)
            Me.columnRES_OVT_RATE = New Global.System.Data.DataColumn("RES_OVT_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_OVT_RATE)
            Me.columnRES_OVT_RATE_FMT = New Global.System.Data.DataColumn("RES_OVT_RATE_FMT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_OVT_RATE_FMT)
            Me.columnRES_COST_PER_USE = New Global.System.Data.DataColumn("RES_COST_PER_USE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_COST_PER_USE)
            Me.columnRES_ACT_COST = New Global.System.Data.DataColumn("RES_ACT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ACT_COST)
            Me.columnRES_ACT_OVT_COST = New Global.System.Data.DataColumn("RES_ACT_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ACT_OVT_COST)
            Me.columnRES_REM_COST = New Global.System.Data.DataColumn("RES_REM_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_REM_COST)
            Me.columnRES_REM_OVT_COST = New Global.System.Data.DataColumn("RES_REM_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_REM_OVT_COST)
            Me.columnRES_WORK = New Global.System.Data.DataColumn("RES_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_WORK)
            Me.columnRES_ACT_WORK = New Global.System.Data.DataColumn("RES_ACT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ACT_WORK)
            Me.columnRES_ACT_OVT_WORK = New Global.System.Data.DataColumn("RES_ACT_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ACT_OVT_WORK)
            Me.columnRES_OVT_WORK = New Global.System.Data.DataColumn("RES_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_OVT_WORK)
            Me.columnRES_REM_WORK = New Global.System.Data.DataColumn("RES_REM_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_REM_WORK)
            Me.columnRES_REM_OVT_WORK = New Global.System.Data.DataColumn("RES_REM_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_REM_OVT_WORK)
            Me.columnRES_REG_WORK = New Global.System.Data.DataColumn("RES_REG_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_REG_WORK)
            Me.columnRES_ACCRUE_AT = New Global.System.Data.DataColumn("RES_ACCRUE_AT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ACCRUE_AT)
            Me.columnRES_AVAIL_FROM = New Global.System.Data.DataColumn("RES_AVAIL_FROM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_AVAIL_FROM)
            Me.columnRES_AVAIL_TO = New Global.System.Data.DataColumn("RES_AVAIL_TO", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_AVAIL_TO)
            Me.columnRES_MAX_UNITS = New Global.System.Data.DataColumn("RES_MAX_UNITS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_MAX_UNITS)
            Me.columnRES_HAS_NOTES = New Global.System.Data.DataColumn("RES_HAS_NOTES", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_HAS_NOTES)
            Me.columnWRES_ACCOUNT = New Global.System.Data.DataColumn("WRES_ACCOUNT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWRES_ACCOUNT)
            Me.columnWRES_EMAIL = New Global.System.Data.DataColumn("WRES_EMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWRES_EMAIL)
            Me.columnRES_ASSN_START = New Global.System.Data.DataColumn("RES_ASSN_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ASSN_START)
            Me.columnRES_ASSN_FINISH = New Global.System.Data.DataColumn("RES_ASSN_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ASSN_FINISH)
            Me.columnRES_ACWP = New Global.System.Data.DataColumn("RES_ACWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_ACWP)
            Me.columnRES_BCWP = New Global.System.Data.DataColumn("RES_BCWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_BCWP)
            Me.columnRES_BCWS = New Global.System.Data.DataColumn("RES_BCWS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_BCWS)
            Me.columnRES_PCT_WORK_COMPLETE = New Global.System.Data.DataColumn("RES_PCT_WORK_COMPLETE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_PCT_WORK_COMPLETE)
            Me.columnRES_CAN_LEVEL = New Global.System.Data.DataColumn("RES_CAN_LEVEL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_CAN_LEVEL)
            Me.columnRES_HAS_LINKED_FIELDS = New Global.System.Data.DataColumn("RES_HAS_LINKED_FIELDS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_HAS_LINKED_FIELDS)
            Me.columnRES_IS_OVERALLOCATED = New Global.System.Data.DataColumn("RES_IS_OVERALLOCATED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_IS_OVERALLOCATED)
            Me.columnRES_IS_ENTERPRISE_RESOURCE = New Global.System.Data.DataColumn("RES_IS_ENTERPRISE_RESOURCE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_IS_ENTERPRISE_RESOURCE)
            Me.columnRES_DEF_ASSN_OWNER = New Global.System.Data.DataColumn("RES_DEF_ASSN_OWNER", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_DEF_ASSN_OWNER)
            Me.columnResourceIsBudget = New Global.System.Data.DataColumn("ResourceIsBudget", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResourceIsBudget)
            Me.columnRES_BUDGET_COST = New Global.System.Data.DataColumn("RES_BUDGET_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_BUDGET_COST)
            Me.columnRES_BUDGET_WORK = New Global.System.Data.DataColumn("RES_BUDGET_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_BUDGET_WORK)
            Me.columnRES_COST_CENTER = New Global.System.Data.DataColumn("RES_COST_CENTER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_COST_CENTER)
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
            Me.columnPROJ_OPT_CURRENCY_DIGITS = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_DIGITS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_DIGITS)
            Me.columnPROJ_OPT_CURRENCY_POSITION = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_POSITION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_POSITION)
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_SYMBOL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_SYMBOL)
            Me.columnRES_NOTES = New Global.System.Data.DataColumn("RES_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_NOTES)
            Me.columnRES_COST_VAR = New Global.System.Data.DataColumn("RES_COST_VAR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_COST_VAR)
            Me.columnRES_CV = New Global.System.Data.DataColumn("RES_CV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_CV)
            Me.columnResourceIsGeneric = New Global.System.Data.DataColumn("ResourceIsGeneric", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResourceIsGeneric)
            Me.columnRES_SV = New Global.System.Data.DataColumn("RES_SV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_SV)
            Me.columnRES_VAC = New Global.System.Data.DataColumn("RES_VAC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_VAC)
            Me.columnRES_WORK_VAR = New Global.System.Data.DataColumn("RES_WORK_VAR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_WORK_VAR)
            Me.columnRB_BASE_WORK = New Global.System.Data.DataColumn("RB_BASE_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRB_BASE_WORK)
            Me.columnRB_BASE_COST = New Global.System.Data.DataColumn("RB_BASE_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRB_BASE_COST)
            Me.columnMOD_DATE = New Global.System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOD_DATE)
            Me.columnCREATED_DATE = New Global.System.Data.DataColumn("CREATED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATED_DATE)
            Me.columnRES_GROUP = New Global.System.Data.DataColumn("RES_GROUP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_GROUP)
            Me.columnRES_HYPERLINK_ADDRESS = New Global.System.Data.DataColumn("RES_HYPERLINK_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_HYPERLINK_ADDRESS)
            Me.columnRES_HYPERLINK_FRIENDLY_NAME = New Global.System.Data.DataColumn("RES_HYPERLINK_FRIENDLY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_HYPERLINK_FRIENDLY_NAME)
            Me.columnRES_HYPERLINK_SUB_ADDRESS = New Global.System.Data.DataColumn("RES_HYPERLINK_SUB_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_HYPERLINK_SUB_ADDRESS)
            Me.columnRES_TYPE = New Global.System.Data.DataColumn("RES_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_TYPE)
            Me.columnRES_BOOKING_TYPE = New Global.System.Data.DataColumn("RES_BOOKING_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_BOOKING_TYPE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRES_UID, Me.columnPROJ_UID}, true))
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnRES_UID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProjectResourceRow() As ProjectResourceRow
            Return CType(Me.NewRow,ProjectResourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectResourceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectResourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProjectResourceRowChangedEvent) Is Nothing) Then
                RaiseEvent ProjectResourceRowChanged(Me, New ProjectResourceRowChangeEvent(CType(e.Row,ProjectResourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProjectResourceRowChangingEvent) Is Nothing) Then
                RaiseEvent ProjectResourceRowChanging(Me, New ProjectResourceRowChangeEvent(CType(e.Row,ProjectResourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProjectResourceRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProjectResourceRowDeleted(Me, New ProjectResourceRowChangeEvent(CType(e.Row,ProjectResourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProjectResourceRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProjectResourceRowDeleting(Me, New ProjectResourceRowChangeEvent(CType(e.Row,ProjectResourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProjectResourceRow(ByVal row As ProjectResourceRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Partial Public Class ProjectResourceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_MATERIAL_LABEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_MATERIAL_LABELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_MATERIAL_LABEL' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_MATERIAL_LABELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_STD_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_STD_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_STD_RATE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_STD_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_STD_RATE_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_STD_RATE_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_STD_RATE_FMT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_STD_RATE_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_PEAK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_PEAKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_PEAK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_PEAKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_OVT_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_RATE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_OVT_RATE_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_RATE_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_RATE_FMT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_RATE_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_COST_PER_USE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_COST_PER_USEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_COST_PER_USE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_COST_PER_USEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ACT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ACT_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_OVT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_REM_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_REM_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_OVT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ACT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ACT_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_REM_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_REM_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_REG_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REG_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REG_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REG_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ACCRUE_AT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACCRUE_ATColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACCRUE_AT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACCRUE_ATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_AVAIL_FROM() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_AVAIL_FROMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_AVAIL_FROM' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_AVAIL_FROMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_AVAIL_TO() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_AVAIL_TOColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_AVAIL_TO' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_AVAIL_TOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_MAX_UNITS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_MAX_UNITSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_MAX_UNITS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_MAX_UNITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HAS_NOTES() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_HAS_NOTESColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_HAS_NOTES' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_HAS_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WRES_ACCOUNT() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.WRES_ACCOUNTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WRES_ACCOUNT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.WRES_ACCOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WRES_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.WRES_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WRES_EMAIL' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.WRES_EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ASSN_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ASSN_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ASSN_START' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ASSN_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ASSN_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ASSN_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ASSN_FINISH' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ASSN_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ACWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACWP' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_BCWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_BCWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_BCWP' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_BCWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_BCWS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_BCWSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_BCWS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_BCWSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_PCT_WORK_COMPLETE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_PCT_WORK_COMPLETE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_CAN_LEVEL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_CAN_LEVELColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_CAN_LEVEL' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_CAN_LEVELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HAS_LINKED_FIELDS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_HAS_LINKED_FIELDS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_IS_OVERALLOCATED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_IS_OVERALLOCATED' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_IS_ENTERPRISE_RESOURCE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_IS_ENTERPRISE_RESOURCEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_IS_ENTERPRISE_RESOURCE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_IS_ENTERPRISE_RESOURCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_DEF_ASSN_OWNER() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_DEF_ASSN_OWNERColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_DEF_ASSN_OWNER' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_DEF_ASSN_OWNERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceIsBudget() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.ResourceIsBudgetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResourceIsBudget' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.ResourceIsBudgetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_BUDGET_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_BUDGET_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_BUDGET_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_BUDGET_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_BUDGET_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_BUDGET_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_BUDGET_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_BUDGET_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_COST_CENTER() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_COST_CENTERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_COST_CENTER' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_COST_CENTERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.PROJ_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_NAME' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.PROJ_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_DIGITS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_DIGITSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_DIGITS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_DIGITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_POSITION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_POSITIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_POSITION' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_POSITIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_SYMBOL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_SYMBOLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_SYMBOL' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_SYMBOLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_NOTES' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_COST_VAR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_COST_VARColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_COST_VAR' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_COST_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_CV() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_CVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_CV' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_CVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceIsGeneric() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.ResourceIsGenericColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResourceIsGeneric' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.ResourceIsGenericColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_SV() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_SVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_SV' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_SVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_VAC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_VACColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_VAC' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_VACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_WORK_VAR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_WORK_VARColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_WORK_VAR' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_WORK_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RB_BASE_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RB_BASE_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RB_BASE_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RB_BASE_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RB_BASE_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RB_BASE_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RB_BASE_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RB_BASE_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MOD_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.MOD_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MOD_DATE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.MOD_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CREATED_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.CREATED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CREATED_DATE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.CREATED_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_GROUP() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_GROUPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_GROUP' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_GROUPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HYPERLINK_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_HYPERLINK_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_HYPERLINK_ADDRESS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_HYPERLINK_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HYPERLINK_FRIENDLY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_HYPERLINK_FRIENDLY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_HYPERLINK_FRIENDLY_NAME' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_HYPERLINK_FRIENDLY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HYPERLINK_SUB_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_HYPERLINK_SUB_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_HYPERLINK_SUB_ADDRESS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_HYPERLINK_SUB_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_TYPE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_BOOKING_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_BOOKING_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_BOOKING_TYPE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_BOOKING_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_AD_GUIDNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_AD_GUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_AD_GUIDNull()
            Me(Me.tableProjectResource.RES_AD_GUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_NAMENull()
            Me(Me.tableProjectResource.RES_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_IDNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_IDNull()
            Me(Me.tableProjectResource.RES_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_INITIALSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_INITIALSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_INITIALSNull()
            Me(Me.tableProjectResource.RES_INITIALSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_PHONETICSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_PHONETICSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_PHONETICSNull()
            Me(Me.tableProjectResource.RES_PHONETICSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_CODENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_CODENull()
            Me(Me.tableProjectResource.RES_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_MATERIAL_LABELNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_MATERIAL_LABELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_MATERIAL_LABELNull()
            Me(Me.tableProjectResource.RES_MATERIAL_LABELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_STD_RATENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_STD_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_STD_RATENull()
            Me(Me.tableProjectResource.RES_STD_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_STD_RATE_FMTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_STD_RATE_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_STD_RATE_FMTNull()
            Me(Me.tableProjectResource.RES_STD_RATE_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_PEAKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_PEAKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_PEAKNull()
            Me(Me.tableProjectResource.RES_PEAKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_COSTNull()
            Me(Me.tableProjectResource.RES_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_OVT_COSTNull()
            Me(Me.tableProjectResource.RES_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_OVT_RATENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_OVT_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_OVT_RATENull()
            Me(Me.tableProjectResource.RES_OVT_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_OVT_RATE_FMTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_OVT_RATE_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_OVT_RATE_FMTNull()
            Me(Me.tableProjectResource.RES_OVT_RATE_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_COST_PER_USENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_COST_PER_USEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_COST_PER_USENull()
            Me(Me.tableProjectResource.RES_COST_PER_USEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ACT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ACT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ACT_COSTNull()
            Me(Me.tableProjectResource.RES_ACT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ACT_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ACT_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ACT_OVT_COSTNull()
            Me(Me.tableProjectResource.RES_ACT_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_REM_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_REM_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_REM_COSTNull()
            Me(Me.tableProjectResource.RES_REM_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_REM_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_REM_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_REM_OVT_COSTNull()
            Me(Me.tableProjectResource.RES_REM_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_WORKNull()
            Me(Me.tableProjectResource.RES_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ACT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ACT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ACT_WORKNull()
            Me(Me.tableProjectResource.RES_ACT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ACT_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ACT_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ACT_OVT_WORKNull()
            Me(Me.tableProjectResource.RES_ACT_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_OVT_WORKNull()
            Me(Me.tableProjectResource.RES_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_REM_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_REM_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_REM_WORKNull()
            Me(Me.tableProjectResource.RES_REM_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_REM_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_REM_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_REM_OVT_WORKNull()
            Me(Me.tableProjectResource.RES_REM_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_REG_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_REG_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_REG_WORKNull()
            Me(Me.tableProjectResource.RES_REG_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ACCRUE_ATNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ACCRUE_ATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ACCRUE_ATNull()
            Me(Me.tableProjectResource.RES_ACCRUE_ATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_AVAIL_FROMNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_AVAIL_FROMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_AVAIL_FROMNull()
            Me(Me.tableProjectResource.RES_AVAIL_FROMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_AVAIL_TONull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_AVAIL_TOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_AVAIL_TONull()
            Me(Me.tableProjectResource.RES_AVAIL_TOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_MAX_UNITSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_MAX_UNITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_MAX_UNITSNull()
            Me(Me.tableProjectResource.RES_MAX_UNITSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HAS_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_HAS_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HAS_NOTESNull()
            Me(Me.tableProjectResource.RES_HAS_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWRES_ACCOUNTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.WRES_ACCOUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWRES_ACCOUNTNull()
            Me(Me.tableProjectResource.WRES_ACCOUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWRES_EMAILNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.WRES_EMAILColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWRES_EMAILNull()
            Me(Me.tableProjectResource.WRES_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ASSN_STARTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ASSN_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ASSN_STARTNull()
            Me(Me.tableProjectResource.RES_ASSN_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ASSN_FINISHNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ASSN_FINISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ASSN_FINISHNull()
            Me(Me.tableProjectResource.RES_ASSN_FINISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ACWPNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_ACWPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ACWPNull()
            Me(Me.tableProjectResource.RES_ACWPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_BCWPNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_BCWPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_BCWPNull()
            Me(Me.tableProjectResource.RES_BCWPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_BCWSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_BCWSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_BCWSNull()
            Me(Me.tableProjectResource.RES_BCWSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_PCT_WORK_COMPLETENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_PCT_WORK_COMPLETENull()
            Me(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_CAN_LEVELNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_CAN_LEVELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_CAN_LEVELNull()
            Me(Me.tableProjectResource.RES_CAN_LEVELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HAS_LINKED_FIELDSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HAS_LINKED_FIELDSNull()
            Me(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_IS_OVERALLOCATEDNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_IS_OVERALLOCATEDNull()
            Me(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_IS_ENTERPRISE_RESOURCENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_IS_ENTERPRISE_RESOURCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_IS_ENTERPRISE_RESOURCENull()
            Me(Me.tableProjectResource.RES_IS_ENTERPRISE_RESOURCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_DEF_ASSN_OWNERNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_DEF_ASSN_OWNERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_DEF_ASSN_OWNERNull()
            Me(Me.tableProjectResource.RES_DEF_ASSN_OWNERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResourceIsBudgetNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.ResourceIsBudgetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResourceIsBudgetNull()
            Me(Me.tableProjectResource.ResourceIsBudgetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_BUDGET_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_BUDGET_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_BUDGET_COSTNull()
            Me(Me.tableProjectResource.RES_BUDGET_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_BUDGET_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_BUDGET_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_BUDGET_WORKNull()
            Me(Me.tableProjectResource.RES_BUDGET_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_COST_CENTERNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_COST_CENTERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_COST_CENTERNull()
            Me(Me.tableProjectResource.RES_COST_CENTERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.PROJ_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_NAMENull()
            Me(Me.tableProjectResource.PROJ_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_DIGITSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.PROJ_OPT_CURRENCY_DIGITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_DIGITSNull()
            Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_DIGITSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_POSITIONNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.PROJ_OPT_CURRENCY_POSITIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_POSITIONNull()
            Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_POSITIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_SYMBOLNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.PROJ_OPT_CURRENCY_SYMBOLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_SYMBOLNull()
            Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_SYMBOLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_NOTESNull()
            Me(Me.tableProjectResource.RES_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_COST_VARNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_COST_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_COST_VARNull()
            Me(Me.tableProjectResource.RES_COST_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_CVNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_CVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_CVNull()
            Me(Me.tableProjectResource.RES_CVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResourceIsGenericNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.ResourceIsGenericColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResourceIsGenericNull()
            Me(Me.tableProjectResource.ResourceIsGenericColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_SVNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_SVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_SVNull()
            Me(Me.tableProjectResource.RES_SVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_VACNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_VACColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_VACNull()
            Me(Me.tableProjectResource.RES_VACColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_WORK_VARNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_WORK_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_WORK_VARNull()
            Me(Me.tableProjectResource.RES_WORK_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRB_BASE_WORKNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RB_BASE_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRB_BASE_WORKNull()
            Me(Me.tableProjectResource.RB_BASE_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRB_BASE_COSTNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RB_BASE_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRB_BASE_COSTNull()
            Me(Me.tableProjectResource.RB_BASE_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMOD_DATENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.MOD_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMOD_DATENull()
            Me(Me.tableProjectResource.MOD_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCREATED_DATENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.CREATED_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCREATED_DATENull()
            Me(Me.tableProjectResource.CREATED_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_GROUPNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_GROUPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_GROUPNull()
            Me(Me.tableProjectResource.RES_GROUPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HYPERLINK_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_HYPERLINK_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HYPERLINK_ADDRESSNull()
            Me(Me.tableProjectResource.RES_HYPERLINK_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HYPERLINK_FRIENDLY_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_HYPERLINK_FRIENDLY_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HYPERLINK_FRIENDLY_NAMENull()
            Me(Me.tableProjectResource.RES_HYPERLINK_FRIENDLY_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HYPERLINK_SUB_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_HYPERLINK_SUB_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HYPERLINK_SUB_ADDRESSNull()
            Me(Me.tableProjectResource.RES_HYPERLINK_SUB_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_TYPENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_TYPENull()
            Me(Me.tableProjectResource.RES_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_BOOKING_TYPENull() As Boolean
            Return Me.IsNull(Me.tableProjectResource.RES_BOOKING_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_BOOKING_TYPENull()
            Me(Me.tableProjectResource.RES_BOOKING_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class AssignmentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Private columnTASK_UID As Global.System.Data.DataColumn
        
        Private columnASSN_UID As Global.System.Data.DataColumn
        
        Private columnRES_UID As Global.System.Data.DataColumn
        
        Private columnASSN_PARENT_UID As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_START As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_FINISH As Global.System.Data.DataColumn
        
        Private columnASSN_WORK_CONTOUR As Global.System.Data.DataColumn
        
        Private columnASSN_DELAY As Global.System.Data.DataColumn
        
        Private columnASSN_LEVELING_DELAY As Global.System.Data.DataColumn
        
        Private columnASSN_COST_RATE_TABLE As Global.System.Data.DataColumn
        
        Private columnASSN_UNITS As Global.System.Data.DataColumn
        
        Private columnASSN_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REG_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REM_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REM_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_START_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_FINISH_DATE As Global.System.Data.DataColumn
        
        Private columnAB_WORK As Global.System.Data.DataColumn
        
        Private columnAB_START As Global.System.Data.DataColumn
        
        Private columnAB_FINISH As Global.System.Data.DataColumn
        
        Private columnAB_COST_PER_USE As Global.System.Data.DataColumn
        
        Private columnAB_COST As Global.System.Data.DataColumn
        
        Private columnASSN_RESUME_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_STOP_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_ENTSUMPROJID As Global.System.Data.DataColumn
        
        Private columnASSN_COST As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_REM_COST As Global.System.Data.DataColumn
        
        Private columnASSN_REM_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_OVT_COST As Global.System.Data.DataColumn
        
        Private columnTASK_NAME As Global.System.Data.DataColumn
        
        Private columnRES_NAME As Global.System.Data.DataColumn
        
        Private columnASSN_PCT_WORK_COMPLETE As Global.System.Data.DataColumn
        
        Private columnASSN_ACWP As Global.System.Data.DataColumn
        
        Private columnASSN_BCWP As Global.System.Data.DataColumn
        
        Private columnASSN_BCWS As Global.System.Data.DataColumn
        
        Private columnASSN_BOOKING_TYPE As Global.System.Data.DataColumn
        
        Private columnASSN_DEMAND_REQ As Global.System.Data.DataColumn
        
        Private columnASSN_MATERIAL_RATE_FMT As Global.System.Data.DataColumn
        
        Private columnASSN_DELAY_FMT As Global.System.Data.DataColumn
        
        Private columnASSN_START_VAR As Global.System.Data.DataColumn
        
        Private columnASSN_FINISH_VAR As Global.System.Data.DataColumn
        
        Private columnASSN_HAS_LINKED_FIELDS As Global.System.Data.DataColumn
        
        Private columnWASSN_LOCKDOWN_BY_MANAGER As Global.System.Data.DataColumn
        
        Private columnASSN_IS_CONFIRMED As Global.System.Data.DataColumn
        
        Private columnASSN_IS_PUBLISHED As Global.System.Data.DataColumn
        
        Private columnASSN_IS_OVERALLOCATED As Global.System.Data.DataColumn
        
        Private columnASSN_RES_TYPE As Global.System.Data.DataColumn
        
        Private columnASSN_RESPONSE_PENDING As Global.System.Data.DataColumn
        
        Private columnASSN_UPDATE_NEEDED As Global.System.Data.DataColumn
        
        Private columnRES_UID_OWNER As Global.System.Data.DataColumn
        
        Private columnASSN_BUDGET_COST As Global.System.Data.DataColumn
        
        Private columnASSN_BUDGET_WORK As Global.System.Data.DataColumn
        
        Private columnPROJ_NAME As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_DIGITS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_POSITION As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_SYMBOL As Global.System.Data.DataColumn
        
        Private columnASSN_COST_VAR As Global.System.Data.DataColumn
        
        Private columnASSN_CV As Global.System.Data.DataColumn
        
        Private columnASSN_HYPERLINK_FRIENDLY_NAME As Global.System.Data.DataColumn
        
        Private columnASSN_HYPERLINK_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAssignmentHyperlinkHref As Global.System.Data.DataColumn
        
        Private columnASSN_NOTES As Global.System.Data.DataColumn
        
        Private columnASSN_SV As Global.System.Data.DataColumn
        
        Private columnASSN_VAC As Global.System.Data.DataColumn
        
        Private columnASSN_WORK_VAR As Global.System.Data.DataColumn
        
        Private columnRES_MATERIAL_LABEL As Global.System.Data.DataColumn
        
        Private columnRES_BOOKING_TYPE As Global.System.Data.DataColumn
        
        Private columnRES_TYPE As Global.System.Data.DataColumn
        
        Private columnRES_GROUP As Global.System.Data.DataColumn
        
        Private columnResourceIsGeneric As Global.System.Data.DataColumn
        
        Private columnMOD_DATE As Global.System.Data.DataColumn
        
        Private columnCREATED_DATE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Assignment"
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
        Public ReadOnly Property RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_PARENT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_PARENT_UID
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
        Public ReadOnly Property ASSN_WORK_CONTOURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_WORK_CONTOUR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_DELAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_DELAY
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
        Public ReadOnly Property ASSN_UNITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_UNITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_WORK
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
        Public ReadOnly Property ASSN_ACT_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_OVT_WORK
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
        Public ReadOnly Property AB_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAB_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AB_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAB_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AB_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAB_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AB_COST_PER_USEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAB_COST_PER_USE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AB_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAB_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_RESUME_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_RESUME_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_STOP_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_STOP_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ENTSUMPROJIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ENTSUMPROJID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST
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
        Public ReadOnly Property ASSN_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_PCT_WORK_COMPLETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_PCT_WORK_COMPLETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_BCWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_BCWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_BCWSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_BCWS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_BOOKING_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_BOOKING_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_DEMAND_REQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_DEMAND_REQ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_MATERIAL_RATE_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_MATERIAL_RATE_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_DELAY_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_DELAY_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_START_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_START_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_FINISH_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_FINISH_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_HAS_LINKED_FIELDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_HAS_LINKED_FIELDS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_LOCKDOWN_BY_MANAGERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_LOCKDOWN_BY_MANAGER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_IS_CONFIRMEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_IS_CONFIRMED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_IS_PUBLISHEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_IS_PUBLISHED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_IS_OVERALLOCATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_IS_OVERALLOCATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_RES_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_RES_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_RESPONSE_PENDINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_RESPONSE_PENDING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_UPDATE_NEEDEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_UPDATE_NEEDED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_UID_OWNERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID_OWNER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_BUDGET_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_BUDGET_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_BUDGET_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_BUDGET_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_DIGITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_DIGITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_POSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_POSITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_SYMBOLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_SYMBOL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COST_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_CVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_CV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_HYPERLINK_FRIENDLY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_HYPERLINK_FRIENDLY_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_HYPERLINK_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_HYPERLINK_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssignmentHyperlinkHrefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssignmentHyperlinkHref
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_SVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_SV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_VACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_VAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_WORK_VARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_WORK_VAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_MATERIAL_LABELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_MATERIAL_LABEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_BOOKING_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_BOOKING_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_GROUPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_GROUP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResourceIsGenericColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResourceIsGeneric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MOD_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOD_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CREATED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCREATED_DATE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AssignmentRow
            Get
                Return CType(Me.Rows(index),AssignmentRow)
            End Get
        End Property
        
        Public Event AssignmentRowChanging As AssignmentRowChangeEventHandler
        
        Public Event AssignmentRowChanged As AssignmentRowChangeEventHandler
        
        Public Event AssignmentRowDeleting As AssignmentRowChangeEventHandler
        
        Public Event AssignmentRowDeleted As AssignmentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAssignmentRow(ByVal row As AssignmentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByASSN_UIDPROJ_UID(ByVal ASSN_UID As System.Guid, ByVal PROJ_UID As System.Guid) As AssignmentRow
            Return CType(Me.Rows.Find(New Object() {ASSN_UID, PROJ_UID}),AssignmentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AssignmentDataTable = CType(MyBase.Clone,AssignmentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AssignmentDataTable()
        End Function
    End Class
    
    Partial Public Class AssignmentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAssignment = CType(Me.Table,AssignmentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignment.PROJ_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignment.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignment.TASK_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignment.TASK_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignment.ASSN_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignment.ASSN_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignment.RES_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignment.RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_PARENT_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_PARENT_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_PARENT_UID' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_PARENT_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ACT_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_START' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ACT_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ACT_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_FINISH' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ACT_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_WORK_CONTOUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_WORK_CONTOURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_WORK_CONTOUR' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_WORK_CONTOURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_DELAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_DELAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_DELAY' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_DELAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_LEVELING_DELAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_LEVELING_DELAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_LEVELING_DELAY' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_LEVELING_DELAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST_RATE_TABLE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_COST_RATE_TABLEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST_RATE_TABLE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_COST_RATE_TABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UNITS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_UNITSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_UNITS' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_UNITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ACT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ACT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REG_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_REG_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REG_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_REG_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_OVT_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_REM_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_REM_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ACT_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_OVT_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ACT_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_REM_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_OVT_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_REM_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_START_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_START_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_START_DATE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_START_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_FINISH_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_FINISH_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_FINISH_DATE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_FINISH_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AB_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.AB_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AB_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.AB_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AB_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.AB_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AB_START' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.AB_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AB_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.AB_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AB_FINISH' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.AB_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AB_COST_PER_USE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.AB_COST_PER_USEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AB_COST_PER_USE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.AB_COST_PER_USEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AB_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.AB_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AB_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.AB_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_RESUME_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_RESUME_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_RESUME_DATE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_RESUME_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_STOP_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_STOP_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_STOP_DATE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_STOP_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ENTSUMPROJID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ENTSUMPROJIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ENTSUMPROJID' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ENTSUMPROJIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ACT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ACT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ACT_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_OVT_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ACT_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_REM_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_REM_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_REM_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_OVT_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_REM_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_OVT_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.TASK_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_NAME' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.TASK_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.RES_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_NAME' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.RES_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_PCT_WORK_COMPLETE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_PCT_WORK_COMPLETEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_PCT_WORK_COMPLETE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_PCT_WORK_COMPLETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_ACWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACWP' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_ACWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_BCWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_BCWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BCWP' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_BCWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_BCWS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_BCWSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BCWS' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_BCWSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_BOOKING_TYPE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_BOOKING_TYPEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BOOKING_TYPE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_BOOKING_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_DEMAND_REQ() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_DEMAND_REQColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_DEMAND_REQ' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_DEMAND_REQColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_MATERIAL_RATE_FMT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_MATERIAL_RATE_FMTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_MATERIAL_RATE_FMT' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_MATERIAL_RATE_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_DELAY_FMT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_DELAY_FMTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_DELAY_FMT' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_DELAY_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_START_VAR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_START_VARColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_START_VAR' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_START_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_FINISH_VAR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_FINISH_VARColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_FINISH_VAR' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_FINISH_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_HAS_LINKED_FIELDS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_HAS_LINKED_FIELDSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_HAS_LINKED_FIELDS' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_HAS_LINKED_FIELDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_LOCKDOWN_BY_MANAGER() As Boolean
            Get
                Return CType(Me(Me.tableAssignment.WASSN_LOCKDOWN_BY_MANAGERColumn),Boolean)
            End Get
            Set
                Me(Me.tableAssignment.WASSN_LOCKDOWN_BY_MANAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_IS_CONFIRMED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_IS_CONFIRMEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_IS_CONFIRMED' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_IS_CONFIRMEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_IS_PUBLISHED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_IS_PUBLISHEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_IS_PUBLISHED' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_IS_PUBLISHEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_IS_OVERALLOCATED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_IS_OVERALLOCATEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_IS_OVERALLOCATED' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_IS_OVERALLOCATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_RES_TYPE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_RES_TYPEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_RES_TYPE' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_RES_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_RESPONSE_PENDING() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_RESPONSE_PENDINGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_RESPONSE_PENDING' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_RESPONSE_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UPDATE_NEEDED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_UPDATE_NEEDEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_UPDATE_NEEDED' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_UPDATE_NEEDEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID_OWNER() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.RES_UID_OWNERColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_UID_OWNER' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.RES_UID_OWNERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_BUDGET_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_BUDGET_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BUDGET_COST' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_BUDGET_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_BUDGET_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ASSN_BUDGET_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BUDGET_WORK' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ASSN_BUDGET_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.PROJ_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_NAME' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.PROJ_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_DIGITS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.PROJ_OPT_CURRENCY_DIGITSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_DIGITS' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.PROJ_OPT_CURRENCY_DIGITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_POSITION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.PROJ_OPT_CURRENCY_POSITIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_POSITION' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.PROJ_OPT_CURRENCY_POSITIONColumn) = value
            End Set
        End Property
    End Class
End Class
