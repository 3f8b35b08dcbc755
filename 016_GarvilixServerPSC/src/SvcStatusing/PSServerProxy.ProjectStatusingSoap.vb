Namespace SvcStatusing
    
    Partial Public Class ProjectDataSet
        Inherits Global.System.Data.DataSet
        
        Partial Public Class ProjectDataTable
            Inherits Global.System.Data.TypedTableBase(Of ProjectRow)
            
            ''' <summary>
            ''' Each field below caches one DataColumn object of this table so typed access needn't
            ''' look up names again. A field stays Nothing until InitVars runs, and InitVars is the
            ''' only code here that assigns any of them.
            ''' </summary>
            Private columnPROJ_UID As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' Each field name is "column" followed by the exact string that InitVars looks up, so
            ''' columnPROJ_NAME holds Columns("PROJ_NAME"). That naming is a convention only. The
            ''' string alone decides which column is bound, so a field can be renamed without
            ''' changing the lookup, as long as every reference to the field is renamed with it.
            ''' </summary>
            Private columnPROJ_NAME As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' The fields are declared in the same order as InitVars assigns them, from PROJ_UID
            ''' down to PROJ_WINPROJ_VERSION_NUMBER. Keep that order when inserting a column so the
            ''' two lists can be compared line by line and a field with no binding stands out.
            ''' </summary>
            Private columnPROJ_TYPE As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' The As DataColumn declaration says nothing about the kind of data a column holds.
            ''' That type belongs to the DataColumn object and is fixed where the column is created,
            ''' not where the field is bound.
            ''' </summary>
            Private columnPROJ_PROP_AUTHOR As Global.System.Data.DataColumn
            
            Private columnCAL_UID As Global.System.Data.DataColumn
            
            Private columnCAL_NAME As Global.System.Data.DataColumn
            
            Private columnPROJ_PROP_CATEGORY As Global.System.Data.DataColumn
            
            Private columnPROJ_PROP_COMPANY As Global.System.Data.DataColumn
            
            Private columnPROJ_PROP_KEYWORDS As Global.System.Data.DataColumn
            
            Private columnPROJ_PROP_MANAGER As Global.System.Data.DataColumn
            
            Private columnPROJ_PROP_SUBJECT As Global.System.Data.DataColumn
            
            Private columnPROJ_PROP_TITLE As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' From here on, PROJ_OPT_ fields are mixed in with PROJ_INFO_ and WPROJ_ fields
            ''' instead of being grouped by prefix. Search by the full name; scanning one prefix
            ''' block will miss some of them.
            ''' </summary>
            Private columnPROJ_OPT_CALC_ACT_COSTS As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_CRITICAL_SLACK_LIMIT As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_CURRENCY_DIGITS As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_CURRENCY_POSITION As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_CURRENCY_SYMBOL As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_CURRENCY_CODE As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN As Global.System.Data.DataColumn
            
            Private columnPROJ_INFO_CURRENT_DATE As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DEF_FINISH_TIME As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DEF_FIX_COST_ACCRUAL As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DEF_OVT_RATE As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DEF_STD_RATE As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DEF_START_TIME As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DEF_TASK_TYPE As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' WPROJ_TRACKING_METHOD has a different prefix from the PROJ_OPT_ fields around it.
            ''' Its position follows the order shared with InitVars, so don't move it into a WPROJ_
            ''' group on its own; move the binding line too, or the two lists drift apart.
            ''' </summary>
            Private columnWPROJ_TRACKING_METHOD As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DUR_ENTRY_FMT As Global.System.Data.DataColumn
            
            Private columnPROJ_INFO_FINISH_DATE As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_HONOR_CONSTRAINTS As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_MULT_CRITICAL_PATHS As Global.System.Data.DataColumn
            
            Private columnPROJ_INFO_SCHED_FROM As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_SPLIT_IN_PROGRESS As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_SPREAD_ACT_COSTS As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_SPREAD_PCT_COMP As Global.System.Data.DataColumn
            
            Private columnPROJ_INFO_START_DATE As Global.System.Data.DataColumn
            
            Private columnPROJ_INFO_STATUS_DATE As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_TASK_UPDATES_RES As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_WORK_ENTRY_FMT As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_NEW_TASK_EST As Global.System.Data.DataColumn
            
            Private columnPROJ_PROTECTED_ACTUALS_SYNCH As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' This mixed-case field name copies its column name. The lookup uses only the string
            ''' in InitVars, so the casing of the field name affects references in code, not
            ''' binding.
            ''' </summary>
            Private columnProjectOptionDefaultOvertimeRateFormat As Global.System.Data.DataColumn
            
            Private columnProjectOptionDefaultStandardRateFormat As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_FY_START_MONTH As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_FY_USE_START_YR As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_MINUTES_PER_DAY As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_MINUTES_PER_WEEK As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_DAYS_PER_MONTH As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_MOVE_ACTUAL_IF_LATER As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_MOVE_ACTUAL_TO_STATUS As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_MOVE_REMAINING_IF_EARLIER As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_MOVE_REMAINING_TO_STATUS As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_SHOW_EST_DUR As Global.System.Data.DataColumn
            
            Private columnPROJ_OPT_WEEK_START_DAY As Global.System.Data.DataColumn
            
            Private columnWPROJ_ISSUE_LIST_NAME As Global.System.Data.DataColumn
            
            Private columnWPROJ_RISK_LIST_NAME As Global.System.Data.DataColumn
            
            Private columnWPROJ_STS_SUBWEB_NAME As Global.System.Data.DataColumn
            
            Private columnWSTS_SERVER_UID As Global.System.Data.DataColumn
            
            Private columnProjectOwnerID As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' These fields hold column objects, never row values. A value is read from a row
            ''' through its column, so a cached reference doesn't go stale when the data in a row
            ''' changes; only changes to the column set itself matter.
            ''' </summary>
            Private columnPROJ_CHECKOUTBY As Global.System.Data.DataColumn
            
            Private columnPROJ_CHECKOUTDATE As Global.System.Data.DataColumn
            
            Private columnPROJ_SESSION_UID As Global.System.Data.DataColumn
            
            Private columnPROJ_SESSION_DESCRIPTION As Global.System.Data.DataColumn
            
            Private columnPROJ_STALE_FLAGS As Global.System.Data.DataColumn
            
            Private columnWPROJ_DESCRIPTION As Global.System.Data.DataColumn
            
            Private columnWPROJ_LAST_PUB As Global.System.Data.DataColumn
            
            Private columnPROJ_LAST_SAVED As Global.System.Data.DataColumn
            
            Private columnCREATED_DATE As Global.System.Data.DataColumn
            
            Private columnENTERPRISE_PROJECT_TYPE_UID As Global.System.Data.DataColumn
            
            Private columnENTERPRISE_PROJECT_TYPE_NAME As Global.System.Data.DataColumn
            
            Private columnWORKFLOW_INSTANCE_UID As Global.System.Data.DataColumn
            
            Private columnPHASE_UID As Global.System.Data.DataColumn
            
            Private columnPHASE_NAME As Global.System.Data.DataColumn
            
            Private columnSTAGE_UID As Global.System.Data.DataColumn
            
            Private columnSTAGE_NAME As Global.System.Data.DataColumn
            
            Private columnSKIP_TO_STAGE_UID As Global.System.Data.DataColumn
            
            Private columnOPTIMIZER_SOLUTION_UID As Global.System.Data.DataColumn
            
            Private columnPLANNER_SOLUTION_UID As Global.System.Data.DataColumn
            
            Private columnOPTIMIZER_DECISION As Global.System.Data.DataColumn
            
            Private columnPLANNER_DECISION As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' PLANNER_START_DATE and PLANNER_END_DATE have no OPTIMIZER_ counterpart among these
            ''' fields. Don't add one to make the pattern look even unless the table really has such
            ''' a column, because its lookup would return Nothing.
            ''' </summary>
            Private columnPLANNER_START_DATE As Global.System.Data.DataColumn
            
            Private columnPLANNER_END_DATE As Global.System.Data.DataColumn
            
            Private columnOPTIMIZER_FORCE_ALIAS_LT_VALUE_UID As Global.System.Data.DataColumn
            
            Private columnPLANNER_FORCE_ALIAS_LT_VALUE_UID As Global.System.Data.DataColumn
            
            Private columnPROJ_NEW_TASKS_ARE_MANUAL As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' If a field is deleted while its line in InitVars stays, the build fails, because
            ''' that line assigns the field by name. The opposite mistake, leaving the field and
            ''' deleting the binding, isn't caught until the field is used.
            ''' </summary>
            Private columnPROJ_WINPROJ_VERSION_NUMBER As Global.System.Data.DataColumn
            
            ''' <summary>
            ''' DebuggerNonUserCode makes the debugger step over this method by default, so a
            ''' breakpoint has to be set inside the body to stop here.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Friend Sub InitVars()
                ' Each lookup uses the base DataColumnCollection indexer by name. If no column has
                ' that name, the indexer returns Nothing instead of throwing. A misspelled or
                ' missing name therefore fails later, as a NullReferenceException wherever the
                ' field is used, and not here. The fields hold references to column objects, not
                ' names. If columns are removed and added again, call InitVars again, or the
                ' fields keep pointing at the old columns. The assignments don't depend on each
                ' other, so their order doesn't matter.
                Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
                ' InitVars only reads MyBase.Columns. It doesn't add, remove or check any column,
                ' so the columns must already be in the collection when it runs, and code that
                ' builds them has to call it afterwards. Being Friend, it can be called from
                ' anywhere in the same assembly, not only from this table.
                Me.columnPROJ_NAME = MyBase.Columns("PROJ_NAME")
                ' On a table with no columns yet, all 86 lookups return Nothing and InitVars still
                ' finishes normally, so the failure appears only at the first typed access. With
                ' the same columns in place, a second call assigns the same references again and
                ' changes nothing else.
                Me.columnPROJ_TYPE = MyBase.Columns("PROJ_TYPE")
                Me.columnPROJ_PROP_AUTHOR = MyBase.Columns("PROJ_PROP_AUTHOR")
                ' CAL_UID and CAL_NAME are cached as two independent columns. Nothing here links a
                ' name value to the UID in the same row, so writing one doesn't update the other.
                Me.columnCAL_UID = MyBase.Columns("CAL_UID")
                Me.columnCAL_NAME = MyBase.Columns("CAL_NAME")
                Me.columnPROJ_PROP_CATEGORY = MyBase.Columns("PROJ_PROP_CATEGORY")
                Me.columnPROJ_PROP_COMPANY = MyBase.Columns("PROJ_PROP_COMPANY")
                ' Changing a column's ColumnName after InitVars doesn't break its field, because
                ' the field holds the DataColumn object itself. A later InitVars call would look
                ' up the old string and set the field to Nothing, so a rename has to be made in
                ' the string here as well.
                Me.columnPROJ_PROP_KEYWORDS = MyBase.Columns("PROJ_PROP_KEYWORDS")
                Me.columnPROJ_PROP_MANAGER = MyBase.Columns("PROJ_PROP_MANAGER")
                Me.columnPROJ_PROP_SUBJECT = MyBase.Columns("PROJ_PROP_SUBJECT")
                Me.columnPROJ_PROP_TITLE = MyBase.Columns("PROJ_PROP_TITLE")
                Me.columnPROJ_OPT_CALC_ACT_COSTS = MyBase.Columns("PROJ_OPT_CALC_ACT_COSTS")
                Me.columnPROJ_OPT_CRITICAL_SLACK_LIMIT = MyBase.Columns("PROJ_OPT_CRITICAL_SLACK_LIMIT")
                Me.columnPROJ_OPT_CURRENCY_DIGITS = MyBase.Columns("PROJ_OPT_CURRENCY_DIGITS")
                Me.columnPROJ_OPT_CURRENCY_POSITION = MyBase.Columns("PROJ_OPT_CURRENCY_POSITION")
                Me.columnPROJ_OPT_CURRENCY_SYMBOL = MyBase.Columns("PROJ_OPT_CURRENCY_SYMBOL")
                Me.columnPROJ_OPT_CURRENCY_CODE = MyBase.Columns("PROJ_OPT_CURRENCY_CODE")
                Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN = MyBase.Columns("PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN")
                ' PROJ_INFO_CURRENT_DATE is bound in the middle of the PROJ_OPT_ run. Moving it
                ' wouldn't change any binding, since each line stands alone, but it would break
                ' the match with the declaration order above.
                Me.columnPROJ_INFO_CURRENT_DATE = MyBase.Columns("PROJ_INFO_CURRENT_DATE")
                Me.columnPROJ_OPT_DEF_FINISH_TIME = MyBase.Columns("PROJ_OPT_DEF_FINISH_TIME")
                Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL = MyBase.Columns("PROJ_OPT_DEF_FIX_COST_ACCRUAL")
                Me.columnPROJ_OPT_DEF_OVT_RATE = MyBase.Columns("PROJ_OPT_DEF_OVT_RATE")
                Me.columnPROJ_OPT_DEF_STD_RATE = MyBase.Columns("PROJ_OPT_DEF_STD_RATE")
                Me.columnPROJ_OPT_DEF_START_TIME = MyBase.Columns("PROJ_OPT_DEF_START_TIME")
                Me.columnPROJ_OPT_DEF_TASK_TYPE = MyBase.Columns("PROJ_OPT_DEF_TASK_TYPE")
                Me.columnWPROJ_TRACKING_METHOD = MyBase.Columns("WPROJ_TRACKING_METHOD")
                Me.columnPROJ_OPT_DUR_ENTRY_FMT = MyBase.Columns("PROJ_OPT_DUR_ENTRY_FMT")
                Me.columnPROJ_INFO_FINISH_DATE = MyBase.Columns("PROJ_INFO_FINISH_DATE")
                Me.columnPROJ_OPT_HONOR_CONSTRAINTS = MyBase.Columns("PROJ_OPT_HONOR_CONSTRAINTS")
                Me.columnPROJ_OPT_MULT_CRITICAL_PATHS = MyBase.Columns("PROJ_OPT_MULT_CRITICAL_PATHS")
                Me.columnPROJ_INFO_SCHED_FROM = MyBase.Columns("PROJ_INFO_SCHED_FROM")
                Me.columnPROJ_OPT_SPLIT_IN_PROGRESS = MyBase.Columns("PROJ_OPT_SPLIT_IN_PROGRESS")
                Me.columnPROJ_OPT_SPREAD_ACT_COSTS = MyBase.Columns("PROJ_OPT_SPREAD_ACT_COSTS")
                Me.columnPROJ_OPT_SPREAD_PCT_COMP = MyBase.Columns("PROJ_OPT_SPREAD_PCT_COMP")
                Me.columnPROJ_INFO_START_DATE = MyBase.Columns("PROJ_INFO_START_DATE")
                Me.columnPROJ_INFO_STATUS_DATE = MyBase.Columns("PROJ_INFO_STATUS_DATE")
                Me.columnPROJ_OPT_TASK_UPDATES_RES = MyBase.Columns("PROJ_OPT_TASK_UPDATES_RES")
                Me.columnPROJ_OPT_WORK_ENTRY_FMT = MyBase.Columns("PROJ_OPT_WORK_ENTRY_FMT")
                Me.columnPROJ_OPT_NEW_TASK_EST = MyBase.Columns("PROJ_OPT_NEW_TASK_EST")
                Me.columnPROJ_PROTECTED_ACTUALS_SYNCH = MyBase.Columns("PROJ_PROTECTED_ACTUALS_SYNCH")
                ' This name and the next are in mixed case, unlike the upper-case names around
                ' them. The string has to match the column name as the table defines it, so leave
                ' it as written rather than changing it to the upper-case pattern.
                Me.columnProjectOptionDefaultOvertimeRateFormat = MyBase.Columns("ProjectOptionDefaultOvertimeRateFormat")
                Me.columnProjectOptionDefaultStandardRateFormat = MyBase.Columns("ProjectOptionDefaultStandardRateFormat")
                Me.columnPROJ_OPT_FY_START_MONTH = MyBase.Columns("PROJ_OPT_FY_START_MONTH")
                Me.columnPROJ_OPT_FY_USE_START_YR = MyBase.Columns("PROJ_OPT_FY_USE_START_YR")
                Me.columnPROJ_OPT_MINUTES_PER_DAY = MyBase.Columns("PROJ_OPT_MINUTES_PER_DAY")
                Me.columnPROJ_OPT_MINUTES_PER_WEEK = MyBase.Columns("PROJ_OPT_MINUTES_PER_WEEK")
                Me.columnPROJ_OPT_DAYS_PER_MONTH = MyBase.Columns("PROJ_OPT_DAYS_PER_MONTH")
                Me.columnPROJ_OPT_MOVE_ACTUAL_IF_LATER = MyBase.Columns("PROJ_OPT_MOVE_ACTUAL_IF_LATER")
                Me.columnPROJ_OPT_MOVE_ACTUAL_TO_STATUS = MyBase.Columns("PROJ_OPT_MOVE_ACTUAL_TO_STATUS")
                Me.columnPROJ_OPT_MOVE_REMAINING_IF_EARLIER = MyBase.Columns("PROJ_OPT_MOVE_REMAINING_IF_EARLIER")
                Me.columnPROJ_OPT_MOVE_REMAINING_TO_STATUS = MyBase.Columns("PROJ_OPT_MOVE_REMAINING_TO_STATUS")
                Me.columnPROJ_OPT_SHOW_EST_DUR = MyBase.Columns("PROJ_OPT_SHOW_EST_DUR")
                Me.columnPROJ_OPT_WEEK_START_DAY = MyBase.Columns("PROJ_OPT_WEEK_START_DAY")
                Me.columnWPROJ_ISSUE_LIST_NAME = MyBase.Columns("WPROJ_ISSUE_LIST_NAME")
                Me.columnWPROJ_RISK_LIST_NAME = MyBase.Columns("WPROJ_RISK_LIST_NAME")
                Me.columnWPROJ_STS_SUBWEB_NAME = MyBase.Columns("WPROJ_STS_SUBWEB_NAME")
                Me.columnWSTS_SERVER_UID = MyBase.Columns("WSTS_SERVER_UID")
                ' This is another mixed-case name. Keep it exactly as the table's column is named.
                Me.columnProjectOwnerID = MyBase.Columns("ProjectOwnerID")
                ' Check-out user and check-out date are bound as two separate columns. Nothing
                ' here keeps them consistent with each other.
                Me.columnPROJ_CHECKOUTBY = MyBase.Columns("PROJ_CHECKOUTBY")
                Me.columnPROJ_CHECKOUTDATE = MyBase.Columns("PROJ_CHECKOUTDATE")
                Me.columnPROJ_SESSION_UID = MyBase.Columns("PROJ_SESSION_UID")
                Me.columnPROJ_SESSION_DESCRIPTION = MyBase.Columns("PROJ_SESSION_DESCRIPTION")
                Me.columnPROJ_STALE_FLAGS = MyBase.Columns("PROJ_STALE_FLAGS")
                Me.columnWPROJ_DESCRIPTION = MyBase.Columns("WPROJ_DESCRIPTION")
                Me.columnWPROJ_LAST_PUB = MyBase.Columns("WPROJ_LAST_PUB")
                Me.columnPROJ_LAST_SAVED = MyBase.Columns("PROJ_LAST_SAVED")
                Me.columnCREATED_DATE = MyBase.Columns("CREATED_DATE")
                ' ENTERPRISE_PROJECT_TYPE, PHASE and STAGE each come as a _UID column plus a _NAME
                ' column, bound separately like CAL_UID and CAL_NAME. SKIP_TO_STAGE_UID, a few
                ' lines down, has no _NAME partner.
                Me.columnENTERPRISE_PROJECT_TYPE_UID = MyBase.Columns("ENTERPRISE_PROJECT_TYPE_UID")
                Me.columnENTERPRISE_PROJECT_TYPE_NAME = MyBase.Columns("ENTERPRISE_PROJECT_TYPE_NAME")
                Me.columnWORKFLOW_INSTANCE_UID = MyBase.Columns("WORKFLOW_INSTANCE_UID")
                Me.columnPHASE_UID = MyBase.Columns("PHASE_UID")
                Me.columnPHASE_NAME = MyBase.Columns("PHASE_NAME")
                Me.columnSTAGE_UID = MyBase.Columns("STAGE_UID")
                Me.columnSTAGE_NAME = MyBase.Columns("STAGE_NAME")
                Me.columnSKIP_TO_STAGE_UID = MyBase.Columns("SKIP_TO_STAGE_UID")
                ' The OPTIMIZER_ and PLANNER_ bindings from here down come in parallel pairs. When
                ' one side is renamed or added, check the matching line on the other side.
                Me.columnOPTIMIZER_SOLUTION_UID = MyBase.Columns("OPTIMIZER_SOLUTION_UID")
                Me.columnPLANNER_SOLUTION_UID = MyBase.Columns("PLANNER_SOLUTION_UID")
                Me.columnOPTIMIZER_DECISION = MyBase.Columns("OPTIMIZER_DECISION")
                Me.columnPLANNER_DECISION = MyBase.Columns("PLANNER_DECISION")
                ' These two PLANNER_ bindings have no OPTIMIZER_ match, so the pairing check in
                ' the comment above doesn't apply to them. The pairs resume with the FORCE_ALIAS
                ' lines below.
                Me.columnPLANNER_START_DATE = MyBase.Columns("PLANNER_START_DATE")
                Me.columnPLANNER_END_DATE = MyBase.Columns("PLANNER_END_DATE")
                Me.columnOPTIMIZER_FORCE_ALIAS_LT_VALUE_UID = MyBase.Columns("OPTIMIZER_FORCE_ALIAS_LT_VALUE_UID")
                Me.columnPLANNER_FORCE_ALIAS_LT_VALUE_UID = MyBase.Columns("PLANNER_FORCE_ALIAS_LT_VALUE_UID")
                ' PROJ_NEW_TASKS_ARE_MANUAL has no OPT_ in its name, unlike
                ' PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN near the top. A search for PROJ_OPT_ won't
                ' find it.
                Me.columnPROJ_NEW_TASKS_ARE_MANUAL = MyBase.Columns("PROJ_NEW_TASKS_ARE_MANUAL")
                ' This is the last binding. A new column in the table needs both a field declared
                ' above and a matching line in this method. Otherwise its field stays Nothing.
                Me.columnPROJ_WINPROJ_VERSION_NUMBER = MyBase.Columns("PROJ_WINPROJ_VERSION_NUMBER")
            End Sub
            
        End Class
        
    End Class
    
End Namespace
