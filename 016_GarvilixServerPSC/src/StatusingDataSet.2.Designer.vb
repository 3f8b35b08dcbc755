Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TasksDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property TASK_START_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_START_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FINISH_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FINISH_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_STOP_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_STOP_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_RESUME_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_RESUME_DATE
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
        Public ReadOnly Property TASK_CONSTRAINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CONSTRAINT_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DEADLINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DEADLINE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DUR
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
        Public ReadOnly Property TASK_LEVELING_DELAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_LEVELING_DELAY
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
        Public ReadOnly Property TASK_BUDGET_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_BUDGET_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_BUDGET_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_BUDGET_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_CONSTRAINT_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CONSTRAINT_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_OPTINDXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_OPTINDX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_SUMMARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_SUMMARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_SUBPROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_SUBPROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_MILESTONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_MILESTONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_DUR_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_DUR_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PARENT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PARENT_UID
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
        Public ReadOnly Property TASK_PHY_PCT_COMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PHY_PCT_COMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_ROLLUP_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_ROLLUP_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_COST_IS_VALIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_COST_IS_VALID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FIXED_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FIXED_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_FIXED_COST_ACCRUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_FIXED_COST_ACCRUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_RTF_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_RTF_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_PUBLISHED_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_PUBLISHED_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_MARKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_MARKED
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
        Public ReadOnly Property TASK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_WINPROJ_UNIQUE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_WINPROJ_UNIQUE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_WBSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_WBS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOBJ_ISSUE_REF_CNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOBJ_ISSUE_REF_CNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOBJ_DOC_REF_CNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOBJ_DOC_REF_CNT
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
        Public ReadOnly Property TASK_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TasksRow
            Get
                Return CType(Me.Rows(index),TasksRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTasksRow(ByVal row As TasksRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTasksRow(ByVal TASK_CAL_UID As System.Guid, ByVal TASK_WORK As Decimal, ByVal TASK_REG_WORK As Decimal, ByVal TASK_OVT_WORK As Decimal, ByVal TASK_REM_WORK As Decimal, ByVal TASK_REM_OVT_WORK As Decimal, ByVal TASK_ACT_WORK As Decimal, ByVal TASK_ACT_OVT_WORK As Decimal, ByVal TASK_START_DATE As Date, ByVal TASK_FINISH_DATE As Date, ByVal TASK_STOP_DATE As Date, ByVal TASK_RESUME_DATE As Date, ByVal TASK_ACT_START As Date, ByVal TASK_ACT_FINISH As Date, ByVal TASK_CONSTRAINT_DATE As Date, ByVal TASK_DEADLINE As Date, ByVal TASK_DUR As Integer, ByVal TASK_ACT_DUR As Integer, ByVal TASK_REM_DUR As Integer, ByVal TASK_LEVELING_DELAY As Integer, ByVal TASK_COST As Decimal, ByVal TASK_OVT_COST As Decimal, ByVal TASK_REM_COST As Decimal, ByVal TASK_REM_OVT_COST As Decimal, ByVal TASK_ACT_COST As Decimal, ByVal TASK_ACT_OVT_COST As Decimal, ByVal TASK_BUDGET_WORK As Decimal, ByVal TASK_BUDGET_COST As Decimal, ByVal TASK_CONSTRAINT_TYPE As Short, ByVal TASK_NAME As String, ByVal TASK_OPTINDX As Decimal, ByVal TASK_IS_SUMMARY As Boolean, ByVal TASK_TYPE As Short, ByVal TASK_IS_SUBPROJ As Boolean, ByVal TASK_IS_MILESTONE As Boolean, ByVal TASK_DUR_FMT As Short, ByVal TASK_PARENT_UID As System.Guid, ByVal TASK_PCT_COMP As Short, ByVal TASK_PCT_WORK_COMP As Short, ByVal TASK_PHY_PCT_COMP As Short, ByVal TASK_IS_ROLLUP_ASSN As Boolean, ByVal TASK_COST_IS_VALID As Boolean, ByVal TASK_FIXED_COST As Decimal, ByVal TASK_FIXED_COST_ACCRUAL As Short, ByVal TASK_RTF_NOTES() As Byte, ByVal TASK_PUBLISHED_UID As System.Guid, ByVal TASK_IS_MARKED As Boolean, ByVal TASK_OUTLINE_LEVEL As Short, ByVal TASK_OUTLINE_NUM As String, ByVal TASK_ID As Integer, ByVal TASK_WINPROJ_UNIQUE_ID As Integer, ByVal TASK_WBS As String, ByVal WOBJ_ISSUE_REF_CNT As Integer, ByVal WOBJ_DOC_REF_CNT As Integer, ByVal WOBJ_RISK_REF_CNT As Integer, ByVal WOBJ_OTHER_REF_CNT As Integer, ByVal TASK_UID As System.Guid, ByVal PROJ_UID As System.Guid) As TasksRow
            Dim rowTasksRow As TasksRow = CType(Me.NewRow,TasksRow)
            Dim columnValuesArray() As Object = New Object() {TASK_CAL_UID, TASK_WORK, TASK_REG_WORK, TASK_OVT_WORK, TASK_REM_WORK, TASK_REM_OVT_WORK, TASK_ACT_WORK, TASK_ACT_OVT_WORK, TASK_START_DATE, TASK_FINISH_DATE, TASK_STOP_DATE, TASK_RESUME_DATE, TASK_ACT_START, TASK_ACT_FINISH, TASK_CONSTRAINT_DATE, TASK_DEADLINE, TASK_DUR, TASK_ACT_DUR, TASK_REM_DUR, TASK_LEVELING_DELAY, TASK_COST, TASK_OVT_COST, TASK_REM_COST, TASK_REM_OVT_COST, TASK_ACT_COST, TASK_ACT_OVT_COST, TASK_BUDGET_WORK, TASK_BUDGET_COST, TASK_CONSTRAINT_TYPE, TASK_NAME, TASK_OPTINDX, TASK_IS_SUMMARY, TASK_TYPE, TASK_IS_SUBPROJ, TASK_IS_MILESTONE, TASK_DUR_FMT, TASK_PARENT_UID, TASK_PCT_COMP, TASK_PCT_WORK_COMP, TASK_PHY_PCT_COMP, TASK_IS_ROLLUP_ASSN, TASK_COST_IS_VALID, TASK_FIXED_COST, TASK_FIXED_COST_ACCRUAL, TASK_RTF_NOTES, TASK_PUBLISHED_UID, TASK_IS_MARKED, TASK_OUTLINE_LEVEL, TASK_OUTLINE_NUM, TASK_ID, TASK_WINPROJ_UNIQUE_ID, TASK_WBS, WOBJ_ISSUE_REF_CNT, WOBJ_DOC_REF_CNT, WOBJ_RISK_REF_CNT, WOBJ_OTHER_REF_CNT, TASK_UID, PROJ_UID}
            rowTasksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTasksRow)
            Return rowTasksRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPROJ_UIDTASK_UID(ByVal PROJ_UID As System.Guid, ByVal TASK_UID As System.Guid) As TasksRow
            Return CType(Me.Rows.Find(New Object() {PROJ_UID, TASK_UID}),TasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TasksDataTable = CType(MyBase.Clone,TasksDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TasksDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTASK_CAL_UID = MyBase.Columns("TASK_CAL_UID")
            Me.columnTASK_WORK = MyBase.Columns("TASK_WORK")
            Me.columnTASK_REG_WORK = MyBase.Columns("TASK_REG_WORK")
            Me.columnTASK_OVT_WORK = MyBase.Columns("TASK_OVT_WORK")
            Me.columnTASK_REM_WORK = MyBase.Columns("TASK_REM_WORK")
            Me.columnTASK_REM_OVT_WORK = MyBase.Columns("TASK_REM_OVT_WORK")
            Me.columnTASK_ACT_WORK = MyBase.Columns("TASK_ACT_WORK")
            Me.columnTASK_ACT_OVT_WORK = MyBase.Columns("TASK_ACT_OVT_WORK")
            Me.columnTASK_START_DATE = MyBase.Columns("TASK_START_DATE")
            Me.columnTASK_FINISH_DATE = MyBase.Columns("TASK_FINISH_DATE")
            Me.columnTASK_STOP_DATE = MyBase.Columns("TASK_STOP_DATE")
            Me.columnTASK_RESUME_DATE = MyBase.Columns("TASK_RESUME_DATE")
            Me.columnTASK_ACT_START = MyBase.Columns("TASK_ACT_START")
            Me.columnTASK_ACT_FINISH = MyBase.Columns("TASK_ACT_FINISH")
            Me.columnTASK_CONSTRAINT_DATE = MyBase.Columns("TASK_CONSTRAINT_DATE")
            Me.columnTASK_DEADLINE = MyBase.Columns("TASK_DEADLINE")
            Me.columnTASK_DUR = MyBase.Columns("TASK_DUR")
            Me.columnTASK_ACT_DUR = MyBase.Columns("TASK_ACT_DUR")
            Me.columnTASK_REM_DUR = MyBase.Columns("TASK_REM_DUR")
            Me.columnTASK_LEVELING_DELAY = MyBase.Columns("TASK_LEVELING_DELAY")
            Me.columnTASK_COST = MyBase.Columns("TASK_COST")
            Me.columnTASK_OVT_COST = MyBase.Columns("TASK_OVT_COST")
            Me.columnTASK_REM_COST = MyBase.Columns("TASK_REM_COST")
            Me.columnTASK_REM_OVT_COST = MyBase.Columns("TASK_REM_OVT_COST")
            Me.columnTASK_ACT_COST = MyBase.Columns("TASK_ACT_COST")
            Me.columnTASK_ACT_OVT_COST = MyBase.Columns("TASK_ACT_OVT_COST")
            Me.columnTASK_BUDGET_WORK = MyBase.Columns("TASK_BUDGET_WORK")
            Me.columnTASK_BUDGET_COST = MyBase.Columns("TASK_BUDGET_COST")
            Me.columnTASK_CONSTRAINT_TYPE = MyBase.Columns("TASK_CONSTRAINT_TYPE")
            Me.columnTASK_NAME = MyBase.Columns("TASK_NAME")
            Me.columnTASK_OPTINDX = MyBase.Columns("TASK_OPTINDX")
            Me.columnTASK_IS_SUMMARY = MyBase.Columns("TASK_IS_SUMMARY")
            Me.columnTASK_TYPE = MyBase.Columns("TASK_TYPE")
            Me.columnTASK_IS_SUBPROJ = MyBase.Columns("TASK_IS_SUBPROJ")
            Me.columnTASK_IS_MILESTONE = MyBase.Columns("TASK_IS_MILESTONE")
            Me.columnTASK_DUR_FMT = MyBase.Columns("TASK_DUR_FMT")
            Me.columnTASK_PARENT_UID = MyBase.Columns("TASK_PARENT_UID")
            Me.columnTASK_PCT_COMP = MyBase.Columns("TASK_PCT_COMP")
            Me.columnTASK_PCT_WORK_COMP = MyBase.Columns("TASK_PCT_WORK_COMP")
            Me.columnTASK_PHY_PCT_COMP = MyBase.Columns("TASK_PHY_PCT_COMP")
            Me.columnTASK_IS_ROLLUP_ASSN = MyBase.Columns("TASK_IS_ROLLUP_ASSN")
            Me.columnTASK_COST_IS_VALID = MyBase.Columns("TASK_COST_IS_VALID")
            Me.columnTASK_FIXED_COST = MyBase.Columns("TASK_FIXED_COST")
            Me.columnTASK_FIXED_COST_ACCRUAL = MyBase.Columns("TASK_FIXED_COST_ACCRUAL")
            Me.columnTASK_RTF_NOTES = MyBase.Columns("TASK_RTF_NOTES")
            Me.columnTASK_PUBLISHED_UID = MyBase.Columns("TASK_PUBLISHED_UID")
            Me.columnTASK_IS_MARKED = MyBase.Columns("TASK_IS_MARKED")
            Me.columnTASK_OUTLINE_LEVEL = MyBase.Columns("TASK_OUTLINE_LEVEL")
            Me.columnTASK_OUTLINE_NUM = MyBase.Columns("TASK_OUTLINE_NUM")
            Me.columnTASK_ID = MyBase.Columns("TASK_ID")
            Me.columnTASK_WINPROJ_UNIQUE_ID = MyBase.Columns("TASK_WINPROJ_UNIQUE_ID")
            Me.columnTASK_WBS = MyBase.Columns("TASK_WBS")
            Me.columnWOBJ_ISSUE_REF_CNT = MyBase.Columns("WOBJ_ISSUE_REF_CNT")
            Me.columnWOBJ_DOC_REF_CNT = MyBase.Columns("WOBJ_DOC_REF_CNT")
            Me.columnWOBJ_RISK_REF_CNT = MyBase.Columns("WOBJ_RISK_REF_CNT")
            Me.columnWOBJ_OTHER_REF_CNT = MyBase.Columns("WOBJ_OTHER_REF_CNT")
            Me.columnTASK_UID = MyBase.Columns("TASK_UID")
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
        End Sub
        
    End Class
    
End Class
