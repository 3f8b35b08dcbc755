Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WPROJ_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.WPROJ_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_DESCRIPTION' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.WPROJ_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WPROJ_LAST_PUB() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.WPROJ_LAST_PUBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_LAST_PUB' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.WPROJ_LAST_PUBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_LAST_SAVED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_LAST_SAVEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_LAST_SAVED' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_LAST_SAVEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CREATED_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.CREATED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CREATED_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.CREATED_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_NAMENull()
            Me(Me.tableProject.PROJ_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_TYPENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_TYPENull()
            Me(Me.tableProject.PROJ_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROP_AUTHORNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROP_AUTHORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROP_AUTHORNull()
            Me(Me.tableProject.PROJ_PROP_AUTHORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAL_UIDNull() As Boolean
            Return Me.IsNull(Me.tableProject.CAL_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAL_UIDNull()
            Me(Me.tableProject.CAL_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAL_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProject.CAL_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAL_NAMENull()
            Me(Me.tableProject.CAL_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROP_CATEGORYNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROP_CATEGORYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROP_CATEGORYNull()
            Me(Me.tableProject.PROJ_PROP_CATEGORYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROP_COMPANYNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROP_COMPANYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROP_COMPANYNull()
            Me(Me.tableProject.PROJ_PROP_COMPANYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROP_KEYWORDSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROP_KEYWORDSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROP_KEYWORDSNull()
            Me(Me.tableProject.PROJ_PROP_KEYWORDSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROP_MANAGERNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROP_MANAGERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROP_MANAGERNull()
            Me(Me.tableProject.PROJ_PROP_MANAGERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROP_SUBJECTNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROP_SUBJECTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROP_SUBJECTNull()
            Me(Me.tableProject.PROJ_PROP_SUBJECTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROP_TITLENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROP_TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROP_TITLENull()
            Me(Me.tableProject.PROJ_PROP_TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CALC_ACT_COSTSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_CALC_ACT_COSTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CALC_ACT_COSTSNull()
            Me(Me.tableProject.PROJ_OPT_CALC_ACT_COSTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CRITICAL_SLACK_LIMITNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_CRITICAL_SLACK_LIMITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CRITICAL_SLACK_LIMITNull()
            Me(Me.tableProject.PROJ_OPT_CRITICAL_SLACK_LIMITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_DIGITSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_CURRENCY_DIGITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_DIGITSNull()
            Me(Me.tableProject.PROJ_OPT_CURRENCY_DIGITSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_POSITIONNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_CURRENCY_POSITIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_POSITIONNull()
            Me(Me.tableProject.PROJ_OPT_CURRENCY_POSITIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_SYMBOLNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_CURRENCY_SYMBOLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_SYMBOLNull()
            Me(Me.tableProject.PROJ_OPT_CURRENCY_SYMBOLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_CODENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_CURRENCY_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_CODENull()
            Me(Me.tableProject.PROJ_OPT_CURRENCY_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENNull()
            Me(Me.tableProject.PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_CURRENT_DATENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_INFO_CURRENT_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_CURRENT_DATENull()
            Me(Me.tableProject.PROJ_INFO_CURRENT_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_FINISH_TIMENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DEF_FINISH_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_FINISH_TIMENull()
            Me(Me.tableProject.PROJ_OPT_DEF_FINISH_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_FIX_COST_ACCRUALNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_FIX_COST_ACCRUALNull()
            Me(Me.tableProject.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_OVT_RATENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DEF_OVT_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_OVT_RATENull()
            Me(Me.tableProject.PROJ_OPT_DEF_OVT_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_STD_RATENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DEF_STD_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_STD_RATENull()
            Me(Me.tableProject.PROJ_OPT_DEF_STD_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_START_TIMENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DEF_START_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_START_TIMENull()
            Me(Me.tableProject.PROJ_OPT_DEF_START_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_TASK_TYPENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DEF_TASK_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_TASK_TYPENull()
            Me(Me.tableProject.PROJ_OPT_DEF_TASK_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWPROJ_TRACKING_METHODNull() As Boolean
            Return Me.IsNull(Me.tableProject.WPROJ_TRACKING_METHODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWPROJ_TRACKING_METHODNull()
            Me(Me.tableProject.WPROJ_TRACKING_METHODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DUR_ENTRY_FMTNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DUR_ENTRY_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DUR_ENTRY_FMTNull()
            Me(Me.tableProject.PROJ_OPT_DUR_ENTRY_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_FINISH_DATENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_INFO_FINISH_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_FINISH_DATENull()
            Me(Me.tableProject.PROJ_INFO_FINISH_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_HONOR_CONSTRAINTSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_HONOR_CONSTRAINTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_HONOR_CONSTRAINTSNull()
            Me(Me.tableProject.PROJ_OPT_HONOR_CONSTRAINTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MULT_CRITICAL_PATHSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_MULT_CRITICAL_PATHSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MULT_CRITICAL_PATHSNull()
            Me(Me.tableProject.PROJ_OPT_MULT_CRITICAL_PATHSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_SCHED_FROMNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_INFO_SCHED_FROMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_SCHED_FROMNull()
            Me(Me.tableProject.PROJ_INFO_SCHED_FROMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_SPLIT_IN_PROGRESSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_SPLIT_IN_PROGRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_SPLIT_IN_PROGRESSNull()
            Me(Me.tableProject.PROJ_OPT_SPLIT_IN_PROGRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_SPREAD_ACT_COSTSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_SPREAD_ACT_COSTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_SPREAD_ACT_COSTSNull()
            Me(Me.tableProject.PROJ_OPT_SPREAD_ACT_COSTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_SPREAD_PCT_COMPNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_SPREAD_PCT_COMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_SPREAD_PCT_COMPNull()
            Me(Me.tableProject.PROJ_OPT_SPREAD_PCT_COMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_START_DATENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_INFO_START_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_START_DATENull()
            Me(Me.tableProject.PROJ_INFO_START_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_STATUS_DATENull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_INFO_STATUS_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_STATUS_DATENull()
            Me(Me.tableProject.PROJ_INFO_STATUS_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_TASK_UPDATES_RESNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_TASK_UPDATES_RESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_TASK_UPDATES_RESNull()
            Me(Me.tableProject.PROJ_OPT_TASK_UPDATES_RESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_WORK_ENTRY_FMTNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_WORK_ENTRY_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_WORK_ENTRY_FMTNull()
            Me(Me.tableProject.PROJ_OPT_WORK_ENTRY_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_NEW_TASK_ESTNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_NEW_TASK_ESTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_NEW_TASK_ESTNull()
            Me(Me.tableProject.PROJ_OPT_NEW_TASK_ESTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_PROTECTED_ACTUALS_SYNCHNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_PROTECTED_ACTUALS_SYNCHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_PROTECTED_ACTUALS_SYNCHNull()
            Me(Me.tableProject.PROJ_PROTECTED_ACTUALS_SYNCHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectOptionDefaultOvertimeRateFormatNull() As Boolean
            Return Me.IsNull(Me.tableProject.ProjectOptionDefaultOvertimeRateFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectOptionDefaultOvertimeRateFormatNull()
            Me(Me.tableProject.ProjectOptionDefaultOvertimeRateFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectOptionDefaultStandardRateFormatNull() As Boolean
            Return Me.IsNull(Me.tableProject.ProjectOptionDefaultStandardRateFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectOptionDefaultStandardRateFormatNull()
            Me(Me.tableProject.ProjectOptionDefaultStandardRateFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_FY_START_MONTHNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_FY_START_MONTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_FY_START_MONTHNull()
            Me(Me.tableProject.PROJ_OPT_FY_START_MONTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_FY_USE_START_YRNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_FY_USE_START_YRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_FY_USE_START_YRNull()
            Me(Me.tableProject.PROJ_OPT_FY_USE_START_YRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MINUTES_PER_DAYNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_MINUTES_PER_DAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MINUTES_PER_DAYNull()
            Me(Me.tableProject.PROJ_OPT_MINUTES_PER_DAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MINUTES_PER_WEEKNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_MINUTES_PER_WEEKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MINUTES_PER_WEEKNull()
            Me(Me.tableProject.PROJ_OPT_MINUTES_PER_WEEKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DAYS_PER_MONTHNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_DAYS_PER_MONTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DAYS_PER_MONTHNull()
            Me(Me.tableProject.PROJ_OPT_DAYS_PER_MONTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MOVE_ACTUAL_IF_LATERNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_IF_LATERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MOVE_ACTUAL_IF_LATERNull()
            Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_IF_LATERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MOVE_ACTUAL_TO_STATUSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_TO_STATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MOVE_ACTUAL_TO_STATUSNull()
            Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_TO_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MOVE_REMAINING_IF_EARLIERNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_MOVE_REMAINING_IF_EARLIERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MOVE_REMAINING_IF_EARLIERNull()
            Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_IF_EARLIERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MOVE_REMAINING_TO_STATUSNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_MOVE_REMAINING_TO_STATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MOVE_REMAINING_TO_STATUSNull()
            Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_TO_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_SHOW_EST_DURNull() As Boolean
            Return Me.IsNull(Me.tableProject.PROJ_OPT_SHOW_EST_DURColumn)
        End Function
        
    End Class
    
End Class
