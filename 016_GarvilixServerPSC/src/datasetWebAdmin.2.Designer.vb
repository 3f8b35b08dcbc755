Option Strict Off
Option Explicit On

Partial Public Class datasetWebAdmin
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MSP_WEB_ADMINDataTable
        Inherits Global.System.Data.TypedTableBase(Of MSP_WEB_ADMINRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnWADMIN_IDFAKE = New Global.System.Data.DataColumn("WADMIN_IDFAKE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_IDFAKE)
            Me.columnWADMIN_AUTHENTICATION_TYPE = New Global.System.Data.DataColumn("WADMIN_AUTHENTICATION_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_AUTHENTICATION_TYPE)
            Me.columnWADMIN_NEW_ACCOUNT_PRIVILEGE = New Global.System.Data.DataColumn("WADMIN_NEW_ACCOUNT_PRIVILEGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_NEW_ACCOUNT_PRIVILEGE)
            Me.columnWADMIN_IS_DELEGATION_ALLOWED = New Global.System.Data.DataColumn("WADMIN_IS_DELEGATION_ALLOWED", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_IS_DELEGATION_ALLOWED)
            Me.columnWADMIN_AUTH_REQUIRED_FOR_PUBLISH = New Global.System.Data.DataColumn("WADMIN_AUTH_REQUIRED_FOR_PUBLISH", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_AUTH_REQUIRED_FOR_PUBLISH)
            Me.columnWADMIN_WEEK_STARTS_ON = New Global.System.Data.DataColumn("WADMIN_WEEK_STARTS_ON", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_WEEK_STARTS_ON)
            Me.columnWADMIN_MIN_PASSWORD_LENGTH = New Global.System.Data.DataColumn("WADMIN_MIN_PASSWORD_LENGTH", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MIN_PASSWORD_LENGTH)
            Me.columnWADMIN_NTFY_FROM_EMAIL = New Global.System.Data.DataColumn("WADMIN_NTFY_FROM_EMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_NTFY_FROM_EMAIL)
            Me.columnWADMIN_NTFY_EMAIL_TRAILER = New Global.System.Data.DataColumn("WADMIN_NTFY_EMAIL_TRAILER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_NTFY_EMAIL_TRAILER)
            Me.columnWADMIN_ORG_EMAIL_ADDRESS = New Global.System.Data.DataColumn("WADMIN_ORG_EMAIL_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_ORG_EMAIL_ADDRESS)
            Me.columnWADMIN_DEFAULT_LANGUAGE = New Global.System.Data.DataColumn("WADMIN_DEFAULT_LANGUAGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_DEFAULT_LANGUAGE)
            Me.columnWADMIN_DEFAULT_TRACKING_METHOD = New Global.System.Data.DataColumn("WADMIN_DEFAULT_TRACKING_METHOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_DEFAULT_TRACKING_METHOD)
            Me.columnWADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS = New Global.System.Data.DataColumn("WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS)
            Me.columnWADMIN_IS_TRACKING_METHOD_LOCKED = New Global.System.Data.DataColumn("WADMIN_IS_TRACKING_METHOD_LOCKED", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_IS_TRACKING_METHOD_LOCKED)
            Me.columnWADMIN_TRANS_HISTORY_DAYS = New Global.System.Data.DataColumn("WADMIN_TRANS_HISTORY_DAYS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_TRANS_HISTORY_DAYS)
            Me.columnWADMIN_TIMESHEET_SPAN = New Global.System.Data.DataColumn("WADMIN_TIMESHEET_SPAN", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_TIMESHEET_SPAN)
            Me.columnWADMIN_WEEKLY_TIMESHEET_NUM_WEEKS = New Global.System.Data.DataColumn("WADMIN_WEEKLY_TIMESHEET_NUM_WEEKS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_WEEKLY_TIMESHEET_NUM_WEEKS)
            Me.columnWADMIN_MONTHLY_REPORTS_PER_MONTH = New Global.System.Data.DataColumn("WADMIN_MONTHLY_REPORTS_PER_MONTH", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MONTHLY_REPORTS_PER_MONTH)
            Me.columnWADMIN_MONTHLY_1PRD_1ST_START = New Global.System.Data.DataColumn("WADMIN_MONTHLY_1PRD_1ST_START", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MONTHLY_1PRD_1ST_START)
            Me.columnWADMIN_MONTHLY_2PRDS_1ST_START = New Global.System.Data.DataColumn("WADMIN_MONTHLY_2PRDS_1ST_START", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MONTHLY_2PRDS_1ST_START)
            Me.columnWADMIN_MONTHLY_2PRDS_1ST_END = New Global.System.Data.DataColumn("WADMIN_MONTHLY_2PRDS_1ST_END", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MONTHLY_2PRDS_1ST_END)
            Me.columnWADMIN_MONTHLY_3PRDS_1ST_START = New Global.System.Data.DataColumn("WADMIN_MONTHLY_3PRDS_1ST_START", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MONTHLY_3PRDS_1ST_START)
            Me.columnWADMIN_MONTHLY_3PRDS_1ST_END = New Global.System.Data.DataColumn("WADMIN_MONTHLY_3PRDS_1ST_END", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MONTHLY_3PRDS_1ST_END)
            Me.columnWADMIN_MONTHLY_3PRDS_2ND_END = New Global.System.Data.DataColumn("WADMIN_MONTHLY_3PRDS_2ND_END", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MONTHLY_3PRDS_2ND_END)
            Me.columnWADMIN_MAX_HOUR_PER_DAY = New Global.System.Data.DataColumn("WADMIN_MAX_HOUR_PER_DAY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_MAX_HOUR_PER_DAY)
            Me.columnWADMIN_LOOKAHEAD = New Global.System.Data.DataColumn("WADMIN_LOOKAHEAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_LOOKAHEAD)
            Me.columnWADMIN_TIMEPERIOD_GRANULARITY = New Global.System.Data.DataColumn("WADMIN_TIMEPERIOD_GRANULARITY", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_TIMEPERIOD_GRANULARITY)
            Me.columnWADMIN_LICENSES = New Global.System.Data.DataColumn("WADMIN_LICENSES", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_LICENSES)
            Me.columnWADMIN_AUTO_CREATE_SUBWEBS = New Global.System.Data.DataColumn("WADMIN_AUTO_CREATE_SUBWEBS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_AUTO_CREATE_SUBWEBS)
            Me.columnWADMIN_AUTO_ADD_USER_TO_SUBWEB = New Global.System.Data.DataColumn("WADMIN_AUTO_ADD_USER_TO_SUBWEB", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_AUTO_ADD_USER_TO_SUBWEB)
            Me.columnWADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB = New Global.System.Data.DataColumn("WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB)
            Me.columnWADMIN_CURRENT_STS_SERVER_ID = New Global.System.Data.DataColumn("WADMIN_CURRENT_STS_SERVER_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_CURRENT_STS_SERVER_ID)
            Me.columnWADMIN_PUBDOCS_STS_SERVER_ID_P2002 = New Global.System.Data.DataColumn("WADMIN_PUBDOCS_STS_SERVER_ID_P2002", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_PUBDOCS_STS_SERVER_ID_P2002)
            Me.columnWADMIN_PUBDOCS_STS_SERVER_ID = New Global.System.Data.DataColumn("WADMIN_PUBDOCS_STS_SERVER_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_PUBDOCS_STS_SERVER_ID)
            Me.columnWADMIN_ENABLE_ENTERPRISE = New Global.System.Data.DataColumn("WADMIN_ENABLE_ENTERPRISE", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_ENABLE_ENTERPRISE)
            Me.columnWADMIN_DISPLAY_MASTER_IN_ENTERPRISE = New Global.System.Data.DataColumn("WADMIN_DISPLAY_MASTER_IN_ENTERPRISE", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_DISPLAY_MASTER_IN_ENTERPRISE)
            Me.columnWADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE = New Global.System.Data.DataColumn("WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE)
            Me.columnWADMIN_NPE_LAST_RUN = New Global.System.Data.DataColumn("WADMIN_NPE_LAST_RUN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_NPE_LAST_RUN)
            Me.columnWADMIN_NPE_NEXT_RUN = New Global.System.Data.DataColumn("WADMIN_NPE_NEXT_RUN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_NPE_NEXT_RUN)
            Me.columnWADMIN_NPE_SCHEDULED_TIME = New Global.System.Data.DataColumn("WADMIN_NPE_SCHEDULED_TIME", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_NPE_SCHEDULED_TIME)
            Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002 = New Global.System.Data.DataColumn("WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002)
            Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME = New Global.System.Data.DataColumn("WADMIN_PUBDOCS_STS_SUBWEB_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME)
            Me.columnWADMIN_ENFORCE_CURRENCY = New Global.System.Data.DataColumn("WADMIN_ENFORCE_CURRENCY", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_ENFORCE_CURRENCY)
            Me.columnWADMIN_LAST_STS_ADMIN_SYNCH_TIME = New Global.System.Data.DataColumn("WADMIN_LAST_STS_ADMIN_SYNCH_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_LAST_STS_ADMIN_SYNCH_TIME)
            Me.columnWADMIN_SMTP_SERVER_NAME = New Global.System.Data.DataColumn("WADMIN_SMTP_SERVER_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_SMTP_SERVER_NAME)
            Me.columnWADMIN_SMTP_SERVER_PORT = New Global.System.Data.DataColumn("WADMIN_SMTP_SERVER_PORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_SMTP_SERVER_PORT)
            Me.columnWADMIN_INTRANET_SERVER_URL = New Global.System.Data.DataColumn("WADMIN_INTRANET_SERVER_URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_INTRANET_SERVER_URL)
            Me.columnWADMIN_EXTRANET_SERVER_URL = New Global.System.Data.DataColumn("WADMIN_EXTRANET_SERVER_URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_EXTRANET_SERVER_URL)
            Me.columnWADMIN_ONLY_PRO_PUBLISH = New Global.System.Data.DataColumn("WADMIN_ONLY_PRO_PUBLISH", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_ONLY_PRO_PUBLISH)
            Me.columnWADMIN_PROTECT_ACTUALS = New Global.System.Data.DataColumn("WADMIN_PROTECT_ACTUALS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_PROTECT_ACTUALS)
            Me.columnWADMIN_STS_TEMPLATE_LCID = New Global.System.Data.DataColumn("WADMIN_STS_TEMPLATE_LCID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_STS_TEMPLATE_LCID)
            Me.columnWADMIN_STS_TEMPLATE_ID = New Global.System.Data.DataColumn("WADMIN_STS_TEMPLATE_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_STS_TEMPLATE_ID)
            Me.columnWADMIN_STS_PRIMARY_OWNER_EMAIL = New Global.System.Data.DataColumn("WADMIN_STS_PRIMARY_OWNER_EMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_STS_PRIMARY_OWNER_EMAIL)
            Me.columnWADMIN_STS_SECONDARY_OWNER_NAME = New Global.System.Data.DataColumn("WADMIN_STS_SECONDARY_OWNER_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_STS_SECONDARY_OWNER_NAME)
            Me.columnWADMIN_STS_SECONDARY_OWNER_EMAIL = New Global.System.Data.DataColumn("WADMIN_STS_SECONDARY_OWNER_EMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_STS_SECONDARY_OWNER_EMAIL)
            Me.columnWADMIN_STS_PORTAL_URL = New Global.System.Data.DataColumn("WADMIN_STS_PORTAL_URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_STS_PORTAL_URL)
            Me.columnWADMIN_STS_PORTAL_NAME = New Global.System.Data.DataColumn("WADMIN_STS_PORTAL_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_STS_PORTAL_NAME)
            Me.columnWADMIN_BUILD_TEAM_BY_RBS = New Global.System.Data.DataColumn("WADMIN_BUILD_TEAM_BY_RBS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_BUILD_TEAM_BY_RBS)
            Me.columnWADMIN_VERSION_MAJOR = New Global.System.Data.DataColumn("WADMIN_VERSION_MAJOR", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_VERSION_MAJOR)
            Me.columnWADMIN_VERSION_MINOR = New Global.System.Data.DataColumn("WADMIN_VERSION_MINOR", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_VERSION_MINOR)
            Me.columnWADMIN_VERSION_BUILD = New Global.System.Data.DataColumn("WADMIN_VERSION_BUILD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_VERSION_BUILD)
            Me.columnWADMIN_VERSION_REVISION = New Global.System.Data.DataColumn("WADMIN_VERSION_REVISION", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_VERSION_REVISION)
            Me.columnWADMIN_IS_HOSTED_ORG = New Global.System.Data.DataColumn("WADMIN_IS_HOSTED_ORG", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_IS_HOSTED_ORG)
            Me.columnWADMIN_USE_BASELINE_SUMMARY_DATA = New Global.System.Data.DataColumn("WADMIN_USE_BASELINE_SUMMARY_DATA", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_USE_BASELINE_SUMMARY_DATA)
            Me.columnWADMIN_EMAIL_CHARSET = New Global.System.Data.DataColumn("WADMIN_EMAIL_CHARSET", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_EMAIL_CHARSET)
            Me.columnWADMIN_EMAIL_SEND_HTML = New Global.System.Data.DataColumn("WADMIN_EMAIL_SEND_HTML", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWADMIN_EMAIL_SEND_HTML)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("datasetWebAdminKey1", New Global.System.Data.DataColumn() {Me.columnWADMIN_IDFAKE}, true))
            Me.columnWADMIN_IDFAKE.AutoIncrement = true
            Me.columnWADMIN_IDFAKE.AllowDBNull = false
            Me.columnWADMIN_IDFAKE.ReadOnly = true
            Me.columnWADMIN_IDFAKE.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewMSP_WEB_ADMINRow() As MSP_WEB_ADMINRow
            Return CType(Me.NewRow,MSP_WEB_ADMINRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MSP_WEB_ADMINRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MSP_WEB_ADMINRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MSP_WEB_ADMINRowChangedEvent) Is Nothing) Then
                RaiseEvent MSP_WEB_ADMINRowChanged(Me, New MSP_WEB_ADMINRowChangeEvent(CType(e.Row,MSP_WEB_ADMINRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MSP_WEB_ADMINRowChangingEvent) Is Nothing) Then
                RaiseEvent MSP_WEB_ADMINRowChanging(Me, New MSP_WEB_ADMINRowChangeEvent(CType(e.Row,MSP_WEB_ADMINRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MSP_WEB_ADMINRowDeletedEvent) Is Nothing) Then
                RaiseEvent MSP_WEB_ADMINRowDeleted(Me, New MSP_WEB_ADMINRowChangeEvent(CType(e.Row,MSP_WEB_ADMINRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MSP_WEB_ADMINRowDeletingEvent) Is Nothing) Then
                RaiseEvent MSP_WEB_ADMINRowDeleting(Me, New MSP_WEB_ADMINRowChangeEvent(CType(e.Row,MSP_WEB_ADMINRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveMSP_WEB_ADMINRow(ByVal row As MSP_WEB_ADMINRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As datasetWebAdmin = New datasetWebAdmin()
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
            attribute2.FixedValue = "MSP_WEB_ADMINDataTable"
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
    Partial Public Class MSP_WEB_ADMINRow
        Inherits Global.System.Data.DataRow
        
        Private tableMSP_WEB_ADMIN As MSP_WEB_ADMINDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMSP_WEB_ADMIN = CType(Me.Table,MSP_WEB_ADMINDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_IDFAKE() As Integer
            Get
                Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_IDFAKEColumn),Integer)
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_IDFAKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_AUTHENTICATION_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTHENTICATION_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_AUTHENTICATION_TYPE' in table 'MSP_WEB_ADMIN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTHENTICATION_TYPEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
