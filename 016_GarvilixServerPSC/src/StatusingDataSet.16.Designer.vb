Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_INFO_START_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_INFO_START_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_START_DATE' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_INFO_START_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_INFO_CURRENT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_INFO_CURRENT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_CURRENT_DATE' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_INFO_CURRENT_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_INFO_STATUS_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_INFO_STATUS_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_STATUS_DATE' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_INFO_STATUS_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_INFO_FINISH_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_INFO_FINISH_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_FINISH_DATE' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_INFO_FINISH_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CAL_UID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProjects.CAL_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAL_UID' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.CAL_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_MINUTES_PER_DAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_MINUTES_PER_DAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MINUTES_PER_DAY' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_MINUTES_PER_DAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_MOVE_ACTUAL_IF_LATER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_MOVE_ACTUAL_IF_LATERColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_MOVE_ACTUAL_IF_LATER' in table 'Projects' is DBNull." &  _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_MOVE_ACTUAL_IF_LATERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_MOVE_REMAINING_TO_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_MOVE_REMAINING_TO_STATUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_MOVE_REMAINING_TO_STATUS' in table 'Projects' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_MOVE_REMAINING_TO_STATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_MOVE_REMAINING_IF_EARLIER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_MOVE_REMAINING_IF_EARLIERColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_MOVE_REMAINING_IF_EARLIER' in table 'Projects' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_MOVE_REMAINING_IF_EARLIERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_MOVE_ACTUAL_TO_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_MOVE_ACTUAL_TO_STATUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_MOVE_ACTUAL_TO_STATUS' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_MOVE_ACTUAL_TO_STATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_DEF_CAL() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_DEF_CALColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_DEF_CAL' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_DEF_CALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_DEF_FIX_COST_ACCRUAL() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_FIX_COST_ACCRUAL' in table 'Projects' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_DEF_TASK_TYPE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_DEF_TASK_TYPEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DEF_TASK_TYPE' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_DEF_TASK_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_DUR_ENTRY_FMT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_DUR_ENTRY_FMTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DUR_ENTRY_FMT' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_DUR_ENTRY_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_NEW_TASK_EST() As Boolean
            Get
                Return CType(Me(Me.tableProjects.PROJ_OPT_NEW_TASK_ESTColumn),Boolean)
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_NEW_TASK_ESTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN() As Boolean
            Get
                Return CType(Me(Me.tableProjects.PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn),Boolean)
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CAL_UID_BASELINE() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProjects.CAL_UID_BASELINEColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAL_UID_BASELINE' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.CAL_UID_BASELINEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_WORK_ENTRY_FMT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_WORK_ENTRY_FMTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_WORK_ENTRY_FMT' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_WORK_ENTRY_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CALC_ACT_COSTS() As Boolean
            Get
                Return CType(Me(Me.tableProjects.PROJ_OPT_CALC_ACT_COSTSColumn),Boolean)
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_CALC_ACT_COSTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_SPREAD_ACT_COSTS() As Boolean
            Get
                Return CType(Me(Me.tableProjects.PROJ_OPT_SPREAD_ACT_COSTSColumn),Boolean)
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_SPREAD_ACT_COSTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_SYMBOL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_CURRENCY_SYMBOLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_SYMBOL' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_CURRENCY_SYMBOLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_DIGITS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_CURRENCY_DIGITSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_DIGITS' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_CURRENCY_DIGITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_POSITION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_CURRENCY_POSITIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_POSITION' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_CURRENCY_POSITIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_CURRENCY_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_CODE' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_CURRENCY_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_HONOR_CONSTRAINTS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_OPT_HONOR_CONSTRAINTSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_HONOR_CONSTRAINTS' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_OPT_HONOR_CONSTRAINTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WPROJ_TRACKING_METHOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjects.WPROJ_TRACKING_METHODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_TRACKING_METHOD' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.WPROJ_TRACKING_METHODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WRES_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableProjects.WRES_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableProjects.WRES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableProjects.PROJ_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableProjects.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_NAMENull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_NAMENull()
            Me(Me.tableProjects.PROJ_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_SCHED_FROMNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_INFO_SCHED_FROMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_SCHED_FROMNull()
            Me(Me.tableProjects.PROJ_INFO_SCHED_FROMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_START_DATENull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_INFO_START_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_START_DATENull()
            Me(Me.tableProjects.PROJ_INFO_START_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_CURRENT_DATENull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_INFO_CURRENT_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_CURRENT_DATENull()
            Me(Me.tableProjects.PROJ_INFO_CURRENT_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_STATUS_DATENull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_INFO_STATUS_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_STATUS_DATENull()
            Me(Me.tableProjects.PROJ_INFO_STATUS_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_INFO_FINISH_DATENull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_INFO_FINISH_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_INFO_FINISH_DATENull()
            Me(Me.tableProjects.PROJ_INFO_FINISH_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAL_UIDNull() As Boolean
            Return Me.IsNull(Me.tableProjects.CAL_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAL_UIDNull()
            Me(Me.tableProjects.CAL_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_MINUTES_PER_DAYNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_OPT_MINUTES_PER_DAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_MINUTES_PER_DAYNull()
            Me(Me.tableProjects.PROJ_OPT_MINUTES_PER_DAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_MOVE_ACTUAL_IF_LATERNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_MOVE_ACTUAL_IF_LATERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_MOVE_ACTUAL_IF_LATERNull()
            Me(Me.tableProjects.PROJ_MOVE_ACTUAL_IF_LATERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_MOVE_REMAINING_TO_STATUSNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_MOVE_REMAINING_TO_STATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_MOVE_REMAINING_TO_STATUSNull()
            Me(Me.tableProjects.PROJ_MOVE_REMAINING_TO_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_MOVE_REMAINING_IF_EARLIERNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_MOVE_REMAINING_IF_EARLIERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_MOVE_REMAINING_IF_EARLIERNull()
            Me(Me.tableProjects.PROJ_MOVE_REMAINING_IF_EARLIERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_MOVE_ACTUAL_TO_STATUSNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_MOVE_ACTUAL_TO_STATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_MOVE_ACTUAL_TO_STATUSNull()
            Me(Me.tableProjects.PROJ_MOVE_ACTUAL_TO_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_DEF_CALNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_DEF_CALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_DEF_CALNull()
            Me(Me.tableProjects.PROJ_DEF_CALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_FIX_COST_ACCRUALNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_FIX_COST_ACCRUALNull()
            Me(Me.tableProjects.PROJ_OPT_DEF_FIX_COST_ACCRUALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DEF_TASK_TYPENull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_OPT_DEF_TASK_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DEF_TASK_TYPENull()
            Me(Me.tableProjects.PROJ_OPT_DEF_TASK_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_DUR_ENTRY_FMTNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_OPT_DUR_ENTRY_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_DUR_ENTRY_FMTNull()
            Me(Me.tableProjects.PROJ_OPT_DUR_ENTRY_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAL_UID_BASELINENull() As Boolean
            Return Me.IsNull(Me.tableProjects.CAL_UID_BASELINEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAL_UID_BASELINENull()
            Me(Me.tableProjects.CAL_UID_BASELINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_WORK_ENTRY_FMTNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_OPT_WORK_ENTRY_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_WORK_ENTRY_FMTNull()
            Me(Me.tableProjects.PROJ_OPT_WORK_ENTRY_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_SYMBOLNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_OPT_CURRENCY_SYMBOLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_SYMBOLNull()
            Me(Me.tableProjects.PROJ_OPT_CURRENCY_SYMBOLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_DIGITSNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PROJ_OPT_CURRENCY_DIGITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_DIGITSNull()
            Me(Me.tableProjects.PROJ_OPT_CURRENCY_DIGITSColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
