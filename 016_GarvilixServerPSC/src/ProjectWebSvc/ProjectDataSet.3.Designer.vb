Namespace ProjectWebSvc
Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAL_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.CAL_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAL_NAME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.CAL_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_PROP_CATEGORY() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROP_CATEGORYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROP_CATEGORY' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROP_CATEGORYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_PROP_COMPANY() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROP_COMPANYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROP_COMPANY' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROP_COMPANYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_PROP_KEYWORDS() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROP_KEYWORDSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROP_KEYWORDS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROP_KEYWORDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_PROP_MANAGER() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROP_MANAGERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROP_MANAGER' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROP_MANAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_PROP_SUBJECT() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROP_SUBJECTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROP_SUBJECT' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROP_SUBJECTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_PROP_TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROP_TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROP_TITLE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROP_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_CALC_ACT_COSTS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_CALC_ACT_COSTSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CALC_ACT_COSTS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_CALC_ACT_COSTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_CRITICAL_SLACK_LIMIT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_CRITICAL_SLACK_LIMITColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CRITICAL_SLACK_LIMIT' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_CRITICAL_SLACK_LIMITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_CURRENCY_DIGITS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_CURRENCY_DIGITSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_DIGITS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_CURRENCY_DIGITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_CURRENCY_POSITION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_CURRENCY_POSITIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_POSITION' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_CURRENCY_POSITIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_CURRENCY_SYMBOL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_CURRENCY_SYMBOLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_SYMBOL' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_CURRENCY_SYMBOLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_CURRENCY_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_CURRENCY_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_CODE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_CURRENCY_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN' in table 'Project' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_INFO_CURRENT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_CURRENT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_CURRENT_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_CURRENT_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_DEF_FINISH_TIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DEF_FINISH_TIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_FINISH_TIME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DEF_FINISH_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_DEF_FIX_COST_ACCRUAL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_FIX_COST_ACCRUAL' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_DEF_OVT_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DEF_OVT_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_OVT_RATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DEF_OVT_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_DEF_STD_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DEF_STD_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_STD_RATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DEF_STD_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_DEF_START_TIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DEF_START_TIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_START_TIME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DEF_START_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_DEF_TASK_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DEF_TASK_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_TASK_TYPE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DEF_TASK_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WPROJ_TRACKING_METHOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.WPROJ_TRACKING_METHODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_TRACKING_METHOD' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.WPROJ_TRACKING_METHODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_DUR_ENTRY_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DUR_ENTRY_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DUR_ENTRY_FMT' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DUR_ENTRY_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_INFO_FINISH_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_FINISH_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_FINISH_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_FINISH_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_HONOR_CONSTRAINTS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_HONOR_CONSTRAINTSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_HONOR_CONSTRAINTS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_HONOR_CONSTRAINTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_MULT_CRITICAL_PATHS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MULT_CRITICAL_PATHSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MULT_CRITICAL_PATHS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MULT_CRITICAL_PATHSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_INFO_SCHED_FROM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_SCHED_FROMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_SCHED_FROM' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_SCHED_FROMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_SPLIT_IN_PROGRESS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_SPLIT_IN_PROGRESSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_SPLIT_IN_PROGRESS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_SPLIT_IN_PROGRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_SPREAD_ACT_COSTS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_SPREAD_ACT_COSTSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_SPREAD_ACT_COSTS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_SPREAD_ACT_COSTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_SPREAD_PCT_COMP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_SPREAD_PCT_COMPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_SPREAD_PCT_COMP' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_SPREAD_PCT_COMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_INFO_START_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_START_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_START_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_START_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_INFO_STATUS_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_STATUS_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_STATUS_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_STATUS_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_TASK_UPDATES_RES() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_TASK_UPDATES_RESColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_TASK_UPDATES_RES' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_TASK_UPDATES_RESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_OPT_WORK_ENTRY_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_WORK_ENTRY_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_WORK_ENTRY_FMT' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_WORK_ENTRY_FMTColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
