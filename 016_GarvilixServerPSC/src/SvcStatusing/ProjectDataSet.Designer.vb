Option Strict Off
Option Explicit On

Namespace SvcStatusing
Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TaskDataTable
        Inherits Global.System.Data.TypedTableBase(Of TaskRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnTASK_UID = New Global.System.Data.DataColumn("TASK_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_UID)
            Me.columnTASK_PARENT_UID = New Global.System.Data.DataColumn("TASK_PARENT_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PARENT_UID)
            Me.columnTASK_NAME = New Global.System.Data.DataColumn("TASK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_NAME)
            Me.columnTASK_ID = New Global.System.Data.DataColumn("TASK_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ID)
            Me.columnTASK_IS_MILESTONE = New Global.System.Data.DataColumn("TASK_IS_MILESTONE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_MILESTONE)
            Me.columnTASK_IS_SUMMARY = New Global.System.Data.DataColumn("TASK_IS_SUMMARY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_SUMMARY)
            Me.columnTASK_IS_MARKED = New Global.System.Data.DataColumn("TASK_IS_MARKED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_MARKED)
            Me.columnTASK_IGNORES_RES_CAL = New Global.System.Data.DataColumn("TASK_IGNORES_RES_CAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IGNORES_RES_CAL)
            Me.columnTASK_IS_EFFORT_DRIVEN = New Global.System.Data.DataColumn("TASK_IS_EFFORT_DRIVEN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_EFFORT_DRIVEN)
            Me.columnTASK_IS_CRITICAL = New Global.System.Data.DataColumn("TASK_IS_CRITICAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_CRITICAL)
            Me.columnTASK_IS_EXTERNAL = New Global.System.Data.DataColumn("TASK_IS_EXTERNAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_EXTERNAL)
            Me.columnTASK_IS_FROM_FINISH_SUBPROJ = New Global.System.Data.DataColumn("TASK_IS_FROM_FINISH_SUBPROJ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_FROM_FINISH_SUBPROJ)
            Me.columnTASK_IS_OVERALLOCATED = New Global.System.Data.DataColumn("TASK_IS_OVERALLOCATED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_OVERALLOCATED)
            Me.columnTASK_IS_RECURRING = New Global.System.Data.DataColumn("TASK_IS_RECURRING", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_RECURRING)
            Me.columnTASK_IS_RECURRING_SUMMARY = New Global.System.Data.DataColumn("TASK_IS_RECURRING_SUMMARY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_RECURRING_SUMMARY)
            Me.columnTASK_IS_SUBPROJ = New Global.System.Data.DataColumn("TASK_IS_SUBPROJ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_SUBPROJ)
            Me.columnTASK_IS_READONLY_SUBPROJ = New Global.System.Data.DataColumn("TASK_IS_READONLY_SUBPROJ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_READONLY_SUBPROJ)
            Me.columnTASK_LOCKDOWN_BY_MANAGER = New Global.System.Data.DataColumn("TASK_LOCKDOWN_BY_MANAGER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LOCKDOWN_BY_MANAGER)
            Me.columnTASK_LEVELING_DELAY = New Global.System.Data.DataColumn("TASK_LEVELING_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LEVELING_DELAY)
            Me.columnTASK_LEVELING_DELAY_FMT = New Global.System.Data.DataColumn("TASK_LEVELING_DELAY_FMT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LEVELING_DELAY_FMT)
            Me.columnTASK_LEVELING_CAN_SPLIT = New Global.System.Data.DataColumn("TASK_LEVELING_CAN_SPLIT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LEVELING_CAN_SPLIT)
            Me.columnTASK_LEVELING_ADJUSTS_ASSN = New Global.System.Data.DataColumn("TASK_LEVELING_ADJUSTS_ASSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LEVELING_ADJUSTS_ASSN)
            Me.columnTASK_DUR_IS_EST = New Global.System.Data.DataColumn("TASK_DUR_IS_EST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DUR_IS_EST)
            Me.columnTASK_DUR = New Global.System.Data.DataColumn("TASK_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DUR)
            Me.columnTASK_DUR_FMT = New Global.System.Data.DataColumn("TASK_DUR_FMT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DUR_FMT)
            Me.columnTASK_DUR_VAR = New Global.System.Data.DataColumn("TASK_DUR_VAR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DUR_VAR)
            Me.columnTASK_EAC = New Global.System.Data.DataColumn("TASK_EAC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_EAC)
            Me.columnTASK_VAC = New Global.System.Data.DataColumn("TASK_VAC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_VAC)
            Me.columnTASK_ACT_DUR = New Global.System.Data.DataColumn("TASK_ACT_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_DUR)
            Me.columnTASK_REM_DUR = New Global.System.Data.DataColumn("TASK_REM_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_DUR)
            Me.columnTASK_CONSTRAINT_TYPE = New Global.System.Data.DataColumn("TASK_CONSTRAINT_TYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CONSTRAINT_TYPE)
            Me.columnTASK_CONSTRAINT_DATE = New Global.System.Data.DataColumn("TASK_CONSTRAINT_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CONSTRAINT_DATE)
            Me.columnTASK_ACT_START = New Global.System.Data.DataColumn("TASK_ACT_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_START)
            Me.columnTASK_ACT_FINISH = New Global.System.Data.DataColumn("TASK_ACT_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_FINISH)
            Me.columnTASK_PRIORITY = New Global.System.Data.DataColumn("TASK_PRIORITY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PRIORITY)
            Me.columnTASK_PCT_COMP = New Global.System.Data.DataColumn("TASK_PCT_COMP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PCT_COMP)
            Me.columnTASK_PCT_WORK_COMP = New Global.System.Data.DataColumn("TASK_PCT_WORK_COMP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PCT_WORK_COMP)
            Me.columnTASK_TYPE = New Global.System.Data.DataColumn("TASK_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_TYPE)
            Me.columnTASK_FIXED_COST_ACCRUAL = New Global.System.Data.DataColumn("TASK_FIXED_COST_ACCRUAL", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FIXED_COST_ACCRUAL)
            Me.columnTASK_DEADLINE = New Global.System.Data.DataColumn("TASK_DEADLINE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DEADLINE)
            Me.columnTASK_WORK = New Global.System.Data.DataColumn("TASK_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_WORK)
            Me.columnTASK_OVT_WORK = New Global.System.Data.DataColumn("TASK_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OVT_WORK)
            Me.columnTASK_REG_WORK = New Global.System.Data.DataColumn("TASK_REG_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REG_WORK)
            Me.columnTASK_ACT_WORK = New Global.System.Data.DataColumn("TASK_ACT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_WORK)
            Me.columnTASK_ACT_OVT_WORK = New Global.System.Data.DataColumn("TASK_ACT_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_OVT_WORK)
            Me.columnTASK_REM_WORK = New Global.System.Data.DataColumn("TASK_REM_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_WORK)
            Me.columnTASK_REM_OVT_WORK = New Global.System.Data.DataColumn("TASK_REM_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_OVT_WORK)
            Me.columnTASK_COST = New Global.System.Data.DataColumn("TASK_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_COST)
            Me.columnTASK_OVT_COST = New Global.System.Data.DataColumn("TASK_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OVT_COST)
            Me.columnTASK_FIXED_COST = New Global.System.Data.DataColumn("TASK_FIXED_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FIXED_COST)
            Me.columnTASK_ACT_COST = New Global.System.Data.DataColumn("TASK_ACT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_COST)
            Me.columnTASK_ACT_OVT_COST = New Global.System.Data.DataColumn("TASK_ACT_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_OVT_COST)
            Me.columnTASK_REM_COST = New Global.System.Data.DataColumn("TASK_REM_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_COST)
            Me.columnTASK_REM_OVT_COST = New Global.System.Data.DataColumn("TASK_REM_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_OVT_COST)
            Me.columnTASK_PHY_PCT_COMP = New Global.System.Data.DataColumn("TASK_PHY_PCT_COMP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PHY_PCT_COMP)
            Me.columnTASK_EVMETHOD = New Global.System.Data.DataColumn("TASK_EVMETHOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_EVMETHOD)
            Me.columnTASK_OUTLINE_LEVEL = New Global.System.Data.DataColumn("TASK_OUTLINE_LEVEL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OUTLINE_LEVEL)
            Me.columnTASK_OUTLINE_NUM = New Global.System.Data.DataColumn("TASK_OUTLINE_NUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OUTLINE_NUM)
            Me.columnTASK_CAL_UID = New Global.System.Data.DataColumn("TASK_CAL_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CAL_UID)
            Me.columnTASK_START_DATE = New Global.System.Data.DataColumn("TASK_START_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_START_DATE)
            Me.columnTASK_START_VAR = New Global.System.Data.DataColumn("TASK_START_VAR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_START_VAR)
            Me.columnTASK_FINISH_DATE = New Global.System.Data.DataColumn("TASK_FINISH_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FINISH_DATE)
            Me.columnTASK_FINISH_VAR = New Global.System.Data.DataColumn("TASK_FINISH_VAR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FINISH_VAR)
            Me.columnTASK_RESUME_DATE = New Global.System.Data.DataColumn("TASK_RESUME_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_RESUME_DATE)
            Me.columnTASK_STOP_DATE = New Global.System.Data.DataColumn("TASK_STOP_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_STOP_DATE)
            Me.columnTASK_PRELEVELED_START = New Global.System.Data.DataColumn("TASK_PRELEVELED_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PRELEVELED_START)
            Me.columnTASK_PRELEVELED_FINISH = New Global.System.Data.DataColumn("TASK_PRELEVELED_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PRELEVELED_FINISH)
            Me.columnTASK_EARLY_START = New Global.System.Data.DataColumn("TASK_EARLY_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_EARLY_START)
            Me.columnTASK_EARLY_FINISH = New Global.System.Data.DataColumn("TASK_EARLY_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_EARLY_FINISH)
            Me.columnTASK_LATE_START = New Global.System.Data.DataColumn("TASK_LATE_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LATE_START)
            Me.columnTASK_LATE_FINISH = New Global.System.Data.DataColumn("TASK_LATE_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LATE_FINISH)
            Me.columnTB_START = New Global.System.Data.DataColumn("TB_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTB_START)
            Me.columnTB_FINISH = New Global.System.Data.DataColumn("TB_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTB_FINISH)
            Me.columnTB_COST = New Global.System.Data.DataColumn("TB_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTB_COST)
            Me.columnTB_WORK = New Global.System.Data.DataColumn("TB_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTB_WORK)
            Me.columnTB_DUR = New Global.System.Data.DataColumn("TB_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTB_DUR)
            Me.columnTB_DUR_FMT = New Global.System.Data.DataColumn("TB_DUR_FMT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTB_DUR_FMT)
            Me.columnTASK_BCWS = New Global.System.Data.DataColumn("TASK_BCWS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_BCWS)
            Me.columnTASK_BCWP = New Global.System.Data.DataColumn("TASK_BCWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_BCWP)
            Me.columnTASK_ACWP = New Global.System.Data.DataColumn("TASK_ACWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACWP)
            Me.columnTASK_FREE_SLACK = New Global.System.Data.DataColumn("TASK_FREE_SLACK", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FREE_SLACK)
            Me.columnTASK_TOTAL_SLACK = New Global.System.Data.DataColumn("TASK_TOTAL_SLACK", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_TOTAL_SLACK)
            Me.columnTASK_HAS_LINKED_FIELDS = New Global.System.Data.DataColumn("TASK_HAS_LINKED_FIELDS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_HAS_LINKED_FIELDS)
            Me.columnTASK_WBS = New Global.System.Data.DataColumn("TASK_WBS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_WBS)
            Me.columnAddPosition = New Global.System.Data.DataColumn("AddPosition", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddPosition)
            Me.columnAddAfterTaskUID = New Global.System.Data.DataColumn("AddAfterTaskUID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddAfterTaskUID)
            Me.columnDurationType = New Global.System.Data.DataColumn("DurationType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurationType)
            Me.columnWOBJ_DOC_REF_CNT = New Global.System.Data.DataColumn("WOBJ_DOC_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_DOC_REF_CNT)
            Me.columnWOBJ_ISSUE_REF_CNT = New Global.System.Data.DataColumn("WOBJ_ISSUE_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_ISSUE_REF_CNT)
            Me.columnWOBJ_RISK_REF_CNT = New Global.System.Data.DataColumn("WOBJ_RISK_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_RISK_REF_CNT)
            Me.columnWOBJ_OTHER_REF_CNT = New Global.System.Data.DataColumn("WOBJ_OTHER_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_OTHER_REF_CNT)
            Me.columnCREATED_DATE = New Global.System.Data.DataColumn("CREATED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATED_DATE)
            Me.columnMOD_DATE = New Global.System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOD_DATE)
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
            Me.columnPROJ_TYPE = New Global.System.Data.DataColumn("PROJ_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_TYPE)
            Me.columnPROJ_OPT_CURRENCY_DIGITS = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_DIGITS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_DIGITS)
            Me.columnPROJ_OPT_CURRENCY_POSITION = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_POSITION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_POSITION)
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_SYMBOL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_SYMBOL)
            Me.columnTASK_EXT_PROJ_UID = New Global.System.Data.DataColumn("TASK_EXT_PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_EXT_PROJ_UID)
            Me.columnTASK_BUDGET_COST = New Global.System.Data.DataColumn("TASK_BUDGET_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_BUDGET_COST)
            Me.columnTASK_IS_NULL = New Global.System.Data.DataColumn("TASK_IS_NULL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_NULL)
            Me.columnTASK_BUDGET_WORK = New Global.System.Data.DataColumn("TASK_BUDGET_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_BUDGET_WORK)
            Me.columnTASK_CONTACT = New Global.System.Data.DataColumn("TASK_CONTACT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CONTACT)
            Me.columnTASK_COST_VAR = New Global.System.Data.DataColumn("TASK_COST_VAR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_COST_VAR)
            Me.columnTASK_CPI = New Global.System.Data.DataColumn("TASK_CPI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CPI)
            Me.columnTASK_CV = New Global.System.Data.DataColumn("TASK_CV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CV)
            Me.columnTaskCVP = New Global.System.Data.DataColumn("TaskCVP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaskCVP)
            Me.columnTASK_START_SLACK = New Global.System.Data.DataColumn("TASK_START_SLACK", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_START_SLACK)
            Me.columnTASK_FINISH_SLACK = New Global.System.Data.DataColumn("TASK_FINISH_SLACK", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FINISH_SLACK)
            Me.columnTASK_HYPERLINK_FRIENDLY_NAME = New Global.System.Data.DataColumn("TASK_HYPERLINK_FRIENDLY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_HYPERLINK_FRIENDLY_NAME)
            Me.columnTASK_HYPERLINK_ADDRESS = New Global.System.Data.DataColumn("TASK_HYPERLINK_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_HYPERLINK_ADDRESS)
            Me.columnTASK_HYPERLINK_SUB_ADDRESS = New Global.System.Data.DataColumn("TASK_HYPERLINK_SUB_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_HYPERLINK_SUB_ADDRESS)
            Me.columnTASK_IS_ROLLED_UP = New Global.System.Data.DataColumn("TASK_IS_ROLLED_UP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_ROLLED_UP)
            Me.columnTASK_NOTES = New Global.System.Data.DataColumn("TASK_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_NOTES)
            Me.columnTASK_SPI = New Global.System.Data.DataColumn("TASK_SPI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_SPI)
            Me.columnTASK_SV = New Global.System.Data.DataColumn("TASK_SV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_SV)
            Me.columnTaskSVP = New Global.System.Data.DataColumn("TaskSVP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaskSVP)
            Me.columnTASK_TCPI = New Global.System.Data.DataColumn("TASK_TCPI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_TCPI)
            Me.columnTASK_WORK_VAR = New Global.System.Data.DataColumn("TASK_WORK_VAR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_WORK_VAR)
            Me.columnTASK_COMPLETE_THROUGH = New Global.System.Data.DataColumn("TASK_COMPLETE_THROUGH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_COMPLETE_THROUGH)
            Me.columnTASK_IS_MANUAL = New Global.System.Data.DataColumn("TASK_IS_MANUAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_MANUAL)
            Me.columnTASK_IS_ACTIVE = New Global.System.Data.DataColumn("TASK_IS_ACTIVE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_ACTIVE)
            Me.columnTASK_IS_DISPSUMMARY = New Global.System.Data.DataColumn("TASK_IS_DISPSUMMARY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_DISPSUMMARY)
            Me.columnTASK_SCHED_START = New Global.System.Data.DataColumn("TASK_SCHED_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_SCHED_START)
            Me.columnTASK_SCHED_FINISH = New Global.System.Data.DataColumn("TASK_SCHED_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_SCHED_FINISH)
            Me.columnTASK_START_TXT = New Global.System.Data.DataColumn("TASK_START_TXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_START_TXT)
            Me.columnTASK_FINISH_TXT = New Global.System.Data.DataColumn("TASK_FINISH_TXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FINISH_TXT)
            Me.columnTASK_SCHED_DUR = New Global.System.Data.DataColumn("TASK_SCHED_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_SCHED_DUR)
            Me.columnTASK_SCHED_DUR_FMT = New Global.System.Data.DataColumn("TASK_SCHED_DUR_FMT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_SCHED_DUR_FMT)
            Me.columnTASK_DUR_TXT = New Global.System.Data.DataColumn("TASK_DUR_TXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DUR_TXT)
            Me.columnStatusManager = New Global.System.Data.DataColumn("StatusManager", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusManager)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("TaskKey", New Global.System.Data.DataColumn() {Me.columnTASK_UID, Me.columnPROJ_UID}, true))
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnTASK_UID.AllowDBNull = false
            Me.columnTASK_PARENT_UID.ReadOnly = true
            Me.columnTASK_ID.ReadOnly = true
            Me.columnTASK_IS_SUMMARY.ReadOnly = true
            Me.columnTASK_IGNORES_RES_CAL.ReadOnly = true
            Me.columnTASK_IS_CRITICAL.ReadOnly = true
            Me.columnTASK_IS_EXTERNAL.ReadOnly = true
            Me.columnTASK_IS_FROM_FINISH_SUBPROJ.ReadOnly = true
            Me.columnTASK_IS_OVERALLOCATED.ReadOnly = true
            Me.columnTASK_IS_RECURRING.ReadOnly = true
            Me.columnTASK_IS_RECURRING_SUMMARY.ReadOnly = true
            Me.columnTASK_IS_SUBPROJ.ReadOnly = true
            Me.columnTASK_IS_READONLY_SUBPROJ.ReadOnly = true
            Me.columnTASK_LOCKDOWN_BY_MANAGER.AllowDBNull = false
            Me.columnTASK_LOCKDOWN_BY_MANAGER.DefaultValue = false
            Me.columnTASK_LEVELING_DELAY_FMT.ReadOnly = true
            Me.columnTASK_DUR_VAR.ReadOnly = true
            Me.columnTASK_EAC.ReadOnly = true
            Me.columnTASK_VAC.ReadOnly = true
            Me.columnTASK_ACT_DUR.ReadOnly = true
            Me.columnTASK_OVT_WORK.ReadOnly = true
            Me.columnTASK_REG_WORK.ReadOnly = true
            Me.columnTASK_ACT_OVT_WORK.ReadOnly = true
            Me.columnTASK_REM_OVT_WORK.ReadOnly = true
            Me.columnTASK_OVT_COST.ReadOnly = true
            Me.columnTASK_ACT_OVT_COST.ReadOnly = true
            Me.columnTASK_REM_COST.ReadOnly = true
            Me.columnTASK_REM_OVT_COST.ReadOnly = true
            Me.columnTASK_OUTLINE_NUM.ReadOnly = true
            Me.columnTASK_CAL_UID.ReadOnly = true
            Me.columnTASK_START_VAR.ReadOnly = true
            Me.columnTASK_FINISH_VAR.ReadOnly = true
            Me.columnTASK_RESUME_DATE.ReadOnly = true
            Me.columnTASK_STOP_DATE.ReadOnly = true
            Me.columnTASK_PRELEVELED_START.ReadOnly = true
            Me.columnTASK_PRELEVELED_FINISH.ReadOnly = true
            Me.columnTASK_EARLY_START.ReadOnly = true
            Me.columnTASK_EARLY_FINISH.ReadOnly = true
            Me.columnTASK_LATE_START.ReadOnly = true
            Me.columnTASK_LATE_FINISH.ReadOnly = true
            Me.columnTB_START.ReadOnly = true
            Me.columnTB_FINISH.ReadOnly = true
            Me.columnTB_COST.ReadOnly = true
            Me.columnTB_WORK.ReadOnly = true
            Me.columnTB_DUR.ReadOnly = true
            Me.columnTB_DUR_FMT.ReadOnly = true
            Me.columnTASK_BCWS.ReadOnly = true
            Me.columnTASK_BCWP.ReadOnly = true
            Me.columnTASK_ACWP.ReadOnly = true
            Me.columnTASK_FREE_SLACK.ReadOnly = true
            Me.columnTASK_TOTAL_SLACK.ReadOnly = true
            Me.columnTASK_HAS_LINKED_FIELDS.ReadOnly = true
            Me.columnWOBJ_DOC_REF_CNT.ReadOnly = true
            Me.columnWOBJ_ISSUE_REF_CNT.ReadOnly = true
            Me.columnWOBJ_RISK_REF_CNT.ReadOnly = true
            Me.columnWOBJ_OTHER_REF_CNT.ReadOnly = true
            Me.columnCREATED_DATE.ReadOnly = true
            Me.columnMOD_DATE.ReadOnly = true
            Me.columnPROJ_NAME.ReadOnly = true
            Me.columnPROJ_TYPE.ReadOnly = true
            Me.columnPROJ_OPT_CURRENCY_DIGITS.ReadOnly = true
            Me.columnPROJ_OPT_CURRENCY_POSITION.ReadOnly = true
            Me.columnPROJ_OPT_CURRENCY_SYMBOL.ReadOnly = true
            Me.columnTASK_EXT_PROJ_UID.ReadOnly = true
            Me.columnTASK_BUDGET_COST.ReadOnly = true
            Me.columnTASK_IS_NULL.ReadOnly = true
            Me.columnTASK_BUDGET_WORK.ReadOnly = true
            Me.columnTASK_CONTACT.ReadOnly = true
            Me.columnTASK_COST_VAR.ReadOnly = true
            Me.columnTASK_CPI.ReadOnly = true
            Me.columnTASK_CV.ReadOnly = true
            Me.columnTaskCVP.ReadOnly = true
            Me.columnTASK_START_SLACK.ReadOnly = true
            Me.columnTASK_FINISH_SLACK.ReadOnly = true
            Me.columnTASK_HYPERLINK_FRIENDLY_NAME.ReadOnly = true
            Me.columnTASK_HYPERLINK_ADDRESS.ReadOnly = true
            Me.columnTASK_HYPERLINK_SUB_ADDRESS.ReadOnly = true
            Me.columnTASK_IS_ROLLED_UP.ReadOnly = true
            Me.columnTASK_NOTES.ReadOnly = true
            Me.columnTASK_SPI.ReadOnly = true
            Me.columnTASK_SV.ReadOnly = true
            Me.columnTaskSVP.ReadOnly = true
            Me.columnTASK_TCPI.ReadOnly = true
            Me.columnTASK_WORK_VAR.ReadOnly = true
            Me.columnTASK_COMPLETE_THROUGH.ReadOnly = true
            Me.columnTASK_SCHED_START.ReadOnly = true
            Me.columnTASK_SCHED_FINISH.ReadOnly = true
        End Sub
        
    End Class
    
End Class
End Namespace
