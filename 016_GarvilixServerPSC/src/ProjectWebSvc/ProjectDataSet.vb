Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ProjectWebSvc
    
    Partial Public Class ProjectDataSet
        Inherits System.Data.DataSet
        
        Partial Public Class TaskDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Builds the table's schema. It creates every column and adds it to the base column
            ''' collection, then applies the key, null and read-only rules. The columns must be in
            ''' the collection before the constraint and property settings below refer to them.
            ''' Column ordinals follow the order of the Add calls, so PROJ_UID is ordinal 0 and
            ''' TASK_UID is ordinal 1. Inserting a column anywhere but the end shifts the ordinal of
            ''' every column after it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Private Sub InitClass()
                ' Every column is built with a null expression, so each one holds stored data and
                ' none is computed from other columns. MappingType.Element makes each column read
                ' and write as a child XML element named exactly like the column. A renamed column
                ' no longer matches incoming elements that use the old name.
                Me.columnPROJ_UID = New System.Data.DataColumn("PROJ_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                ' Add is what gives the column its ordinal and makes this table its owner, and
                ' WriteXml emits a row's child elements in that ordinal order. A second column
                ' named PROJ_UID would make Add throw a DuplicateNameException. A column object
                ' already owned by another table cannot be added either. Each column here is
                ' created new on the line just above, so neither case arises.
                MyBase.Columns.Add(Me.columnPROJ_UID)
                ' TASK_UID is unique only in combination with PROJ_UID through the key set further
                ' down. No constraint makes it unique on its own.
                Me.columnTASK_UID = New System.Data.DataColumn("TASK_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                ' TASK_UID takes ordinal 1 here, but it is the first column of the key below.
                ' Ordinal and key position are separate orders. ItemArray(1) is TASK_UID because
                ' of this Add call, while TASK_UID is the first value passed to Find because of
                ' the constraint's column array.
                MyBase.Columns.Add(Me.columnTASK_UID)
                ' TASK_PARENT_UID is a plain Guid column with no relation or constraint in this
                ' table, so a parent value that matches no row is not rejected here.
                Me.columnTASK_PARENT_UID = New System.Data.DataColumn("TASK_PARENT_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                ' Because TASK_PARENT_UID is made read-only below, the parent has to be set before
                ' the row is attached. Moving an attached task under a different parent by
                ' assigning this column throws instead of re-parenting it.
                MyBase.Columns.Add(Me.columnTASK_PARENT_UID)
                ' TASK_NAME keeps the default AllowDBNull of True and the default MaxLength of -1.
                ' A row can therefore be added with no name, and a name of any length is stored
                ' unchanged. WriteXml writes no element at all for a column holding DBNull.Value,
                ' so an unset name produces no TASK_NAME element rather than an empty one.
                Me.columnTASK_NAME = New System.Data.DataColumn("TASK_NAME", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_NAME)
                ' TASK_ID sits at ordinal 4 and has no uniqueness rule of its own. Two rows may
                ' carry the same TASK_ID as long as their TASK_UID and PROJ_UID pairs differ, for
                ' example a row in each of two projects.
                Me.columnTASK_ID = New System.Data.DataColumn("TASK_ID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ID)
                ' Boolean columns other than TASK_LOCKDOWN_BY_MANAGER get no default, so on a
                ' fresh row this reads DBNull.Value until set, not False. CBool(DBNull.Value)
                ' throws an InvalidCastException, so readers must test for DBNull first. Of the
                ' fourteen TASK_IS_ flags, only TASK_IS_MILESTONE, TASK_IS_MARKED and
                ' TASK_IS_EFFORT_DRIVEN stay writable.
                Me.columnTASK_IS_MILESTONE = New System.Data.DataColumn("TASK_IS_MILESTONE", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_MILESTONE)
                Me.columnTASK_IS_SUMMARY = New System.Data.DataColumn("TASK_IS_SUMMARY", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_SUMMARY)
                Me.columnTASK_IS_MARKED = New System.Data.DataColumn("TASK_IS_MARKED", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_MARKED)
                Me.columnTASK_IGNORES_RES_CAL = New System.Data.DataColumn("TASK_IGNORES_RES_CAL", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IGNORES_RES_CAL)
                Me.columnTASK_IS_EFFORT_DRIVEN = New System.Data.DataColumn("TASK_IS_EFFORT_DRIVEN", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_EFFORT_DRIVEN)
                Me.columnTASK_IS_CRITICAL = New System.Data.DataColumn("TASK_IS_CRITICAL", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_CRITICAL)
                Me.columnTASK_IS_EXTERNAL = New System.Data.DataColumn("TASK_IS_EXTERNAL", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_EXTERNAL)
                Me.columnTASK_IS_FROM_FINISH_SUBPROJ = New System.Data.DataColumn("TASK_IS_FROM_FINISH_SUBPROJ", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_FROM_FINISH_SUBPROJ)
                Me.columnTASK_IS_OVERALLOCATED = New System.Data.DataColumn("TASK_IS_OVERALLOCATED", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_OVERALLOCATED)
                Me.columnTASK_IS_RECURRING = New System.Data.DataColumn("TASK_IS_RECURRING", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_RECURRING)
                Me.columnTASK_IS_RECURRING_SUMMARY = New System.Data.DataColumn("TASK_IS_RECURRING_SUMMARY", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_RECURRING_SUMMARY)
                Me.columnTASK_IS_SUBPROJ = New System.Data.DataColumn("TASK_IS_SUBPROJ", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_SUBPROJ)
                Me.columnTASK_IS_READONLY_SUBPROJ = New System.Data.DataColumn("TASK_IS_READONLY_SUBPROJ", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_READONLY_SUBPROJ)
                Me.columnTASK_LOCKDOWN_BY_MANAGER = New System.Data.DataColumn("TASK_LOCKDOWN_BY_MANAGER", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_LOCKDOWN_BY_MANAGER)
                ' TASK_LEVELING_DELAY stays writable, but TASK_LEVELING_DELAY_FMT below is
                ' read-only. A new delay can be written on an attached row, while the format value
                ' stored with it cannot be changed to match.
                Me.columnTASK_LEVELING_DELAY = New System.Data.DataColumn("TASK_LEVELING_DELAY", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_LEVELING_DELAY)
                ' Short columns hold Int16, so values must lie between -32768 and 32767. Assigning
                ' 40000 is rejected rather than wrapped.
                Me.columnTASK_LEVELING_DELAY_FMT = New System.Data.DataColumn("TASK_LEVELING_DELAY_FMT", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_LEVELING_DELAY_FMT)
                ' TASK_LEVELING_CAN_SPLIT, TASK_LEVELING_ADJUSTS_ASSN and TASK_DUR_IS_EST are
                ' writable, nullable Boolean flags. No constraint ties any of them to another
                ' column, so each can be set on its own.
                Me.columnTASK_LEVELING_CAN_SPLIT = New System.Data.DataColumn("TASK_LEVELING_CAN_SPLIT", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_LEVELING_CAN_SPLIT)
                Me.columnTASK_LEVELING_ADJUSTS_ASSN = New System.Data.DataColumn("TASK_LEVELING_ADJUSTS_ASSN", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_LEVELING_ADJUSTS_ASSN)
                Me.columnTASK_DUR_IS_EST = New System.Data.DataColumn("TASK_DUR_IS_EST", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_DUR_IS_EST)
                ' TASK_DUR is plain stored data. Writing TASK_DUR = 100 on an attached row leaves
                ' TASK_ACT_DUR, TASK_REM_DUR and TASK_DUR_VAR exactly as they were, and nothing
                ' here checks that they still agree.
                Me.columnTASK_DUR = New System.Data.DataColumn("TASK_DUR", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_DUR)
                ' TASK_DUR_FMT is Integer, while TASK_LEVELING_DELAY_FMT and TB_DUR_FMT are Short.
                ' Each must be unboxed to its own type, because DirectCast of a boxed Integer to
                ' Short, or the reverse, throws.
                Me.columnTASK_DUR_FMT = New System.Data.DataColumn("TASK_DUR_FMT", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_DUR_FMT)
                Me.columnTASK_DUR_VAR = New System.Data.DataColumn("TASK_DUR_VAR", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_DUR_VAR)
                ' A Double column accepts Double.NaN and the two infinities. In Visual Basic NaN =
                ' NaN is False, so a row holding NaN in TASK_EAC or TASK_VAC never matches itself
                ' in a plain equality test.
                Me.columnTASK_EAC = New System.Data.DataColumn("TASK_EAC", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_EAC)
                Me.columnTASK_VAC = New System.Data.DataColumn("TASK_VAC", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_VAC)
                Me.columnTASK_ACT_DUR = New System.Data.DataColumn("TASK_ACT_DUR", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACT_DUR)
                Me.columnTASK_REM_DUR = New System.Data.DataColumn("TASK_REM_DUR", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_REM_DUR)
                ' TASK_CONSTRAINT_TYPE is writable and is checked against no list of allowed
                ' codes. Any Int16 value is accepted as it is.
                Me.columnTASK_CONSTRAINT_TYPE = New System.Data.DataColumn("TASK_CONSTRAINT_TYPE", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_CONSTRAINT_TYPE)
                ' Date columns hold System.DateTime. An unset value reads back as DBNull.Value,
                ' not Date.MinValue, so converting it without a DBNull check fails.
                Me.columnTASK_CONSTRAINT_DATE = New System.Data.DataColumn("TASK_CONSTRAINT_DATE", GetType(Date), Nothing, System.Data.MappingType.Element)
                ' DateTimeMode is left at its default, UnspecifiedLocal, on every Date column
                ' here. WriteXml writes each value with the writing machine's UTC offset, and
                ' ReadXml converts it to the reading machine's local time. The same stored date
                ' can therefore show different clock times on machines in different time zones.
                MyBase.Columns.Add(Me.columnTASK_CONSTRAINT_DATE)
                Me.columnTASK_ACT_START = New System.Data.DataColumn("TASK_ACT_START", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACT_START)
                Me.columnTASK_ACT_FINISH = New System.Data.DataColumn("TASK_ACT_FINISH", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACT_FINISH)
                ' TASK_PRIORITY is a writable Int32 with no range rule. The table accepts any
                ' value from -2147483648 to 2147483647.
                Me.columnTASK_PRIORITY = New System.Data.DataColumn("TASK_PRIORITY", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_PRIORITY)
                ' TASK_PCT_COMP, TASK_PCT_WORK_COMP and TASK_PHY_PCT_COMP are plain Int32 columns,
                ' and no constraint holds them within 0 to 100. A value such as 150 or -5 is
                ' stored as given.
                Me.columnTASK_PCT_COMP = New System.Data.DataColumn("TASK_PCT_COMP", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_PCT_COMP)
                Me.columnTASK_PCT_WORK_COMP = New System.Data.DataColumn("TASK_PCT_WORK_COMP", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_PCT_WORK_COMP)
                Me.columnTASK_TYPE = New System.Data.DataColumn("TASK_TYPE", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_TYPE)
                ' TASK_FIXED_COST_ACCRUAL is a Short, like TASK_CONSTRAINT_TYPE. A boxed Integer
                ' read from elsewhere must be converted rather than cast directly before it is
                ' compared with this column's value.
                Me.columnTASK_FIXED_COST_ACCRUAL = New System.Data.DataColumn("TASK_FIXED_COST_ACCRUAL", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_FIXED_COST_ACCRUAL)
                Me.columnTASK_DEADLINE = New System.Data.DataColumn("TASK_DEADLINE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_DEADLINE)
                ' TASK_WORK, TASK_ACT_WORK and TASK_REM_WORK stay writable. The overtime and
                ' regular work columns beside them are made read-only further down.
                Me.columnTASK_WORK = New System.Data.DataColumn("TASK_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_WORK)
                Me.columnTASK_OVT_WORK = New System.Data.DataColumn("TASK_OVT_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_OVT_WORK)
                Me.columnTASK_REG_WORK = New System.Data.DataColumn("TASK_REG_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_REG_WORK)
                Me.columnTASK_ACT_WORK = New System.Data.DataColumn("TASK_ACT_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACT_WORK)
                Me.columnTASK_ACT_OVT_WORK = New System.Data.DataColumn("TASK_ACT_OVT_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACT_OVT_WORK)
                Me.columnTASK_REM_WORK = New System.Data.DataColumn("TASK_REM_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_REM_WORK)
                Me.columnTASK_REM_OVT_WORK = New System.Data.DataColumn("TASK_REM_OVT_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_REM_OVT_WORK)
                ' Cost and work columns are Double, so decimal amounts are stored as binary
                ' approximations. For example, 0.1 + 0.2 gives 0.30000000000000004, and an exact
                ' equality test on summed amounts can miss by such a margin.
                Me.columnTASK_COST = New System.Data.DataColumn("TASK_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                ' TASK_COST, TASK_FIXED_COST and TASK_ACT_COST stay writable, while TASK_OVT_COST,
                ' TASK_ACT_OVT_COST, TASK_REM_COST and TASK_REM_OVT_COST are locked. None of them
                ' is an expression, so writing TASK_FIXED_COST does not change TASK_COST.
                MyBase.Columns.Add(Me.columnTASK_COST)
                Me.columnTASK_OVT_COST = New System.Data.DataColumn("TASK_OVT_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_OVT_COST)
                Me.columnTASK_FIXED_COST = New System.Data.DataColumn("TASK_FIXED_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_FIXED_COST)
                Me.columnTASK_ACT_COST = New System.Data.DataColumn("TASK_ACT_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACT_COST)
                Me.columnTASK_ACT_OVT_COST = New System.Data.DataColumn("TASK_ACT_OVT_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACT_OVT_COST)
                ' TASK_REM_COST is made read-only even though TASK_REM_WORK above stays writable.
                ' An attached row can take new remaining work, but its remaining cost stays where
                ' it was.
                Me.columnTASK_REM_COST = New System.Data.DataColumn("TASK_REM_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_REM_COST)
                Me.columnTASK_REM_OVT_COST = New System.Data.DataColumn("TASK_REM_OVT_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_REM_OVT_COST)
                Me.columnTASK_PHY_PCT_COMP = New System.Data.DataColumn("TASK_PHY_PCT_COMP", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_PHY_PCT_COMP)
                Me.columnTASK_EVMETHOD = New System.Data.DataColumn("TASK_EVMETHOD", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_EVMETHOD)
                ' TASK_OUTLINE_LEVEL is writable and is not checked against TASK_PARENT_UID or
                ' TASK_OUTLINE_NUM. The table will hold a level that disagrees with the row's
                ' parent or outline number.
                Me.columnTASK_OUTLINE_LEVEL = New System.Data.DataColumn("TASK_OUTLINE_LEVEL", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_OUTLINE_LEVEL)
                Me.columnTASK_OUTLINE_NUM = New System.Data.DataColumn("TASK_OUTLINE_NUM", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_OUTLINE_NUM)
                ' TASK_CAL_UID has no relation to any other table in this code. Any Guid is
                ' accepted as long as it is supplied before the column's read-only rule takes
                ' effect on the attached row.
                Me.columnTASK_CAL_UID = New System.Data.DataColumn("TASK_CAL_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_CAL_UID)
                Me.columnTASK_START_DATE = New System.Data.DataColumn("TASK_START_DATE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_START_DATE)
                Me.columnTASK_START_VAR = New System.Data.DataColumn("TASK_START_VAR", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_START_VAR)
                Me.columnTASK_FINISH_DATE = New System.Data.DataColumn("TASK_FINISH_DATE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_FINISH_DATE)
                Me.columnTASK_FINISH_VAR = New System.Data.DataColumn("TASK_FINISH_VAR", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_FINISH_VAR)
                Me.columnTASK_RESUME_DATE = New System.Data.DataColumn("TASK_RESUME_DATE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_RESUME_DATE)
                Me.columnTASK_STOP_DATE = New System.Data.DataColumn("TASK_STOP_DATE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_STOP_DATE)
                Me.columnTASK_PRELEVELED_START = New System.Data.DataColumn("TASK_PRELEVELED_START", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_PRELEVELED_START)
                Me.columnTASK_PRELEVELED_FINISH = New System.Data.DataColumn("TASK_PRELEVELED_FINISH", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_PRELEVELED_FINISH)
                ' The early and late start and finish dates are all made read-only, and no
                ' constraint orders them. The table does not reject a row whose TASK_EARLY_FINISH
                ' is earlier than its TASK_EARLY_START.
                Me.columnTASK_EARLY_START = New System.Data.DataColumn("TASK_EARLY_START", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_EARLY_START)
                Me.columnTASK_EARLY_FINISH = New System.Data.DataColumn("TASK_EARLY_FINISH", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_EARLY_FINISH)
                Me.columnTASK_LATE_START = New System.Data.DataColumn("TASK_LATE_START", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_LATE_START)
                Me.columnTASK_LATE_FINISH = New System.Data.DataColumn("TASK_LATE_FINISH", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_LATE_FINISH)
                ' The six TB_ columns take ordinals 72 through 77. Reading them by index, as in
                ' ItemArray(72) for TB_START, depends on every Add call above staying in place.
                Me.columnTB_START = New System.Data.DataColumn("TB_START", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTB_START)
                Me.columnTB_FINISH = New System.Data.DataColumn("TB_FINISH", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTB_FINISH)
                Me.columnTB_COST = New System.Data.DataColumn("TB_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTB_COST)
                Me.columnTB_WORK = New System.Data.DataColumn("TB_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTB_WORK)
                Me.columnTB_DUR = New System.Data.DataColumn("TB_DUR", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTB_DUR)
                Me.columnTB_DUR_FMT = New System.Data.DataColumn("TB_DUR_FMT", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTB_DUR_FMT)
                ' These earned-value columns, along with TASK_CPI, TASK_SPI, TASK_TCPI, TASK_CV
                ' and TASK_SV further down, are all made read-only below.
                Me.columnTASK_BCWS = New System.Data.DataColumn("TASK_BCWS", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_BCWS)
                Me.columnTASK_BCWP = New System.Data.DataColumn("TASK_BCWP", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_BCWP)
                Me.columnTASK_ACWP = New System.Data.DataColumn("TASK_ACWP", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_ACWP)
                ' TASK_FREE_SLACK and TASK_TOTAL_SLACK are signed Int32, so negative slack values
                ' can be stored as given.
                Me.columnTASK_FREE_SLACK = New System.Data.DataColumn("TASK_FREE_SLACK", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_FREE_SLACK)
                Me.columnTASK_TOTAL_SLACK = New System.Data.DataColumn("TASK_TOTAL_SLACK", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_TOTAL_SLACK)
                Me.columnTASK_HAS_LINKED_FIELDS = New System.Data.DataColumn("TASK_HAS_LINKED_FIELDS", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_HAS_LINKED_FIELDS)
                ' TASK_WBS is a writable string of unlimited length. No constraint covers it, so
                ' two rows may hold the same value.
                Me.columnTASK_WBS = New System.Data.DataColumn("TASK_WBS", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_WBS)
                ' AddPosition, AddAfterTaskUID, DurationType, TaskCVP and TaskSVP break the
                ' upper-case naming pattern. XML element names match case-sensitively, so their
                ' casing must stay exactly as written. AddPosition, AddAfterTaskUID and
                ' DurationType are left writable.
                Me.columnAddPosition = New System.Data.DataColumn("AddPosition", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAddPosition)
                ' AddAfterTaskUID is a plain Guid with no link to the TASK_UID column. A value
                ' that names no row in this table is stored without complaint.
                Me.columnAddAfterTaskUID = New System.Data.DataColumn("AddAfterTaskUID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAddAfterTaskUID)
                Me.columnDurationType = New System.Data.DataColumn("DurationType", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDurationType)
                ' The four reference counts take ordinals 88 to 91. As Int32 columns with no rule,
                ' they accept negative values.
                Me.columnWOBJ_DOC_REF_CNT = New System.Data.DataColumn("WOBJ_DOC_REF_CNT", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWOBJ_DOC_REF_CNT)
                Me.columnWOBJ_ISSUE_REF_CNT = New System.Data.DataColumn("WOBJ_ISSUE_REF_CNT", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWOBJ_ISSUE_REF_CNT)
                Me.columnWOBJ_RISK_REF_CNT = New System.Data.DataColumn("WOBJ_RISK_REF_CNT", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWOBJ_RISK_REF_CNT)
                Me.columnWOBJ_OTHER_REF_CNT = New System.Data.DataColumn("WOBJ_OTHER_REF_CNT", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWOBJ_OTHER_REF_CNT)
                ' CREATED_DATE and MOD_DATE are both made read-only, and nothing in this table
                ' updates MOD_DATE when another column of an attached row changes.
                Me.columnCREATED_DATE = New System.Data.DataColumn("CREATED_DATE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCREATED_DATE)
                Me.columnMOD_DATE = New System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMOD_DATE)
                ' The PROJ_ columns are stored again on every task row. Two rows with the same
                ' PROJ_UID may carry different PROJ_NAME values, and no constraint keeps them in
                ' step.
                Me.columnPROJ_NAME = New System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_NAME)
                Me.columnPROJ_TYPE = New System.Data.DataColumn("PROJ_TYPE", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_TYPE)
                ' Nothing in this table applies the currency digit count to the Double cost
                ' columns. A TASK_COST of 12.3456 stays 12.3456 whatever value
                ' PROJ_OPT_CURRENCY_DIGITS holds.
                Me.columnPROJ_OPT_CURRENCY_DIGITS = New System.Data.DataColumn("PROJ_OPT_CURRENCY_DIGITS", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_DIGITS)
                Me.columnPROJ_OPT_CURRENCY_POSITION = New System.Data.DataColumn("PROJ_OPT_CURRENCY_POSITION", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_POSITION)
                Me.columnPROJ_OPT_CURRENCY_SYMBOL = New System.Data.DataColumn("PROJ_OPT_CURRENCY_SYMBOL", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_SYMBOL)
                ' TASK_EXT_PROJ_UID is a separate Guid with no tie to PROJ_UID. A row can name any
                ' external project, or none, whatever its own project is.
                Me.columnTASK_EXT_PROJ_UID = New System.Data.DataColumn("TASK_EXT_PROJ_UID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_EXT_PROJ_UID)
                Me.columnTASK_BUDGET_COST = New System.Data.DataColumn("TASK_BUDGET_COST", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_BUDGET_COST)
                ' TASK_IS_NULL is an ordinary Boolean column that can itself hold DBNull.Value. It
                ' has no effect on whether any other column accepts nulls.
                Me.columnTASK_IS_NULL = New System.Data.DataColumn("TASK_IS_NULL", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_NULL)
                Me.columnTASK_BUDGET_WORK = New System.Data.DataColumn("TASK_BUDGET_WORK", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_BUDGET_WORK)
                Me.columnTASK_CONTACT = New System.Data.DataColumn("TASK_CONTACT", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_CONTACT)
                Me.columnTASK_COST_VAR = New System.Data.DataColumn("TASK_COST_VAR", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_COST_VAR)
                ' TASK_CPI, TASK_SPI and TASK_TCPI have no expression. They are not computed from
                ' TASK_BCWP, TASK_BCWS or TASK_ACWP here, so a row holds whatever ratio was
                ' supplied before it was attached.
                Me.columnTASK_CPI = New System.Data.DataColumn("TASK_CPI", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_CPI)
                Me.columnTASK_CV = New System.Data.DataColumn("TASK_CV", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_CV)
                ' TaskCVP is Int32 while TASK_CV beside it is Double. Read back from a row, the
                ' two come boxed as different types and need separate conversions.
                Me.columnTaskCVP = New System.Data.DataColumn("TaskCVP", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTaskCVP)
                Me.columnTASK_START_SLACK = New System.Data.DataColumn("TASK_START_SLACK", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_START_SLACK)
                Me.columnTASK_FINISH_SLACK = New System.Data.DataColumn("TASK_FINISH_SLACK", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_FINISH_SLACK)
                Me.columnTASK_HYPERLINK_FRIENDLY_NAME = New System.Data.DataColumn("TASK_HYPERLINK_FRIENDLY_NAME", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_HYPERLINK_FRIENDLY_NAME)
                Me.columnTASK_HYPERLINK_ADDRESS = New System.Data.DataColumn("TASK_HYPERLINK_ADDRESS", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_HYPERLINK_ADDRESS)
                Me.columnTASK_HYPERLINK_SUB_ADDRESS = New System.Data.DataColumn("TASK_HYPERLINK_SUB_ADDRESS", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_HYPERLINK_SUB_ADDRESS)
                Me.columnTASK_IS_ROLLED_UP = New System.Data.DataColumn("TASK_IS_ROLLED_UP", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_IS_ROLLED_UP)
                Me.columnTASK_NOTES = New System.Data.DataColumn("TASK_NOTES", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_NOTES)
                Me.columnTASK_SPI = New System.Data.DataColumn("TASK_SPI", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_SPI)
                Me.columnTASK_SV = New System.Data.DataColumn("TASK_SV", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_SV)
                Me.columnTaskSVP = New System.Data.DataColumn("TaskSVP", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTaskSVP)
                Me.columnTASK_TCPI = New System.Data.DataColumn("TASK_TCPI", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_TCPI)
                ' TASK_WORK_VAR is the last column, at ordinal 119, so Columns.Count is 120 once
                ' this line runs. A column added after it would take ordinal 120 and leave every
                ' existing ordinal unchanged.
                Me.columnTASK_WORK_VAR = New System.Data.DataColumn("TASK_WORK_VAR", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTASK_WORK_VAR)
                ' Composite primary key. The final True makes TaskKey the table's PrimaryKey, with
                ' TASK_UID first and PROJ_UID second. The same TASK_UID may appear once per
                ' project. A second row with the same pair throws a ConstraintException while
                ' constraints are enforced. Rows.Find takes the key values in this same order, for
                ' example Find(New Object() {taskUid, projUid}). Swapping the column order here
                ' changes what such calls match.
                Me.Constraints.Add(New System.Data.UniqueConstraint("TaskKey", New System.Data.DataColumn() {Me.columnTASK_UID, Me.columnPROJ_UID}, true))
                ' Both key columns refuse DBNull and have no default value. A new row must have
                ' PROJ_UID and TASK_UID set before Rows.Add, or the add throws a
                ' NoNullAllowedException.
                Me.columnPROJ_UID.AllowDBNull = false
                Me.columnTASK_UID.AllowDBNull = false
                ' From here on, a ReadOnly column can be assigned only while its row is detached.
                ' Once the row belongs to the table, assigning to any of these columns throws a
                ' ReadOnlyException. Values for them have to be in place before Rows.Add.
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
                ' TASK_LOCKDOWN_BY_MANAGER is the only non-key column that refuses DBNull. Unlike
                ' the read-only flags around it, it stays writable.
                Me.columnTASK_LOCKDOWN_BY_MANAGER.AllowDBNull = false
                ' The default of False fills this column on every new row, so rows added without
                ' setting it still pass the null check. Assigning DBNull.Value to it later still
                ' throws.
                Me.columnTASK_LOCKDOWN_BY_MANAGER.DefaultValue = false
                Me.columnTASK_LEVELING_DELAY_FMT.ReadOnly = true
                ' TASK_DUR_VAR, TASK_EAC, TASK_VAC and TASK_ACT_DUR are locked, while TASK_DUR,
                ' TASK_DUR_FMT and TASK_REM_DUR stay writable. An attached row's duration can
                ' change without any variance or actual value following it.
                Me.columnTASK_DUR_VAR.ReadOnly = true
                Me.columnTASK_EAC.ReadOnly = true
                Me.columnTASK_VAC.ReadOnly = true
                Me.columnTASK_ACT_DUR.ReadOnly = true
                ' TASK_PCT_COMP is read-only, while TASK_PCT_WORK_COMP and TASK_PHY_PCT_COMP stay
                ' writable.
                Me.columnTASK_PCT_COMP.ReadOnly = true
                ' TASK_WORK and TASK_ACT_WORK stay writable while the overtime and regular work
                ' columns are locked. Writing a total therefore does not touch its split parts in
                ' this table.
                Me.columnTASK_OVT_WORK.ReadOnly = true
                Me.columnTASK_REG_WORK.ReadOnly = true
                Me.columnTASK_ACT_OVT_WORK.ReadOnly = true
                Me.columnTASK_REM_OVT_WORK.ReadOnly = true
                Me.columnTASK_OVT_COST.ReadOnly = true
                Me.columnTASK_ACT_OVT_COST.ReadOnly = true
                Me.columnTASK_REM_COST.ReadOnly = true
                Me.columnTASK_REM_OVT_COST.ReadOnly = true
                ' TASK_OUTLINE_NUM is read-only, but TASK_OUTLINE_LEVEL and TASK_WBS stay
                ' writable.
                Me.columnTASK_OUTLINE_NUM.ReadOnly = true
                Me.columnTASK_CAL_UID.ReadOnly = true
                ' TASK_START_DATE and TASK_FINISH_DATE are read-only, while TASK_CONSTRAINT_DATE,
                ' TASK_DEADLINE, TASK_ACT_START and TASK_ACT_FINISH stay writable.
                Me.columnTASK_START_DATE.ReadOnly = true
                Me.columnTASK_START_VAR.ReadOnly = true
                Me.columnTASK_FINISH_DATE.ReadOnly = true
                Me.columnTASK_FINISH_VAR.ReadOnly = true
                Me.columnTASK_RESUME_DATE.ReadOnly = true
                Me.columnTASK_STOP_DATE.ReadOnly = true
                Me.columnTASK_PRELEVELED_START.ReadOnly = true
                Me.columnTASK_PRELEVELED_FINISH.ReadOnly = true
                Me.columnTASK_EARLY_START.ReadOnly = true
                Me.columnTASK_EARLY_FINISH.ReadOnly = true
                Me.columnTASK_LATE_START.ReadOnly = true
                Me.columnTASK_LATE_FINISH.ReadOnly = true
                ' All six TB_ columns are read-only as a group.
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
                ' The four WOBJ_ reference counts are read-only.
                Me.columnWOBJ_DOC_REF_CNT.ReadOnly = true
                Me.columnWOBJ_ISSUE_REF_CNT.ReadOnly = true
                Me.columnWOBJ_RISK_REF_CNT.ReadOnly = true
                Me.columnWOBJ_OTHER_REF_CNT.ReadOnly = true
                Me.columnCREATED_DATE.ReadOnly = true
                Me.columnMOD_DATE.ReadOnly = true
                ' Every PROJ_ column in this table except the PROJ_UID key is read-only.
                Me.columnPROJ_NAME.ReadOnly = true
                Me.columnPROJ_TYPE.ReadOnly = true
                Me.columnPROJ_OPT_CURRENCY_DIGITS.ReadOnly = true
                Me.columnPROJ_OPT_CURRENCY_POSITION.ReadOnly = true
                Me.columnPROJ_OPT_CURRENCY_SYMBOL.ReadOnly = true
                Me.columnTASK_EXT_PROJ_UID.ReadOnly = true
                ' Both budget columns are locked. Budget cost and work can only be supplied on a
                ' row before it is attached.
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
                ' The three hyperlink columns and TASK_NOTES are read-only strings, and MaxLength
                ' is never set on them. A detached row can hold text of any length in them.
                Me.columnTASK_HYPERLINK_FRIENDLY_NAME.ReadOnly = true
                Me.columnTASK_HYPERLINK_ADDRESS.ReadOnly = true
                Me.columnTASK_HYPERLINK_SUB_ADDRESS.ReadOnly = true
                Me.columnTASK_IS_ROLLED_UP.ReadOnly = true
                Me.columnTASK_NOTES.ReadOnly = true
                Me.columnTASK_SPI.ReadOnly = true
                Me.columnTASK_SV.ReadOnly = true
                Me.columnTaskSVP.ReadOnly = true
                Me.columnTASK_TCPI.ReadOnly = true
                ' The read-only settings have no order among themselves, because each one touches
                ' a single column already in the collection. They can be reordered freely, unlike
                ' the Add calls above, whose order sets the ordinals.
                Me.columnTASK_WORK_VAR.ReadOnly = true
            End Sub
            
        End Class
        
    End Class
    
End Namespace
