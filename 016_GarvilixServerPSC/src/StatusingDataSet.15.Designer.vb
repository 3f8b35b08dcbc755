Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TasksRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_WBS() As String
            Get
                Try 
                    Return CType(Me(Me.tableTasks.TASK_WBSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_WBS' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.TASK_WBSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_ISSUE_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTasks.WOBJ_ISSUE_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_ISSUE_REF_CNT' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.WOBJ_ISSUE_REF_CNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_DOC_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTasks.WOBJ_DOC_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_DOC_REF_CNT' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.WOBJ_DOC_REF_CNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_RISK_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTasks.WOBJ_RISK_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_RISK_REF_CNT' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.WOBJ_RISK_REF_CNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_OTHER_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTasks.WOBJ_OTHER_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_OTHER_REF_CNT' in table 'Tasks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTasks.WOBJ_OTHER_REF_CNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_UID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableTasks.TASK_UIDColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableTasks.TASK_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableTasks.PROJ_UIDColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableTasks.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_CAL_UIDNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_CAL_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_CAL_UIDNull()
            Me(Me.tableTasks.TASK_CAL_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_WORKNull()
            Me(Me.tableTasks.TASK_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REG_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_REG_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REG_WORKNull()
            Me(Me.tableTasks.TASK_REG_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OVT_WORKNull()
            Me(Me.tableTasks.TASK_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_REM_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_WORKNull()
            Me(Me.tableTasks.TASK_REM_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_REM_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_OVT_WORKNull()
            Me(Me.tableTasks.TASK_REM_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_ACT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_WORKNull()
            Me(Me.tableTasks.TASK_ACT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_ACT_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_OVT_WORKNull()
            Me(Me.tableTasks.TASK_ACT_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_START_DATENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_START_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_START_DATENull()
            Me(Me.tableTasks.TASK_START_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_FINISH_DATENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_FINISH_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_FINISH_DATENull()
            Me(Me.tableTasks.TASK_FINISH_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_STOP_DATENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_STOP_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_STOP_DATENull()
            Me(Me.tableTasks.TASK_STOP_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_RESUME_DATENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_RESUME_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_RESUME_DATENull()
            Me(Me.tableTasks.TASK_RESUME_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_STARTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_ACT_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_STARTNull()
            Me(Me.tableTasks.TASK_ACT_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_FINISHNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_ACT_FINISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_FINISHNull()
            Me(Me.tableTasks.TASK_ACT_FINISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_CONSTRAINT_DATENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_CONSTRAINT_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_CONSTRAINT_DATENull()
            Me(Me.tableTasks.TASK_CONSTRAINT_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DEADLINENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_DEADLINEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DEADLINENull()
            Me(Me.tableTasks.TASK_DEADLINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DURNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DURNull()
            Me(Me.tableTasks.TASK_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_DURNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_ACT_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_DURNull()
            Me(Me.tableTasks.TASK_ACT_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_DURNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_REM_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_DURNull()
            Me(Me.tableTasks.TASK_REM_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_LEVELING_DELAYNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_LEVELING_DELAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_LEVELING_DELAYNull()
            Me(Me.tableTasks.TASK_LEVELING_DELAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_COSTNull()
            Me(Me.tableTasks.TASK_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OVT_COSTNull()
            Me(Me.tableTasks.TASK_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_REM_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_COSTNull()
            Me(Me.tableTasks.TASK_REM_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_REM_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_REM_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_REM_OVT_COSTNull()
            Me(Me.tableTasks.TASK_REM_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_ACT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_COSTNull()
            Me(Me.tableTasks.TASK_ACT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_ACT_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_ACT_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_ACT_OVT_COSTNull()
            Me(Me.tableTasks.TASK_ACT_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_BUDGET_WORKNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_BUDGET_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_BUDGET_WORKNull()
            Me(Me.tableTasks.TASK_BUDGET_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_BUDGET_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_BUDGET_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_BUDGET_COSTNull()
            Me(Me.tableTasks.TASK_BUDGET_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_CONSTRAINT_TYPENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_CONSTRAINT_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_CONSTRAINT_TYPENull()
            Me(Me.tableTasks.TASK_CONSTRAINT_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_NAMENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_NAMENull()
            Me(Me.tableTasks.TASK_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OPTINDXNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_OPTINDXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OPTINDXNull()
            Me(Me.tableTasks.TASK_OPTINDXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_TYPENull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_TYPENull()
            Me(Me.tableTasks.TASK_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_DUR_FMTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_DUR_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_DUR_FMTNull()
            Me(Me.tableTasks.TASK_DUR_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PARENT_UIDNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_PARENT_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PARENT_UIDNull()
            Me(Me.tableTasks.TASK_PARENT_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PCT_COMPNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_PCT_COMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PCT_COMPNull()
            Me(Me.tableTasks.TASK_PCT_COMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PCT_WORK_COMPNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_PCT_WORK_COMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PCT_WORK_COMPNull()
            Me(Me.tableTasks.TASK_PCT_WORK_COMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_PHY_PCT_COMPNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_PHY_PCT_COMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_PHY_PCT_COMPNull()
            Me(Me.tableTasks.TASK_PHY_PCT_COMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_COST_IS_VALIDNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_COST_IS_VALIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_COST_IS_VALIDNull()
            Me(Me.tableTasks.TASK_COST_IS_VALIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_FIXED_COSTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_FIXED_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_FIXED_COSTNull()
            Me(Me.tableTasks.TASK_FIXED_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_FIXED_COST_ACCRUALNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_FIXED_COST_ACCRUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_FIXED_COST_ACCRUALNull()
            Me(Me.tableTasks.TASK_FIXED_COST_ACCRUALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_RTF_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_RTF_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_RTF_NOTESNull()
            Me(Me.tableTasks.TASK_RTF_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OUTLINE_LEVELNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_OUTLINE_LEVELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OUTLINE_LEVELNull()
            Me(Me.tableTasks.TASK_OUTLINE_LEVELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_OUTLINE_NUMNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_OUTLINE_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_OUTLINE_NUMNull()
            Me(Me.tableTasks.TASK_OUTLINE_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IDNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IDNull()
            Me(Me.tableTasks.TASK_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_WINPROJ_UNIQUE_IDNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_WINPROJ_UNIQUE_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_WINPROJ_UNIQUE_IDNull()
            Me(Me.tableTasks.TASK_WINPROJ_UNIQUE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_WBSNull() As Boolean
            Return Me.IsNull(Me.tableTasks.TASK_WBSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_WBSNull()
            Me(Me.tableTasks.TASK_WBSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOBJ_ISSUE_REF_CNTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.WOBJ_ISSUE_REF_CNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOBJ_ISSUE_REF_CNTNull()
            Me(Me.tableTasks.WOBJ_ISSUE_REF_CNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOBJ_DOC_REF_CNTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.WOBJ_DOC_REF_CNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOBJ_DOC_REF_CNTNull()
            Me(Me.tableTasks.WOBJ_DOC_REF_CNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOBJ_RISK_REF_CNTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.WOBJ_RISK_REF_CNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOBJ_RISK_REF_CNTNull()
            Me(Me.tableTasks.WOBJ_RISK_REF_CNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOBJ_OTHER_REF_CNTNull() As Boolean
            Return Me.IsNull(Me.tableTasks.WOBJ_OTHER_REF_CNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOBJ_OTHER_REF_CNTNull()
            Me(Me.tableTasks.WOBJ_OTHER_REF_CNTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProjectsRow
        Inherits Global.System.Data.DataRow
        
        Private tableProjects As ProjectsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProjects = CType(Me.Table,ProjectsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_NAME' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_TYPE() As Integer
            Get
                Return CType(Me(Me.tableProjects.PROJ_TYPEColumn),Integer)
            End Get
            Set
                Me(Me.tableProjects.PROJ_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_INFO_SCHED_FROM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjects.PROJ_INFO_SCHED_FROMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_INFO_SCHED_FROM' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.PROJ_INFO_SCHED_FROMColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
