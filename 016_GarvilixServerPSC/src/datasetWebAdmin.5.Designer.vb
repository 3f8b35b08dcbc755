Option Strict Off
Option Explicit On

' Head of the split datasetWebAdmin (constructor, table, InitClass/InitVars) and the members the
' numbered pieces lack.

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("datasetWebAdmin"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class datasetWebAdmin
    Inherits Global.System.Data.DataSet
    
    Private tableMSP_WEB_ADMIN As MSP_WEB_ADMINDataTable
    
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
    Public ReadOnly Property MSP_WEB_ADMIN() As MSP_WEB_ADMINDataTable
        Get
            Return Me.tableMSP_WEB_ADMIN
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
        Dim cln As datasetWebAdmin = CType(MyBase.Clone,datasetWebAdmin)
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
            If (Not (ds.Tables("MSP_WEB_ADMIN")) Is Nothing) Then
                MyBase.Tables.Add(New MSP_WEB_ADMINDataTable(ds.Tables("MSP_WEB_ADMIN")))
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
        Me.tableMSP_WEB_ADMIN = CType(MyBase.Tables("MSP_WEB_ADMIN"),MSP_WEB_ADMINDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMSP_WEB_ADMIN) Is Nothing) Then
                Me.tableMSP_WEB_ADMIN.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "datasetWebAdmin"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/datasetWebAdmin.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMSP_WEB_ADMIN = New MSP_WEB_ADMINDataTable()
        MyBase.Tables.Add(Me.tableMSP_WEB_ADMIN)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As datasetWebAdmin = New datasetWebAdmin()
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
    
    Public Delegate Sub MSP_WEB_ADMINRowChangeEventHandler(ByVal sender As Object, ByVal e As MSP_WEB_ADMINRowChangeEvent)
    
    Partial Public Class MSP_WEB_ADMINDataTable
        Inherits Global.System.Data.TypedTableBase(Of MSP_WEB_ADMINRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MSP_WEB_ADMIN"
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
        Public ReadOnly Property WADMIN_IDFAKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_IDFAKE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_AUTHENTICATION_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_AUTHENTICATION_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_NEW_ACCOUNT_PRIVILEGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_NEW_ACCOUNT_PRIVILEGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_IS_DELEGATION_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_IS_DELEGATION_ALLOWED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_AUTH_REQUIRED_FOR_PUBLISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_AUTH_REQUIRED_FOR_PUBLISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_WEEK_STARTS_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_WEEK_STARTS_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MIN_PASSWORD_LENGTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MIN_PASSWORD_LENGTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_NTFY_FROM_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_NTFY_FROM_EMAIL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_NTFY_EMAIL_TRAILERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_NTFY_EMAIL_TRAILER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_ORG_EMAIL_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_ORG_EMAIL_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_DEFAULT_LANGUAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_DEFAULT_LANGUAGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_DEFAULT_TRACKING_METHODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_DEFAULT_TRACKING_METHOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_IS_TRACKING_METHOD_LOCKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_IS_TRACKING_METHOD_LOCKED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_TRANS_HISTORY_DAYSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_TRANS_HISTORY_DAYS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_TIMESHEET_SPANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_TIMESHEET_SPAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_WEEKLY_TIMESHEET_NUM_WEEKSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_WEEKLY_TIMESHEET_NUM_WEEKS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MONTHLY_REPORTS_PER_MONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MONTHLY_REPORTS_PER_MONTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MONTHLY_1PRD_1ST_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MONTHLY_1PRD_1ST_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MONTHLY_2PRDS_1ST_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MONTHLY_2PRDS_1ST_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MONTHLY_2PRDS_1ST_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MONTHLY_2PRDS_1ST_END
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MONTHLY_3PRDS_1ST_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MONTHLY_3PRDS_1ST_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MONTHLY_3PRDS_1ST_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MONTHLY_3PRDS_1ST_END
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MONTHLY_3PRDS_2ND_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MONTHLY_3PRDS_2ND_END
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_MAX_HOUR_PER_DAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_MAX_HOUR_PER_DAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_LOOKAHEADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_LOOKAHEAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_TIMEPERIOD_GRANULARITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_TIMEPERIOD_GRANULARITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_LICENSESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_LICENSES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_AUTO_CREATE_SUBWEBSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_AUTO_CREATE_SUBWEBS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_AUTO_ADD_USER_TO_SUBWEBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_AUTO_ADD_USER_TO_SUBWEB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_CURRENT_STS_SERVER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_CURRENT_STS_SERVER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_PUBDOCS_STS_SERVER_ID_P2002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_PUBDOCS_STS_SERVER_ID_P2002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_PUBDOCS_STS_SERVER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_PUBDOCS_STS_SERVER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_ENABLE_ENTERPRISEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_ENABLE_ENTERPRISE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_DISPLAY_MASTER_IN_ENTERPRISEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_DISPLAY_MASTER_IN_ENTERPRISE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_NPE_LAST_RUNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_NPE_LAST_RUN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_NPE_NEXT_RUNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_NPE_NEXT_RUN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_NPE_SCHEDULED_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_NPE_SCHEDULED_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_PUBDOCS_STS_SUBWEB_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_ENFORCE_CURRENCYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_ENFORCE_CURRENCY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_LAST_STS_ADMIN_SYNCH_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_LAST_STS_ADMIN_SYNCH_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_SMTP_SERVER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_SMTP_SERVER_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_SMTP_SERVER_PORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_SMTP_SERVER_PORT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_INTRANET_SERVER_URLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_INTRANET_SERVER_URL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_EXTRANET_SERVER_URLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_EXTRANET_SERVER_URL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_ONLY_PRO_PUBLISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_ONLY_PRO_PUBLISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_PROTECT_ACTUALSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_PROTECT_ACTUALS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_STS_TEMPLATE_LCIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_STS_TEMPLATE_LCID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_STS_TEMPLATE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_STS_TEMPLATE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_STS_PRIMARY_OWNER_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_STS_PRIMARY_OWNER_EMAIL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_STS_SECONDARY_OWNER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_STS_SECONDARY_OWNER_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_STS_SECONDARY_OWNER_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_STS_SECONDARY_OWNER_EMAIL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_STS_PORTAL_URLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_STS_PORTAL_URL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_STS_PORTAL_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_STS_PORTAL_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_BUILD_TEAM_BY_RBSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_BUILD_TEAM_BY_RBS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_VERSION_MAJORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_VERSION_MAJOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_VERSION_MINORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_VERSION_MINOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_VERSION_BUILDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_VERSION_BUILD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_VERSION_REVISIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_VERSION_REVISION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_IS_HOSTED_ORGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_IS_HOSTED_ORG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_USE_BASELINE_SUMMARY_DATAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_USE_BASELINE_SUMMARY_DATA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_EMAIL_CHARSETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_EMAIL_CHARSET
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WADMIN_EMAIL_SEND_HTMLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWADMIN_EMAIL_SEND_HTML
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MSP_WEB_ADMINRow
            Get
                Return CType(Me.Rows(index),MSP_WEB_ADMINRow)
            End Get
        End Property
        
        Public Event MSP_WEB_ADMINRowChanging As MSP_WEB_ADMINRowChangeEventHandler
        
        Public Event MSP_WEB_ADMINRowChanged As MSP_WEB_ADMINRowChangeEventHandler
        
        Public Event MSP_WEB_ADMINRowDeleting As MSP_WEB_ADMINRowChangeEventHandler
        
        Public Event MSP_WEB_ADMINRowDeleted As MSP_WEB_ADMINRowChangeEventHandler
        
    End Class
    
    Partial Public Class MSP_WEB_ADMINRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WADMIN_IS_HOSTED_ORG() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_HOSTED_ORGColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_IS_HOSTED_ORG' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_HOSTED_ORGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WADMIN_USE_BASELINE_SUMMARY_DATA() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_USE_BASELINE_SUMMARY_DATAColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_USE_BASELINE_SUMMARY_DATA' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_USE_BASELINE_SUMMARY_DATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WADMIN_EMAIL_CHARSET() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_CHARSETColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_EMAIL_CHARSET' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_CHARSETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WADMIN_EMAIL_SEND_HTML() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_SEND_HTMLColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_EMAIL_SEND_HTML' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_SEND_HTMLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_AUTHENTICATION_TYPENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_AUTHENTICATION_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_AUTHENTICATION_TYPENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTHENTICATION_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_NEW_ACCOUNT_PRIVILEGENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_NEW_ACCOUNT_PRIVILEGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_NEW_ACCOUNT_PRIVILEGENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_NEW_ACCOUNT_PRIVILEGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_IS_DELEGATION_ALLOWEDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_IS_DELEGATION_ALLOWEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_IS_DELEGATION_ALLOWEDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_DELEGATION_ALLOWEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_AUTH_REQUIRED_FOR_PUBLISHNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_AUTH_REQUIRED_FOR_PUBLISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_AUTH_REQUIRED_FOR_PUBLISHNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTH_REQUIRED_FOR_PUBLISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_WEEK_STARTS_ONNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_WEEK_STARTS_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_WEEK_STARTS_ONNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_WEEK_STARTS_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MIN_PASSWORD_LENGTHNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MIN_PASSWORD_LENGTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MIN_PASSWORD_LENGTHNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MIN_PASSWORD_LENGTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_NTFY_FROM_EMAILNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_FROM_EMAILColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_NTFY_FROM_EMAILNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_FROM_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_NTFY_EMAIL_TRAILERNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_EMAIL_TRAILERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_NTFY_EMAIL_TRAILERNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_EMAIL_TRAILERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_ORG_EMAIL_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_ORG_EMAIL_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_ORG_EMAIL_ADDRESSNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_ORG_EMAIL_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_DEFAULT_LANGUAGENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_LANGUAGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_DEFAULT_LANGUAGENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_LANGUAGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_DEFAULT_TRACKING_METHODNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_TRACKING_METHODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_DEFAULT_TRACKING_METHODNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_TRACKING_METHODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTSNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTSNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_IS_TRACKING_METHOD_LOCKEDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_IS_TRACKING_METHOD_LOCKEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_IS_TRACKING_METHOD_LOCKEDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_TRACKING_METHOD_LOCKEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_TRANS_HISTORY_DAYSNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_TRANS_HISTORY_DAYSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_TRANS_HISTORY_DAYSNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_TRANS_HISTORY_DAYSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_TIMESHEET_SPANNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_TIMESHEET_SPANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_TIMESHEET_SPANNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_TIMESHEET_SPANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_WEEKLY_TIMESHEET_NUM_WEEKSNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_WEEKLY_TIMESHEET_NUM_WEEKSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_WEEKLY_TIMESHEET_NUM_WEEKSNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_WEEKLY_TIMESHEET_NUM_WEEKSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MONTHLY_REPORTS_PER_MONTHNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_REPORTS_PER_MONTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MONTHLY_REPORTS_PER_MONTHNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_REPORTS_PER_MONTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MONTHLY_1PRD_1ST_STARTNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_1PRD_1ST_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MONTHLY_1PRD_1ST_STARTNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_1PRD_1ST_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MONTHLY_2PRDS_1ST_STARTNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MONTHLY_2PRDS_1ST_STARTNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MONTHLY_2PRDS_1ST_ENDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_ENDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MONTHLY_2PRDS_1ST_ENDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_ENDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MONTHLY_3PRDS_1ST_STARTNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MONTHLY_3PRDS_1ST_STARTNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MONTHLY_3PRDS_1ST_ENDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_ENDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MONTHLY_3PRDS_1ST_ENDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_ENDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MONTHLY_3PRDS_2ND_ENDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_2ND_ENDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MONTHLY_3PRDS_2ND_ENDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_2ND_ENDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_MAX_HOUR_PER_DAYNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_MAX_HOUR_PER_DAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_MAX_HOUR_PER_DAYNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_MAX_HOUR_PER_DAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_LOOKAHEADNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_LOOKAHEADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_LOOKAHEADNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_LOOKAHEADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_TIMEPERIOD_GRANULARITYNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_TIMEPERIOD_GRANULARITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_TIMEPERIOD_GRANULARITYNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_TIMEPERIOD_GRANULARITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_LICENSESNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_LICENSESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_LICENSESNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_LICENSESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_AUTO_CREATE_SUBWEBSNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_CREATE_SUBWEBSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_AUTO_CREATE_SUBWEBSNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_CREATE_SUBWEBSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_AUTO_ADD_USER_TO_SUBWEBNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_TO_SUBWEBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_AUTO_ADD_USER_TO_SUBWEBNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_TO_SUBWEBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEBNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEBNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_CURRENT_STS_SERVER_IDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_CURRENT_STS_SERVER_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_CURRENT_STS_SERVER_IDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_CURRENT_STS_SERVER_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_PUBDOCS_STS_SERVER_ID_P2002Null() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_ID_P2002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_PUBDOCS_STS_SERVER_ID_P2002Null()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_ID_P2002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_PUBDOCS_STS_SERVER_IDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_PUBDOCS_STS_SERVER_IDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_ENABLE_ENTERPRISENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_ENABLE_ENTERPRISEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_ENABLE_ENTERPRISENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_ENABLE_ENTERPRISEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_DISPLAY_MASTER_IN_ENTERPRISENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_DISPLAY_MASTER_IN_ENTERPRISEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_DISPLAY_MASTER_IN_ENTERPRISENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_DISPLAY_MASTER_IN_ENTERPRISEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_NPE_LAST_RUNNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_LAST_RUNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_NPE_LAST_RUNNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_LAST_RUNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_NPE_NEXT_RUNNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_NEXT_RUNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_NPE_NEXT_RUNNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_NEXT_RUNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_NPE_SCHEDULED_TIMENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_SCHEDULED_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_NPE_SCHEDULED_TIMENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_SCHEDULED_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002Null() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002Null()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_PUBDOCS_STS_SUBWEB_NAMENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_PUBDOCS_STS_SUBWEB_NAMENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_ENFORCE_CURRENCYNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_ENFORCE_CURRENCYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_ENFORCE_CURRENCYNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_ENFORCE_CURRENCYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_LAST_STS_ADMIN_SYNCH_TIMENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_LAST_STS_ADMIN_SYNCH_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_LAST_STS_ADMIN_SYNCH_TIMENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_LAST_STS_ADMIN_SYNCH_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_SMTP_SERVER_NAMENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_SMTP_SERVER_NAMENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_SMTP_SERVER_PORTNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_PORTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_SMTP_SERVER_PORTNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_PORTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_INTRANET_SERVER_URLNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_INTRANET_SERVER_URLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_INTRANET_SERVER_URLNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_INTRANET_SERVER_URLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_EXTRANET_SERVER_URLNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_EXTRANET_SERVER_URLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_EXTRANET_SERVER_URLNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_EXTRANET_SERVER_URLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_ONLY_PRO_PUBLISHNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_ONLY_PRO_PUBLISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_ONLY_PRO_PUBLISHNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_ONLY_PRO_PUBLISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_PROTECT_ACTUALSNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_PROTECT_ACTUALSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_PROTECT_ACTUALSNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_PROTECT_ACTUALSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_STS_TEMPLATE_LCIDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_LCIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_STS_TEMPLATE_LCIDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_LCIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_STS_TEMPLATE_IDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_STS_TEMPLATE_IDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_STS_PRIMARY_OWNER_EMAILNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PRIMARY_OWNER_EMAILColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_STS_PRIMARY_OWNER_EMAILNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PRIMARY_OWNER_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_STS_SECONDARY_OWNER_NAMENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_STS_SECONDARY_OWNER_NAMENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_STS_SECONDARY_OWNER_EMAILNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_EMAILColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_STS_SECONDARY_OWNER_EMAILNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_STS_PORTAL_URLNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_URLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_STS_PORTAL_URLNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_URLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_STS_PORTAL_NAMENull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_STS_PORTAL_NAMENull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_BUILD_TEAM_BY_RBSNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_BUILD_TEAM_BY_RBSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_BUILD_TEAM_BY_RBSNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_BUILD_TEAM_BY_RBSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_VERSION_MAJORNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MAJORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_VERSION_MAJORNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MAJORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_VERSION_MINORNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MINORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_VERSION_MINORNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MINORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_VERSION_BUILDNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_BUILDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_VERSION_BUILDNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_BUILDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_VERSION_REVISIONNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_REVISIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_VERSION_REVISIONNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_REVISIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_IS_HOSTED_ORGNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_IS_HOSTED_ORGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_IS_HOSTED_ORGNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_HOSTED_ORGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_USE_BASELINE_SUMMARY_DATANull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_USE_BASELINE_SUMMARY_DATAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_USE_BASELINE_SUMMARY_DATANull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_USE_BASELINE_SUMMARY_DATAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_EMAIL_CHARSETNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_CHARSETColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_EMAIL_CHARSETNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_CHARSETColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWADMIN_EMAIL_SEND_HTMLNull() As Boolean
            Return Me.IsNull(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_SEND_HTMLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWADMIN_EMAIL_SEND_HTMLNull()
            Me(Me.tableMSP_WEB_ADMIN.WADMIN_EMAIL_SEND_HTMLColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MSP_WEB_ADMINRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MSP_WEB_ADMINRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MSP_WEB_ADMINRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MSP_WEB_ADMINRow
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
