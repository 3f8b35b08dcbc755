Option Strict Off
Option Explicit On

Partial Public Class datasetWebAdmin
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MSP_WEB_ADMINRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_NEW_ACCOUNT_PRIVILEGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_NEW_ACCOUNT_PRIVILEGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_NEW_ACCOUNT_PRIVILEGE' in table 'MSP_WEB_ADMIN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_NEW_ACCOUNT_PRIVILEGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_IS_DELEGATION_ALLOWED() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_DELEGATION_ALLOWEDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_IS_DELEGATION_ALLOWED' in table 'MSP_WEB_ADMIN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_DELEGATION_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_AUTH_REQUIRED_FOR_PUBLISH() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTH_REQUIRED_FOR_PUBLISHColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_AUTH_REQUIRED_FOR_PUBLISH' in table 'MSP_WEB_ADMIN' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTH_REQUIRED_FOR_PUBLISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_WEEK_STARTS_ON() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_WEEK_STARTS_ONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_WEEK_STARTS_ON' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_WEEK_STARTS_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MIN_PASSWORD_LENGTH() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MIN_PASSWORD_LENGTHColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MIN_PASSWORD_LENGTH' in table 'MSP_WEB_ADMIN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MIN_PASSWORD_LENGTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_NTFY_FROM_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_FROM_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_NTFY_FROM_EMAIL' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_FROM_EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_NTFY_EMAIL_TRAILER() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_EMAIL_TRAILERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_NTFY_EMAIL_TRAILER' in table 'MSP_WEB_ADMIN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_NTFY_EMAIL_TRAILERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_ORG_EMAIL_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_ORG_EMAIL_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_ORG_EMAIL_ADDRESS' in table 'MSP_WEB_ADMIN' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_ORG_EMAIL_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_DEFAULT_LANGUAGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_LANGUAGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_DEFAULT_LANGUAGE' in table 'MSP_WEB_ADMIN' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_LANGUAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_DEFAULT_TRACKING_METHOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_TRACKING_METHODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_DEFAULT_TRACKING_METHOD' in table 'MSP_WEB_ADMIN' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_DEFAULT_TRACKING_METHODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTSColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTS' in table 'MSP_WEB_ADM"& _ 
                            "IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_CAN_PUBLISH_CONSOLIDATED_PROJECTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_IS_TRACKING_METHOD_LOCKED() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_TRACKING_METHOD_LOCKEDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_IS_TRACKING_METHOD_LOCKED' in table 'MSP_WEB_ADMIN' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_IS_TRACKING_METHOD_LOCKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_TRANS_HISTORY_DAYS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_TRANS_HISTORY_DAYSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_TRANS_HISTORY_DAYS' in table 'MSP_WEB_ADMIN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_TRANS_HISTORY_DAYSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_TIMESHEET_SPAN() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_TIMESHEET_SPANColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_TIMESHEET_SPAN' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_TIMESHEET_SPANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_WEEKLY_TIMESHEET_NUM_WEEKS() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_WEEKLY_TIMESHEET_NUM_WEEKSColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_WEEKLY_TIMESHEET_NUM_WEEKS' in table 'MSP_WEB_ADMIN' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_WEEKLY_TIMESHEET_NUM_WEEKSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MONTHLY_REPORTS_PER_MONTH() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_REPORTS_PER_MONTHColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MONTHLY_REPORTS_PER_MONTH' in table 'MSP_WEB_ADMIN' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_REPORTS_PER_MONTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MONTHLY_1PRD_1ST_START() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_1PRD_1ST_STARTColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MONTHLY_1PRD_1ST_START' in table 'MSP_WEB_ADMIN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_1PRD_1ST_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MONTHLY_2PRDS_1ST_START() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_STARTColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MONTHLY_2PRDS_1ST_START' in table 'MSP_WEB_ADMIN' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MONTHLY_2PRDS_1ST_END() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_ENDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MONTHLY_2PRDS_1ST_END' in table 'MSP_WEB_ADMIN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_2PRDS_1ST_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MONTHLY_3PRDS_1ST_START() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_STARTColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MONTHLY_3PRDS_1ST_START' in table 'MSP_WEB_ADMIN' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MONTHLY_3PRDS_1ST_END() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_ENDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MONTHLY_3PRDS_1ST_END' in table 'MSP_WEB_ADMIN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_1ST_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MONTHLY_3PRDS_2ND_END() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_2ND_ENDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MONTHLY_3PRDS_2ND_END' in table 'MSP_WEB_ADMIN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MONTHLY_3PRDS_2ND_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_MAX_HOUR_PER_DAY() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_MAX_HOUR_PER_DAYColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_MAX_HOUR_PER_DAY' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_MAX_HOUR_PER_DAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_LOOKAHEAD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_LOOKAHEADColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_LOOKAHEAD' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_LOOKAHEADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_TIMEPERIOD_GRANULARITY() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_TIMEPERIOD_GRANULARITYColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_TIMEPERIOD_GRANULARITY' in table 'MSP_WEB_ADMIN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_TIMEPERIOD_GRANULARITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_LICENSES() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_LICENSESColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_LICENSES' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_LICENSESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_AUTO_CREATE_SUBWEBS() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_CREATE_SUBWEBSColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_AUTO_CREATE_SUBWEBS' in table 'MSP_WEB_ADMIN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_CREATE_SUBWEBSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_AUTO_ADD_USER_TO_SUBWEB() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_TO_SUBWEBColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_AUTO_ADD_USER_TO_SUBWEB' in table 'MSP_WEB_ADMIN' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_TO_SUBWEBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEBColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEB' in table 'MSP_WEB"& _ 
                            "_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_AUTO_ADD_USER_AS_ADV_AUTHOR_TO_SUBWEBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_CURRENT_STS_SERVER_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_CURRENT_STS_SERVER_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_CURRENT_STS_SERVER_ID' in table 'MSP_WEB_ADMIN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_CURRENT_STS_SERVER_IDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
