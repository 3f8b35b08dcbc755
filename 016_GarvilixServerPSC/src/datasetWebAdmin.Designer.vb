Partial Public Class datasetWebAdmin
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MSP_WEB_ADMINDataTable
        Inherits Global.System.Data.TypedTableBase(Of MSP_WEB_ADMINRow)
        
        Private columnWADMIN_IDFAKE As Global.System.Data.DataColumn
        
        Private columnWADMIN_AUTHENTICATION_TYPE As Global.System.Data.DataColumn
        
        Private columnWADMIN_NEW_ACCOUNT_PRIVILEGE As Global.System.Data.DataColumn
        
        Private columnWADMIN_IS_DELEGATION_ALLOWED As Global.System.Data.DataColumn
        
        Private columnWADMIN_AUTH_REQUIRED_FOR_PUBLISH As Global.System.Data.DataColumn
        
        Private columnWADMIN_WEEK_STARTS_ON As Global.System.Data.DataColumn
        
        Private columnWADMIN_MIN_PASSWORD_LENGTH As Global.System.Data.DataColumn
        
        Private columnWADMIN_NTFY_FROM_EMAIL As Global.System.Data.DataColumn
        
        Private columnWADMIN_NTFY_EMAIL_TRAILER As Global.System.Data.DataColumn
        
        Private columnWADMIN_ORG_EMAIL_ADDRESS As Global.System.Data.DataColumn
        
        Private columnWADMIN_DEFAULT_LANGUAGE As Global.System.Data.DataColumn
        
        Private columnWADMIN_DEFAULT_TRACKING_METHOD As Global.System.Data.DataColumn
        
        Private columnWADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS As Global.System.Data.DataColumn
        
        Private columnWADMIN_IS_TRACKING_METHOD_LOCKED As Global.System.Data.DataColumn
        
        Private columnWADMIN_TRANS_HISTORY_DAYS As Global.System.Data.DataColumn
        
        Private columnWADMIN_TIMESHEET_SPAN As Global.System.Data.DataColumn
        
        Private columnWADMIN_WEEKLY_TIMESHEET_NUM_WEEKS As Global.System.Data.DataColumn
        
        Private columnWADMIN_MONTHLY_REPORTS_PER_MONTH As Global.System.Data.DataColumn
        
        Private columnWADMIN_MONTHLY_1PRD_1ST_START As Global.System.Data.DataColumn
        
        Private columnWADMIN_MONTHLY_2PRDS_1ST_START As Global.System.Data.DataColumn
        
        Private columnWADMIN_MONTHLY_2PRDS_1ST_END As Global.System.Data.DataColumn
        
        Private columnWADMIN_MONTHLY_3PRDS_1ST_START As Global.System.Data.DataColumn
        
        Private columnWADMIN_MONTHLY_3PRDS_1ST_END As Global.System.Data.DataColumn
        
        Private columnWADMIN_MONTHLY_3PRDS_2ND_END As Global.System.Data.DataColumn
        
        Private columnWADMIN_MAX_HOUR_PER_DAY As Global.System.Data.DataColumn
        
        Private columnWADMIN_LOOKAHEAD As Global.System.Data.DataColumn
        
        Private columnWADMIN_TIMEPERIOD_GRANULARITY As Global.System.Data.DataColumn
        
        Private columnWADMIN_LICENSES As Global.System.Data.DataColumn
        
        Private columnWADMIN_AUTO_CREATE_SUBWEBS As Global.System.Data.DataColumn
        
        Private columnWADMIN_AUTO_ADD_USER_TO_SUBWEB As Global.System.Data.DataColumn
        
        Private columnWADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB As Global.System.Data.DataColumn
        
        Private columnWADMIN_CURRENT_STS_SERVER_ID As Global.System.Data.DataColumn
        
        Private columnWADMIN_PUBDOCS_STS_SERVER_ID_P2002 As Global.System.Data.DataColumn
        
        Private columnWADMIN_PUBDOCS_STS_SERVER_ID As Global.System.Data.DataColumn
        
        Private columnWADMIN_ENABLE_ENTERPRISE As Global.System.Data.DataColumn
        
        Private columnWADMIN_DISPLAY_MASTER_IN_ENTERPRISE As Global.System.Data.DataColumn
        
        Private columnWADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE As Global.System.Data.DataColumn
        
        Private columnWADMIN_NPE_LAST_RUN As Global.System.Data.DataColumn
        
        Private columnWADMIN_NPE_NEXT_RUN As Global.System.Data.DataColumn
        
        Private columnWADMIN_NPE_SCHEDULED_TIME As Global.System.Data.DataColumn
        
        Private columnWADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002 As Global.System.Data.DataColumn
        
        Private columnWADMIN_PUBDOCS_STS_SUBWEB_NAME As Global.System.Data.DataColumn
        
        Private columnWADMIN_ENFORCE_CURRENCY As Global.System.Data.DataColumn
        
        Private columnWADMIN_LAST_STS_ADMIN_SYNCH_TIME As Global.System.Data.DataColumn
        
        Private columnWADMIN_SMTP_SERVER_NAME As Global.System.Data.DataColumn
        
        Private columnWADMIN_SMTP_SERVER_PORT As Global.System.Data.DataColumn
        
        Private columnWADMIN_INTRANET_SERVER_URL As Global.System.Data.DataColumn
        
        Private columnWADMIN_EXTRANET_SERVER_URL As Global.System.Data.DataColumn
        
        Private columnWADMIN_ONLY_PRO_PUBLISH As Global.System.Data.DataColumn
        
        Private columnWADMIN_PROTECT_ACTUALS As Global.System.Data.DataColumn
        
        Private columnWADMIN_STS_TEMPLATE_LCID As Global.System.Data.DataColumn
        
        Private columnWADMIN_STS_TEMPLATE_ID As Global.System.Data.DataColumn
        
        Private columnWADMIN_STS_PRIMARY_OWNER_EMAIL As Global.System.Data.DataColumn
        
        Private columnWADMIN_STS_SECONDARY_OWNER_NAME As Global.System.Data.DataColumn
        
        Private columnWADMIN_STS_SECONDARY_OWNER_EMAIL As Global.System.Data.DataColumn
        
        Private columnWADMIN_STS_PORTAL_URL As Global.System.Data.DataColumn
        
        Private columnWADMIN_STS_PORTAL_NAME As Global.System.Data.DataColumn
        
        Private columnWADMIN_BUILD_TEAM_BY_RBS As Global.System.Data.DataColumn
        
        Private columnWADMIN_VERSION_MAJOR As Global.System.Data.DataColumn
        
        Private columnWADMIN_VERSION_MINOR As Global.System.Data.DataColumn
        
        Private columnWADMIN_VERSION_BUILD As Global.System.Data.DataColumn
        
        Private columnWADMIN_VERSION_REVISION As Global.System.Data.DataColumn
        
        Private columnWADMIN_IS_HOSTED_ORG As Global.System.Data.DataColumn
        
        Private columnWADMIN_USE_BASELINE_SUMMARY_DATA As Global.System.Data.DataColumn
        
        Private columnWADMIN_EMAIL_CHARSET As Global.System.Data.DataColumn
        
        Private columnWADMIN_EMAIL_SEND_HTML As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddMSP_WEB_ADMINRow( _
                    ByVal WADMIN_AUTHENTICATION_TYPE As Integer,  _
                    ByVal WADMIN_NEW_ACCOUNT_PRIVILEGE As Integer,  _
                    ByVal WADMIN_IS_DELEGATION_ALLOWED As Byte,  _
                    ByVal WADMIN_AUTH_REQUIRED_FOR_PUBLISH As Byte,  _
                    ByVal WADMIN_WEEK_STARTS_ON As Integer,  _
                    ByVal WADMIN_MIN_PASSWORD_LENGTH As Integer,  _
                    ByVal WADMIN_NTFY_FROM_EMAIL As String,  _
                    ByVal WADMIN_NTFY_EMAIL_TRAILER As String,  _
                    ByVal WADMIN_ORG_EMAIL_ADDRESS As String,  _
                    ByVal WADMIN_DEFAULT_LANGUAGE As Integer,  _
                    ByVal WADMIN_DEFAULT_TRACKING_METHOD As Integer,  _
                    ByVal WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS As Byte,  _
                    ByVal WADMIN_IS_TRACKING_METHOD_LOCKED As Byte,  _
                    ByVal WADMIN_TRANS_HISTORY_DAYS As Integer,  _
                    ByVal WADMIN_TIMESHEET_SPAN As Byte,  _
                    ByVal WADMIN_WEEKLY_TIMESHEET_NUM_WEEKS As Byte,  _
                    ByVal WADMIN_MONTHLY_REPORTS_PER_MONTH As Byte,  _
                    ByVal WADMIN_MONTHLY_1PRD_1ST_START As Byte,  _
                    ByVal WADMIN_MONTHLY_2PRDS_1ST_START As Byte,  _
                    ByVal WADMIN_MONTHLY_2PRDS_1ST_END As Byte,  _
                    ByVal WADMIN_MONTHLY_3PRDS_1ST_START As Byte,  _
                    ByVal WADMIN_MONTHLY_3PRDS_1ST_END As Byte,  _
                    ByVal WADMIN_MONTHLY_3PRDS_2ND_END As Byte,  _
                    ByVal WADMIN_MAX_HOUR_PER_DAY As Decimal,  _
                    ByVal WADMIN_LOOKAHEAD As Integer,  _
                    ByVal WADMIN_TIMEPERIOD_GRANULARITY As Byte,  _
                    ByVal WADMIN_LICENSES As Integer,  _
                    ByVal WADMIN_AUTO_CREATE_SUBWEBS As Byte,  _
                    ByVal WADMIN_AUTO_ADD_USER_TO_SUBWEB As Byte,  _
                    ByVal WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB As Byte,  _
                    ByVal WADMIN_CURRENT_STS_SERVER_ID As Integer,  _
                    ByVal WADMIN_PUBDOCS_STS_SERVER_ID_P2002 As Integer,  _
                    ByVal WADMIN_PUBDOCS_STS_SERVER_ID As Integer,  _
                    ByVal WADMIN_ENABLE_ENTERPRISE As Byte,  _
                    ByVal WADMIN_DISPLAY_MASTER_IN_ENTERPRISE As Byte,  _
                    ByVal WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE As Byte,  _
                    ByVal WADMIN_NPE_LAST_RUN As Date,  _
                    ByVal WADMIN_NPE_NEXT_RUN As Date,  _
                    ByVal WADMIN_NPE_SCHEDULED_TIME As Integer,  _
                    ByVal WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002 As String,  _
                    ByVal WADMIN_PUBDOCS_STS_SUBWEB_NAME As String,  _
                    ByVal WADMIN_ENFORCE_CURRENCY As Byte,  _
                    ByVal WADMIN_LAST_STS_ADMIN_SYNCH_TIME As Date,  _
                    ByVal WADMIN_SMTP_SERVER_NAME As String,  _
                    ByVal WADMIN_SMTP_SERVER_PORT As Integer,  _
                    ByVal WADMIN_INTRANET_SERVER_URL As String,  _
                    ByVal WADMIN_EXTRANET_SERVER_URL As String,  _
                    ByVal WADMIN_ONLY_PRO_PUBLISH As Byte,  _
                    ByVal WADMIN_PROTECT_ACTUALS As Byte,  _
                    ByVal WADMIN_STS_TEMPLATE_LCID As Integer,  _
                    ByVal WADMIN_STS_TEMPLATE_ID As String,  _
                    ByVal WADMIN_STS_PRIMARY_OWNER_EMAIL As String,  _
                    ByVal WADMIN_STS_SECONDARY_OWNER_NAME As String,  _
                    ByVal WADMIN_STS_SECONDARY_OWNER_EMAIL As String,  _
                    ByVal WADMIN_STS_PORTAL_URL As String,  _
                    ByVal WADMIN_STS_PORTAL_NAME As String,  _
                    ByVal WADMIN_BUILD_TEAM_BY_RBS As Byte,  _
                    ByVal WADMIN_VERSION_MAJOR As Byte,  _
                    ByVal WADMIN_VERSION_MINOR As Byte,  _
                    ByVal WADMIN_VERSION_BUILD As Integer,  _
                    ByVal WADMIN_VERSION_REVISION As Byte,  _
                    ByVal WADMIN_IS_HOSTED_ORG As Byte,  _
                    ByVal WADMIN_USE_BASELINE_SUMMARY_DATA As Byte,  _
                    ByVal WADMIN_EMAIL_CHARSET As String,  _
                    ByVal WADMIN_EMAIL_SEND_HTML As Byte) As MSP_WEB_ADMINRow
            Dim rowMSP_WEB_ADMINRow As MSP_WEB_ADMINRow = CType(Me.NewRow,MSP_WEB_ADMINRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, WADMIN_AUTHENTICATION_TYPE, WADMIN_NEW_ACCOUNT_PRIVILEGE, WADMIN_IS_DELEGATION_ALLOWED, WADMIN_AUTH_REQUIRED_FOR_PUBLISH, WADMIN_WEEK_STARTS_ON, WADMIN_MIN_PASSWORD_LENGTH, WADMIN_NTFY_FROM_EMAIL, WADMIN_NTFY_EMAIL_TRAILER, WADMIN_ORG_EMAIL_ADDRESS, WADMIN_DEFAULT_LANGUAGE, WADMIN_DEFAULT_TRACKING_METHOD, WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS, WADMIN_IS_TRACKING_METHOD_LOCKED, WADMIN_TRANS_HISTORY_DAYS, WADMIN_TIMESHEET_SPAN, WADMIN_WEEKLY_TIMESHEET_NUM_WEEKS, WADMIN_MONTHLY_REPORTS_PER_MONTH, WADMIN_MONTHLY_1PRD_1ST_START, WADMIN_MONTHLY_2PRDS_1ST_START, WADMIN_MONTHLY_2PRDS_1ST_END, WADMIN_MONTHLY_3PRDS_1ST_START, WADMIN_MONTHLY_3PRDS_1ST_END, WADMIN_MONTHLY_3PRDS_2ND_END, WADMIN_MAX_HOUR_PER_DAY, WADMIN_LOOKAHEAD, WADMIN_TIMEPERIOD_GRANULARITY, WADMIN_LICENSES, WADMIN_AUTO_CREATE_SUBWEBS, WADMIN_AUTO_ADD_USER_TO_SUBWEB, WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB, WADMIN_CURRENT_STS_SERVER_ID, WADMIN_PUBDOCS_STS_SERVER_ID_P2002, WADMIN_PUBDOCS_STS_SERVER_ID, WADMIN_ENABLE_ENTERPRISE, WADMIN_DISPLAY_MASTER_IN_ENTERPRISE, WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE, WADMIN_NPE_LAST_RUN, WADMIN_NPE_NEXT_RUN, WADMIN_NPE_SCHEDULED_TIME, WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002, WADMIN_PUBDOCS_STS_SUBWEB_NAME, WADMIN_ENFORCE_CURRENCY, WADMIN_LAST_STS_ADMIN_SYNCH_TIME, WADMIN_SMTP_SERVER_NAME, WADMIN_SMTP_SERVER_PORT, WADMIN_INTRANET_SERVER_URL, WADMIN_EXTRANET_SERVER_URL, WADMIN_ONLY_PRO_PUBLISH, WADMIN_PROTECT_ACTUALS, WADMIN_STS_TEMPLATE_LCID, WADMIN_STS_TEMPLATE_ID, WADMIN_STS_PRIMARY_OWNER_EMAIL, WADMIN_STS_SECONDARY_OWNER_NAME, WADMIN_STS_SECONDARY_OWNER_EMAIL, WADMIN_STS_PORTAL_URL, WADMIN_STS_PORTAL_NAME, WADMIN_BUILD_TEAM_BY_RBS, WADMIN_VERSION_MAJOR, WADMIN_VERSION_MINOR, WADMIN_VERSION_BUILD, WADMIN_VERSION_REVISION, WADMIN_IS_HOSTED_ORG, WADMIN_USE_BASELINE_SUMMARY_DATA, WADMIN_EMAIL_CHARSET, WADMIN_EMAIL_SEND_HTML}
            rowMSP_WEB_ADMINRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMSP_WEB_ADMINRow)
            Return rowMSP_WEB_ADMINRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByWADMIN_IDFAKE(ByVal WADMIN_IDFAKE As Integer) As MSP_WEB_ADMINRow
            Return CType(Me.Rows.Find(New Object() {WADMIN_IDFAKE}),MSP_WEB_ADMINRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MSP_WEB_ADMINDataTable = CType(MyBase.Clone,MSP_WEB_ADMINDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MSP_WEB_ADMINDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnWADMIN_IDFAKE = MyBase.Columns("WADMIN_IDFAKE")
            Me.columnWADMIN_AUTHENTICATION_TYPE = MyBase.Columns("WADMIN_AUTHENTICATION_TYPE")
            Me.columnWADMIN_NEW_ACCOUNT_PRIVILEGE = MyBase.Columns("WADMIN_NEW_ACCOUNT_PRIVILEGE")
            Me.columnWADMIN_IS_DELEGATION_ALLOWED = MyBase.Columns("WADMIN_IS_DELEGATION_ALLOWED")
            Me.columnWADMIN_AUTH_REQUIRED_FOR_PUBLISH = MyBase.Columns("WADMIN_AUTH_REQUIRED_FOR_PUBLISH")
            Me.columnWADMIN_WEEK_STARTS_ON = MyBase.Columns("WADMIN_WEEK_STARTS_ON")
            Me.columnWADMIN_MIN_PASSWORD_LENGTH = MyBase.Columns("WADMIN_MIN_PASSWORD_LENGTH")
            Me.columnWADMIN_NTFY_FROM_EMAIL = MyBase.Columns("WADMIN_NTFY_FROM_EMAIL")
            Me.columnWADMIN_NTFY_EMAIL_TRAILER = MyBase.Columns("WADMIN_NTFY_EMAIL_TRAILER")
            Me.columnWADMIN_ORG_EMAIL_ADDRESS = MyBase.Columns("WADMIN_ORG_EMAIL_ADDRESS")
            Me.columnWADMIN_DEFAULT_LANGUAGE = MyBase.Columns("WADMIN_DEFAULT_LANGUAGE")
            Me.columnWADMIN_DEFAULT_TRACKING_METHOD = MyBase.Columns("WADMIN_DEFAULT_TRACKING_METHOD")
            Me.columnWADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS = MyBase.Columns("WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS")
            Me.columnWADMIN_IS_TRACKING_METHOD_LOCKED = MyBase.Columns("WADMIN_IS_TRACKING_METHOD_LOCKED")
            Me.columnWADMIN_TRANS_HISTORY_DAYS = MyBase.Columns("WADMIN_TRANS_HISTORY_DAYS")
            Me.columnWADMIN_TIMESHEET_SPAN = MyBase.Columns("WADMIN_TIMESHEET_SPAN")
            Me.columnWADMIN_WEEKLY_TIMESHEET_NUM_WEEKS = MyBase.Columns("WADMIN_WEEKLY_TIMESHEET_NUM_WEEKS")
            Me.columnWADMIN_MONTHLY_REPORTS_PER_MONTH = MyBase.Columns("WADMIN_MONTHLY_REPORTS_PER_MONTH")
            Me.columnWADMIN_MONTHLY_1PRD_1ST_START = MyBase.Columns("WADMIN_MONTHLY_1PRD_1ST_START")
            Me.columnWADMIN_MONTHLY_2PRDS_1ST_START = MyBase.Columns("WADMIN_MONTHLY_2PRDS_1ST_START")
            Me.columnWADMIN_MONTHLY_2PRDS_1ST_END = MyBase.Columns("WADMIN_MONTHLY_2PRDS_1ST_END")
            Me.columnWADMIN_MONTHLY_3PRDS_1ST_START = MyBase.Columns("WADMIN_MONTHLY_3PRDS_1ST_START")
            Me.columnWADMIN_MONTHLY_3PRDS_1ST_END = MyBase.Columns("WADMIN_MONTHLY_3PRDS_1ST_END")
            Me.columnWADMIN_MONTHLY_3PRDS_2ND_END = MyBase.Columns("WADMIN_MONTHLY_3PRDS_2ND_END")
            Me.columnWADMIN_MAX_HOUR_PER_DAY = MyBase.Columns("WADMIN_MAX_HOUR_PER_DAY")
            Me.columnWADMIN_LOOKAHEAD = MyBase.Columns("WADMIN_LOOKAHEAD")
            Me.columnWADMIN_TIMEPERIOD_GRANULARITY = MyBase.Columns("WADMIN_TIMEPERIOD_GRANULARITY")
            Me.columnWADMIN_LICENSES = MyBase.Columns("WADMIN_LICENSES")
            Me.columnWADMIN_AUTO_CREATE_SUBWEBS = MyBase.Columns("WADMIN_AUTO_CREATE_SUBWEBS")
            Me.columnWADMIN_AUTO_ADD_USER_TO_SUBWEB = MyBase.Columns("WADMIN_AUTO_ADD_USER_TO_SUBWEB")
            Me.columnWADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB = MyBase.Columns("WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB")
            Me.columnWADMIN_CURRENT_STS_SERVER_ID = MyBase.Columns("WADMIN_CURRENT_STS_SERVER_ID")
            Me.columnWADMIN_PUBDOCS_STS_SERVER_ID_P2002 = MyBase.Columns("WADMIN_PUBDOCS_STS_SERVER_ID_P2002")
            Me.columnWADMIN_PUBDOCS_STS_SERVER_ID = MyBase.Columns("WADMIN_PUBDOCS_STS_SERVER_ID")
            Me.columnWADMIN_ENABLE_ENTERPRISE = MyBase.Columns("WADMIN_ENABLE_ENTERPRISE")
            Me.columnWADMIN_DISPLAY_MASTER_IN_ENTERPRISE = MyBase.Columns("WADMIN_DISPLAY_MASTER_IN_ENTERPRISE")
            Me.columnWADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE = MyBase.Columns("WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE")
            Me.columnWADMIN_NPE_LAST_RUN = MyBase.Columns("WADMIN_NPE_LAST_RUN")
            Me.columnWADMIN_NPE_NEXT_RUN = MyBase.Columns("WADMIN_NPE_NEXT_RUN")
            Me.columnWADMIN_NPE_SCHEDULED_TIME = MyBase.Columns("WADMIN_NPE_SCHEDULED_TIME")
            Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002 = MyBase.Columns("WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002")
            Me.columnWADMIN_PUBDOCS_STS_SUBWEB_NAME = MyBase.Columns("WADMIN_PUBDOCS_STS_SUBWEB_NAME")
            Me.columnWADMIN_ENFORCE_CURRENCY = MyBase.Columns("WADMIN_ENFORCE_CURRENCY")
            Me.columnWADMIN_LAST_STS_ADMIN_SYNCH_TIME = MyBase.Columns("WADMIN_LAST_STS_ADMIN_SYNCH_TIME")
            Me.columnWADMIN_SMTP_SERVER_NAME = MyBase.Columns("WADMIN_SMTP_SERVER_NAME")
            Me.columnWADMIN_SMTP_SERVER_PORT = MyBase.Columns("WADMIN_SMTP_SERVER_PORT")
            Me.columnWADMIN_INTRANET_SERVER_URL = MyBase.Columns("WADMIN_INTRANET_SERVER_URL")
            Me.columnWADMIN_EXTRANET_SERVER_URL = MyBase.Columns("WADMIN_EXTRANET_SERVER_URL")
            Me.columnWADMIN_ONLY_PRO_PUBLISH = MyBase.Columns("WADMIN_ONLY_PRO_PUBLISH")
            Me.columnWADMIN_PROTECT_ACTUALS = MyBase.Columns("WADMIN_PROTECT_ACTUALS")
            Me.columnWADMIN_STS_TEMPLATE_LCID = MyBase.Columns("WADMIN_STS_TEMPLATE_LCID")
            Me.columnWADMIN_STS_TEMPLATE_ID = MyBase.Columns("WADMIN_STS_TEMPLATE_ID")
            Me.columnWADMIN_STS_PRIMARY_OWNER_EMAIL = MyBase.Columns("WADMIN_STS_PRIMARY_OWNER_EMAIL")
            Me.columnWADMIN_STS_SECONDARY_OWNER_NAME = MyBase.Columns("WADMIN_STS_SECONDARY_OWNER_NAME")
            Me.columnWADMIN_STS_SECONDARY_OWNER_EMAIL = MyBase.Columns("WADMIN_STS_SECONDARY_OWNER_EMAIL")
            Me.columnWADMIN_STS_PORTAL_URL = MyBase.Columns("WADMIN_STS_PORTAL_URL")
            Me.columnWADMIN_STS_PORTAL_NAME = MyBase.Columns("WADMIN_STS_PORTAL_NAME")
            Me.columnWADMIN_BUILD_TEAM_BY_RBS = MyBase.Columns("WADMIN_BUILD_TEAM_BY_RBS")
            Me.columnWADMIN_VERSION_MAJOR = MyBase.Columns("WADMIN_VERSION_MAJOR")
            Me.columnWADMIN_VERSION_MINOR = MyBase.Columns("WADMIN_VERSION_MINOR")
            Me.columnWADMIN_VERSION_BUILD = MyBase.Columns("WADMIN_VERSION_BUILD")
            Me.columnWADMIN_VERSION_REVISION = MyBase.Columns("WADMIN_VERSION_REVISION")
            Me.columnWADMIN_IS_HOSTED_ORG = MyBase.Columns("WADMIN_IS_HOSTED_ORG")
            Me.columnWADMIN_USE_BASELINE_SUMMARY_DATA = MyBase.Columns("WADMIN_USE_BASELINE_SUMMARY_DATA")
            Me.columnWADMIN_EMAIL_CHARSET = MyBase.Columns("WADMIN_EMAIL_CHARSET")
            Me.columnWADMIN_EMAIL_SEND_HTML = MyBase.Columns("WADMIN_EMAIL_SEND_HTML")
        End Sub
        
    End Class
    
End Class
