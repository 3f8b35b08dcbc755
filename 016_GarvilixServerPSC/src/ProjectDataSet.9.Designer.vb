Option Strict Off
Option Explicit On

Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TaskRow
        Inherits Global.System.Data.DataRow
        
        Private tableTask As TaskDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_TCPI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_TCPIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_TCPI' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_TCPIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_WORK_VAR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_WORK_VARColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_WORK_VAR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_WORK_VARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PARENT_UIDNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_PARENT_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PARENT_UIDNull()
            Me(Me.tableTask.TASK_PARENT_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_NAMENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_NAMENull()
            Me(Me.tableTask.TASK_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IDNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IDNull()
            Me(Me.tableTask.TASK_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_MILESTONENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_MILESTONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_MILESTONENull()
            Me(Me.tableTask.TASK_IS_MILESTONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_SUMMARYNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_SUMMARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_SUMMARYNull()
            Me(Me.tableTask.TASK_IS_SUMMARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_MARKEDNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_MARKEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_MARKEDNull()
            Me(Me.tableTask.TASK_IS_MARKEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IGNORES_RES_CALNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IGNORES_RES_CALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IGNORES_RES_CALNull()
            Me(Me.tableTask.TASK_IGNORES_RES_CALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_EFFORT_DRIVENNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_EFFORT_DRIVENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_EFFORT_DRIVENNull()
            Me(Me.tableTask.TASK_IS_EFFORT_DRIVENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_CRITICALNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_CRITICALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_CRITICALNull()
            Me(Me.tableTask.TASK_IS_CRITICALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_EXTERNALNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_EXTERNALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_EXTERNALNull()
            Me(Me.tableTask.TASK_IS_EXTERNALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_FROM_FINISH_SUBPROJNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_FROM_FINISH_SUBPROJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_FROM_FINISH_SUBPROJNull()
            Me(Me.tableTask.TASK_IS_FROM_FINISH_SUBPROJColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_OVERALLOCATEDNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_OVERALLOCATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_OVERALLOCATEDNull()
            Me(Me.tableTask.TASK_IS_OVERALLOCATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_RECURRINGNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_RECURRINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_RECURRINGNull()
            Me(Me.tableTask.TASK_IS_RECURRINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_RECURRING_SUMMARYNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_RECURRING_SUMMARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_RECURRING_SUMMARYNull()
            Me(Me.tableTask.TASK_IS_RECURRING_SUMMARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_SUBPROJNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_SUBPROJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_SUBPROJNull()
            Me(Me.tableTask.TASK_IS_SUBPROJColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_READONLY_SUBPROJNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_IS_READONLY_SUBPROJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_READONLY_SUBPROJNull()
            Me(Me.tableTask.TASK_IS_READONLY_SUBPROJColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_LEVELING_DELAYNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_LEVELING_DELAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_LEVELING_DELAYNull()
            Me(Me.tableTask.TASK_LEVELING_DELAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_LEVELING_DELAY_FMTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_LEVELING_DELAY_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_LEVELING_DELAY_FMTNull()
            Me(Me.tableTask.TASK_LEVELING_DELAY_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_LEVELING_CAN_SPLITNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_LEVELING_CAN_SPLITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_LEVELING_CAN_SPLITNull()
            Me(Me.tableTask.TASK_LEVELING_CAN_SPLITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_LEVELING_ADJUSTS_ASSNNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_LEVELING_ADJUSTS_ASSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_LEVELING_ADJUSTS_ASSNNull()
            Me(Me.tableTask.TASK_LEVELING_ADJUSTS_ASSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DUR_IS_ESTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_DUR_IS_ESTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DUR_IS_ESTNull()
            Me(Me.tableTask.TASK_DUR_IS_ESTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DURNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DURNull()
            Me(Me.tableTask.TASK_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DUR_FMTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_DUR_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DUR_FMTNull()
            Me(Me.tableTask.TASK_DUR_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DUR_VARNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_DUR_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DUR_VARNull()
            Me(Me.tableTask.TASK_DUR_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_EACNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_EACColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_EACNull()
            Me(Me.tableTask.TASK_EACColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_VACNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_VACColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_VACNull()
            Me(Me.tableTask.TASK_VACColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_DURNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_ACT_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_DURNull()
            Me(Me.tableTask.TASK_ACT_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_DURNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_REM_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_DURNull()
            Me(Me.tableTask.TASK_REM_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_CONSTRAINT_TYPENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_CONSTRAINT_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_CONSTRAINT_TYPENull()
            Me(Me.tableTask.TASK_CONSTRAINT_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_CONSTRAINT_DATENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_CONSTRAINT_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_CONSTRAINT_DATENull()
            Me(Me.tableTask.TASK_CONSTRAINT_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_STARTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_ACT_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_STARTNull()
            Me(Me.tableTask.TASK_ACT_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_FINISHNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_ACT_FINISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_FINISHNull()
            Me(Me.tableTask.TASK_ACT_FINISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PRIORITYNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_PRIORITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PRIORITYNull()
            Me(Me.tableTask.TASK_PRIORITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PCT_COMPNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_PCT_COMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PCT_COMPNull()
            Me(Me.tableTask.TASK_PCT_COMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PCT_WORK_COMPNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_PCT_WORK_COMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PCT_WORK_COMPNull()
            Me(Me.tableTask.TASK_PCT_WORK_COMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_TYPENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_TYPENull()
            Me(Me.tableTask.TASK_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_FIXED_COST_ACCRUALNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_FIXED_COST_ACCRUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_FIXED_COST_ACCRUALNull()
            Me(Me.tableTask.TASK_FIXED_COST_ACCRUALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DEADLINENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_DEADLINEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DEADLINENull()
            Me(Me.tableTask.TASK_DEADLINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_WORKNull()
            Me(Me.tableTask.TASK_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OVT_WORKNull()
            Me(Me.tableTask.TASK_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REG_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_REG_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REG_WORKNull()
            Me(Me.tableTask.TASK_REG_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_ACT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_WORKNull()
            Me(Me.tableTask.TASK_ACT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_ACT_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_OVT_WORKNull()
            Me(Me.tableTask.TASK_ACT_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_REM_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_WORKNull()
            Me(Me.tableTask.TASK_REM_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_REM_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_OVT_WORKNull()
            Me(Me.tableTask.TASK_REM_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_COSTNull()
            Me(Me.tableTask.TASK_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OVT_COSTNull()
            Me(Me.tableTask.TASK_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_FIXED_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_FIXED_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_FIXED_COSTNull()
            Me(Me.tableTask.TASK_FIXED_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_ACT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_COSTNull()
            Me(Me.tableTask.TASK_ACT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_ACT_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_OVT_COSTNull()
            Me(Me.tableTask.TASK_ACT_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_REM_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_COSTNull()
            Me(Me.tableTask.TASK_REM_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_REM_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_OVT_COSTNull()
            Me(Me.tableTask.TASK_REM_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PHY_PCT_COMPNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_PHY_PCT_COMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PHY_PCT_COMPNull()
            Me(Me.tableTask.TASK_PHY_PCT_COMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_EVMETHODNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_EVMETHODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_EVMETHODNull()
            Me(Me.tableTask.TASK_EVMETHODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OUTLINE_LEVELNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_OUTLINE_LEVELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OUTLINE_LEVELNull()
            Me(Me.tableTask.TASK_OUTLINE_LEVELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OUTLINE_NUMNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_OUTLINE_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OUTLINE_NUMNull()
            Me(Me.tableTask.TASK_OUTLINE_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_CAL_UIDNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_CAL_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_CAL_UIDNull()
            Me(Me.tableTask.TASK_CAL_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_START_DATENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_START_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_START_DATENull()
            Me(Me.tableTask.TASK_START_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_START_VARNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_START_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_START_VARNull()
            Me(Me.tableTask.TASK_START_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_FINISH_DATENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_FINISH_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_FINISH_DATENull()
            Me(Me.tableTask.TASK_FINISH_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_FINISH_VARNull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_FINISH_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_FINISH_VARNull()
            Me(Me.tableTask.TASK_FINISH_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_RESUME_DATENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_RESUME_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_RESUME_DATENull()
            Me(Me.tableTask.TASK_RESUME_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_STOP_DATENull() As Boolean
            Return Me.IsNull(Me.tableTask.TASK_STOP_DATEColumn)
        End Function
        
    End Class
    
End Class
