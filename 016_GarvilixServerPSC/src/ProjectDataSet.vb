' Defines a typed in-memory table of assignment rows inside a dataset and wires it to a typed row
' class, AssignmentRow. InitClass builds the schema. It creates every column with its .NET type,
' registers them in the base column collection, adds a two-column primary key, and marks some
' columns as non-null or read-only. InitVars later re-reads the same columns from the collection
' by name, so the typed column fields point at whatever columns the table actually holds. Row
' creation goes through the base NewRow, which calls back into NewRowFromBuilder to produce
' AssignmentRow instances. The four row-event overrides let the base table raise its own event
' first and then re-raise it as a typed event carrying the same row and action.
Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Points each typed column field at the column of the same name already in the base
        ''' collection, without creating anything. The name lookup returns Nothing for a name the
        ''' collection lacks, so a field can end up Nothing if the schema in the table differs from
        ''' the one InitClass builds. Every name here must match, letter for letter, the name used
        ''' in InitClass. Otherwise the field and the real column drift apart.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' The four identifier columns come first, in the same order as InitClass, which makes
            ' a mismatch between the two methods easy to spot when a column is added or renamed.
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnTASK_UID = MyBase.Columns("TASK_UID")
            Me.columnASSN_UID = MyBase.Columns("ASSN_UID")
            Me.columnRES_UID = MyBase.Columns("RES_UID")
            Me.columnASSN_PARENT_UID = MyBase.Columns("ASSN_PARENT_UID")
            Me.columnASSN_ACT_START = MyBase.Columns("ASSN_ACT_START")
            Me.columnASSN_ACT_FINISH = MyBase.Columns("ASSN_ACT_FINISH")
            ' From here on the fields include columns that InitClass marks read-only. Rebinding
            ' them changes nothing about that flag, because the flag lives on the column object,
            ' not on the field.
            Me.columnASSN_WORK_CONTOUR = MyBase.Columns("ASSN_WORK_CONTOUR")
            Me.columnASSN_DELAY = MyBase.Columns("ASSN_DELAY")
            Me.columnASSN_LEVELING_DELAY = MyBase.Columns("ASSN_LEVELING_DELAY")
            Me.columnASSN_COST_RATE_TABLE = MyBase.Columns("ASSN_COST_RATE_TABLE")
            Me.columnASSN_UNITS = MyBase.Columns("ASSN_UNITS")
            Me.columnASSN_WORK = MyBase.Columns("ASSN_WORK")
            Me.columnASSN_ACT_WORK = MyBase.Columns("ASSN_ACT_WORK")
            Me.columnASSN_REG_WORK = MyBase.Columns("ASSN_REG_WORK")
            Me.columnASSN_OVT_WORK = MyBase.Columns("ASSN_OVT_WORK")
            Me.columnASSN_REM_WORK = MyBase.Columns("ASSN_REM_WORK")
            Me.columnASSN_ACT_OVT_WORK = MyBase.Columns("ASSN_ACT_OVT_WORK")
            Me.columnASSN_REM_OVT_WORK = MyBase.Columns("ASSN_REM_OVT_WORK")
            Me.columnASSN_START_DATE = MyBase.Columns("ASSN_START_DATE")
            Me.columnASSN_FINISH_DATE = MyBase.Columns("ASSN_FINISH_DATE")
            Me.columnAB_WORK = MyBase.Columns("AB_WORK")
            Me.columnAB_START = MyBase.Columns("AB_START")
            Me.columnAB_FINISH = MyBase.Columns("AB_FINISH")
            Me.columnAB_COST_PER_USE = MyBase.Columns("AB_COST_PER_USE")
            Me.columnAB_COST = MyBase.Columns("AB_COST")
            Me.columnASSN_RESUME_DATE = MyBase.Columns("ASSN_RESUME_DATE")
            Me.columnASSN_STOP_DATE = MyBase.Columns("ASSN_STOP_DATE")
            Me.columnASSN_ENTSUMPROJID = MyBase.Columns("ASSN_ENTSUMPROJID")
            Me.columnASSN_COST = MyBase.Columns("ASSN_COST")
            Me.columnASSN_ACT_COST = MyBase.Columns("ASSN_ACT_COST")
            Me.columnASSN_ACT_OVT_COST = MyBase.Columns("ASSN_ACT_OVT_COST")
            Me.columnASSN_REM_COST = MyBase.Columns("ASSN_REM_COST")
            Me.columnASSN_REM_OVT_COST = MyBase.Columns("ASSN_REM_OVT_COST")
            Me.columnASSN_OVT_COST = MyBase.Columns("ASSN_OVT_COST")
            ' TASK_NAME and RES_NAME sit among the cost columns rather than next to their
            ' identifiers. The rebinding depends only on names, so position in this list has no
            ' effect on column order in the table.
            Me.columnTASK_NAME = MyBase.Columns("TASK_NAME")
            Me.columnRES_NAME = MyBase.Columns("RES_NAME")
            Me.columnASSN_PCT_WORK_COMPLETE = MyBase.Columns("ASSN_PCT_WORK_COMPLETE")
            Me.columnASSN_ACWP = MyBase.Columns("ASSN_ACWP")
            Me.columnASSN_BCWP = MyBase.Columns("ASSN_BCWP")
            Me.columnASSN_BCWS = MyBase.Columns("ASSN_BCWS")
            Me.columnASSN_BOOKING_TYPE = MyBase.Columns("ASSN_BOOKING_TYPE")
            Me.columnASSN_DEMAND_REQ = MyBase.Columns("ASSN_DEMAND_REQ")
            Me.columnASSN_MATERIAL_RATE_FMT = MyBase.Columns("ASSN_MATERIAL_RATE_FMT")
            Me.columnASSN_DELAY_FMT = MyBase.Columns("ASSN_DELAY_FMT")
            Me.columnASSN_START_VAR = MyBase.Columns("ASSN_START_VAR")
            Me.columnASSN_FINISH_VAR = MyBase.Columns("ASSN_FINISH_VAR")
            Me.columnASSN_HAS_LINKED_FIELDS = MyBase.Columns("ASSN_HAS_LINKED_FIELDS")
            Me.columnWASSN_LOCKDOWN_BY_MANAGER = MyBase.Columns("WASSN_LOCKDOWN_BY_MANAGER")
            Me.columnASSN_IS_CONFIRMED = MyBase.Columns("ASSN_IS_CONFIRMED")
            Me.columnASSN_IS_PUBLISHED = MyBase.Columns("ASSN_IS_PUBLISHED")
            Me.columnASSN_IS_OVERALLOCATED = MyBase.Columns("ASSN_IS_OVERALLOCATED")
            Me.columnASSN_RES_TYPE = MyBase.Columns("ASSN_RES_TYPE")
            Me.columnASSN_RESPONSE_PENDING = MyBase.Columns("ASSN_RESPONSE_PENDING")
            Me.columnASSN_UPDATE_NEEDED = MyBase.Columns("ASSN_UPDATE_NEEDED")
            Me.columnRES_UID_OWNER = MyBase.Columns("RES_UID_OWNER")
            Me.columnASSN_BUDGET_COST = MyBase.Columns("ASSN_BUDGET_COST")
            Me.columnASSN_BUDGET_WORK = MyBase.Columns("ASSN_BUDGET_WORK")
            ' The three PROJ_OPT_CURRENCY_ columns are bound next to PROJ_NAME. Each row therefore
            ' carries its own copy of these project-level values rather than reading them from a
            ' separate table.
            Me.columnPROJ_NAME = MyBase.Columns("PROJ_NAME")
            Me.columnPROJ_OPT_CURRENCY_DIGITS = MyBase.Columns("PROJ_OPT_CURRENCY_DIGITS")
            Me.columnPROJ_OPT_CURRENCY_POSITION = MyBase.Columns("PROJ_OPT_CURRENCY_POSITION")
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = MyBase.Columns("PROJ_OPT_CURRENCY_SYMBOL")
            Me.columnASSN_COST_VAR = MyBase.Columns("ASSN_COST_VAR")
            Me.columnASSN_CV = MyBase.Columns("ASSN_CV")
            Me.columnASSN_HYPERLINK_FRIENDLY_NAME = MyBase.Columns("ASSN_HYPERLINK_FRIENDLY_NAME")
            Me.columnASSN_HYPERLINK_ADDRESS = MyBase.Columns("ASSN_HYPERLINK_ADDRESS")
            ' AssignmentHyperlinkHref and ResourceIsGeneric break the upper-case naming pattern of
            ' the other columns. The lookup must use exactly these spellings.
            Me.columnAssignmentHyperlinkHref = MyBase.Columns("AssignmentHyperlinkHref")
            Me.columnASSN_NOTES = MyBase.Columns("ASSN_NOTES")
            Me.columnASSN_SV = MyBase.Columns("ASSN_SV")
            Me.columnASSN_VAC = MyBase.Columns("ASSN_VAC")
            Me.columnASSN_WORK_VAR = MyBase.Columns("ASSN_WORK_VAR")
            Me.columnRES_MATERIAL_LABEL = MyBase.Columns("RES_MATERIAL_LABEL")
            Me.columnRES_BOOKING_TYPE = MyBase.Columns("RES_BOOKING_TYPE")
            Me.columnRES_TYPE = MyBase.Columns("RES_TYPE")
            Me.columnRES_GROUP = MyBase.Columns("RES_GROUP")
            Me.columnResourceIsGeneric = MyBase.Columns("ResourceIsGeneric")
            Me.columnMOD_DATE = MyBase.Columns("MOD_DATE")
            ' CREATED_DATE is the last column in both methods. A new column has to be added to
            ' both lists, or its field stays unset after a rebind.
            Me.columnCREATED_DATE = MyBase.Columns("CREATED_DATE")
        End Sub
        
        ''' <summary>
        ''' Builds the schema from scratch, and the order matters. Columns are created and added
        ''' first, then the key constraint, which needs the column objects to already belong to this
        ''' table, then the per-column null, default and read-only rules. Column order in the
        ''' collection follows the order of the Add calls, so ordinal access by index depends on
        ''' this sequence.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Each column is created with no expression (Nothing) and MappingType.Element. In XML
            ' written from this dataset the value therefore appears as a child element of the row
            ' rather than as an attribute. The Guid type means assigned values must be Guid
            ' instances or convertible to one.
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnTASK_UID = New Global.System.Data.DataColumn("TASK_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_UID)
            Me.columnASSN_UID = New Global.System.Data.DataColumn("ASSN_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UID)
            Me.columnRES_UID = New Global.System.Data.DataColumn("RES_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID)
            Me.columnASSN_PARENT_UID = New Global.System.Data.DataColumn("ASSN_PARENT_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_PARENT_UID)
            ' Actual start and finish are stored as Date. A row that leaves them unset holds
            ' DBNull rather than a default date, since no DefaultValue is given and null is
            ' allowed.
            Me.columnASSN_ACT_START = New Global.System.Data.DataColumn("ASSN_ACT_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_START)
            Me.columnASSN_ACT_FINISH = New Global.System.Data.DataColumn("ASSN_ACT_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_FINISH)
            ' ASSN_WORK_CONTOUR, ASSN_DELAY, ASSN_LEVELING_DELAY and ASSN_COST_RATE_TABLE are
            ' whole numbers (Integer). Fractional values are converted on assignment by the
            ' column's type rules.
            Me.columnASSN_WORK_CONTOUR = New Global.System.Data.DataColumn("ASSN_WORK_CONTOUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_WORK_CONTOUR)
            Me.columnASSN_DELAY = New Global.System.Data.DataColumn("ASSN_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_DELAY)
            Me.columnASSN_LEVELING_DELAY = New Global.System.Data.DataColumn("ASSN_LEVELING_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_LEVELING_DELAY)
            Me.columnASSN_COST_RATE_TABLE = New Global.System.Data.DataColumn("ASSN_COST_RATE_TABLE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST_RATE_TABLE)
            ' Units, work and the work breakdowns are Double. Arithmetic across them in the row
            ' class or callers works on floating-point values, so sums such as regular plus
            ' overtime may not compare exactly equal to a stored total.
            Me.columnASSN_UNITS = New Global.System.Data.DataColumn("ASSN_UNITS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UNITS)
            Me.columnASSN_WORK = New Global.System.Data.DataColumn("ASSN_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_WORK)
            Me.columnASSN_ACT_WORK = New Global.System.Data.DataColumn("ASSN_ACT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_WORK)
            Me.columnASSN_REG_WORK = New Global.System.Data.DataColumn("ASSN_REG_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REG_WORK)
            Me.columnASSN_OVT_WORK = New Global.System.Data.DataColumn("ASSN_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_OVT_WORK)
            Me.columnASSN_REM_WORK = New Global.System.Data.DataColumn("ASSN_REM_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_WORK)
            Me.columnASSN_ACT_OVT_WORK = New Global.System.Data.DataColumn("ASSN_ACT_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_OVT_WORK)
            Me.columnASSN_REM_OVT_WORK = New Global.System.Data.DataColumn("ASSN_REM_OVT_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_OVT_WORK)
            ' ASSN_START_DATE and ASSN_FINISH_DATE are added here and made read-only further down.
            ' Once a row is in the table, a write to either of them raises a read-only error.
            Me.columnASSN_START_DATE = New Global.System.Data.DataColumn("ASSN_START_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_START_DATE)
            Me.columnASSN_FINISH_DATE = New Global.System.Data.DataColumn("ASSN_FINISH_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_FINISH_DATE)
            Me.columnAB_WORK = New Global.System.Data.DataColumn("AB_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAB_WORK)
            Me.columnAB_START = New Global.System.Data.DataColumn("AB_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAB_START)
            Me.columnAB_FINISH = New Global.System.Data.DataColumn("AB_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAB_FINISH)
            Me.columnAB_COST_PER_USE = New Global.System.Data.DataColumn("AB_COST_PER_USE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAB_COST_PER_USE)
            Me.columnAB_COST = New Global.System.Data.DataColumn("AB_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAB_COST)
            Me.columnASSN_RESUME_DATE = New Global.System.Data.DataColumn("ASSN_RESUME_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_RESUME_DATE)
            Me.columnASSN_STOP_DATE = New Global.System.Data.DataColumn("ASSN_STOP_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_STOP_DATE)
            ' ASSN_ENTSUMPROJID is an Integer, unlike the Guid identifier columns, and is also
            ' made read-only below.
            Me.columnASSN_ENTSUMPROJID = New Global.System.Data.DataColumn("ASSN_ENTSUMPROJID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ENTSUMPROJID)
            Me.columnASSN_COST = New Global.System.Data.DataColumn("ASSN_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST)
            Me.columnASSN_ACT_COST = New Global.System.Data.DataColumn("ASSN_ACT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_COST)
            Me.columnASSN_ACT_OVT_COST = New Global.System.Data.DataColumn("ASSN_ACT_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_OVT_COST)
            Me.columnASSN_REM_COST = New Global.System.Data.DataColumn("ASSN_REM_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_COST)
            Me.columnASSN_REM_OVT_COST = New Global.System.Data.DataColumn("ASSN_REM_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_OVT_COST)
            Me.columnASSN_OVT_COST = New Global.System.Data.DataColumn("ASSN_OVT_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_OVT_COST)
            ' The first String columns. Strings here have no length limit set (MaxLength stays at
            ' its default), so any length is accepted in memory.
            Me.columnTASK_NAME = New Global.System.Data.DataColumn("TASK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_NAME)
            Me.columnRES_NAME = New Global.System.Data.DataColumn("RES_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_NAME)
            ' ASSN_PCT_WORK_COMPLETE is an Integer. A value like 33.5 is converted to a whole
            ' number on assignment. No range check to 0 through 100 exists in this table.
            Me.columnASSN_PCT_WORK_COMPLETE = New Global.System.Data.DataColumn("ASSN_PCT_WORK_COMPLETE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_PCT_WORK_COMPLETE)
            Me.columnASSN_ACWP = New Global.System.Data.DataColumn("ASSN_ACWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACWP)
            Me.columnASSN_BCWP = New Global.System.Data.DataColumn("ASSN_BCWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BCWP)
            Me.columnASSN_BCWS = New Global.System.Data.DataColumn("ASSN_BCWS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BCWS)
            ' The column types narrow here: ASSN_BOOKING_TYPE, ASSN_MATERIAL_RATE_FMT and
            ' ASSN_DELAY_FMT are Short, and ASSN_DEMAND_REQ is Byte. A value outside the type's
            ' range, such as 300 for the Byte column, fails conversion when assigned.
            Me.columnASSN_BOOKING_TYPE = New Global.System.Data.DataColumn("ASSN_BOOKING_TYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BOOKING_TYPE)
            Me.columnASSN_DEMAND_REQ = New Global.System.Data.DataColumn("ASSN_DEMAND_REQ", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_DEMAND_REQ)
            Me.columnASSN_MATERIAL_RATE_FMT = New Global.System.Data.DataColumn("ASSN_MATERIAL_RATE_FMT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_MATERIAL_RATE_FMT)
            Me.columnASSN_DELAY_FMT = New Global.System.Data.DataColumn("ASSN_DELAY_FMT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_DELAY_FMT)
            Me.columnASSN_START_VAR = New Global.System.Data.DataColumn("ASSN_START_VAR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_START_VAR)
            Me.columnASSN_FINISH_VAR = New Global.System.Data.DataColumn("ASSN_FINISH_VAR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_FINISH_VAR)
            ' A run of Boolean flag columns follows. ASSN_RES_TYPE is declared Boolean here, while
            ' RES_TYPE further down is Integer, so the two cannot be compared directly without
            ' conversion.
            Me.columnASSN_HAS_LINKED_FIELDS = New Global.System.Data.DataColumn("ASSN_HAS_LINKED_FIELDS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_HAS_LINKED_FIELDS)
            Me.columnWASSN_LOCKDOWN_BY_MANAGER = New Global.System.Data.DataColumn("WASSN_LOCKDOWN_BY_MANAGER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_LOCKDOWN_BY_MANAGER)
            Me.columnASSN_IS_CONFIRMED = New Global.System.Data.DataColumn("ASSN_IS_CONFIRMED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_IS_CONFIRMED)
            Me.columnASSN_IS_PUBLISHED = New Global.System.Data.DataColumn("ASSN_IS_PUBLISHED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_IS_PUBLISHED)
            Me.columnASSN_IS_OVERALLOCATED = New Global.System.Data.DataColumn("ASSN_IS_OVERALLOCATED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_IS_OVERALLOCATED)
            Me.columnASSN_RES_TYPE = New Global.System.Data.DataColumn("ASSN_RES_TYPE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_RES_TYPE)
            Me.columnASSN_RESPONSE_PENDING = New Global.System.Data.DataColumn("ASSN_RESPONSE_PENDING", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_RESPONSE_PENDING)
            Me.columnASSN_UPDATE_NEEDED = New Global.System.Data.DataColumn("ASSN_UPDATE_NEEDED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UPDATE_NEEDED)
            ' RES_UID_OWNER is a Guid like RES_UID but, unlike it, is left nullable by the rules
            ' below.
            Me.columnRES_UID_OWNER = New Global.System.Data.DataColumn("RES_UID_OWNER", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID_OWNER)
            Me.columnASSN_BUDGET_COST = New Global.System.Data.DataColumn("ASSN_BUDGET_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BUDGET_COST)
            Me.columnASSN_BUDGET_WORK = New Global.System.Data.DataColumn("ASSN_BUDGET_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BUDGET_WORK)
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
            ' The currency options are typed separately: digits and position as Integer, symbol as
            ' String.
            Me.columnPROJ_OPT_CURRENCY_DIGITS = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_DIGITS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_DIGITS)
            Me.columnPROJ_OPT_CURRENCY_POSITION = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_POSITION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_POSITION)
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_SYMBOL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_SYMBOL)
            Me.columnASSN_COST_VAR = New Global.System.Data.DataColumn("ASSN_COST_VAR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST_VAR)
            Me.columnASSN_CV = New Global.System.Data.DataColumn("ASSN_CV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_CV)
            Me.columnASSN_HYPERLINK_FRIENDLY_NAME = New Global.System.Data.DataColumn("ASSN_HYPERLINK_FRIENDLY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_HYPERLINK_FRIENDLY_NAME)
            Me.columnASSN_HYPERLINK_ADDRESS = New Global.System.Data.DataColumn("ASSN_HYPERLINK_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_HYPERLINK_ADDRESS)
            ' The hyperlink and notes columns are String and are all made read-only below. Their
            ' content can only arrive while a row is detached, before it is added to the table.
            Me.columnAssignmentHyperlinkHref = New Global.System.Data.DataColumn("AssignmentHyperlinkHref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssignmentHyperlinkHref)
            Me.columnASSN_NOTES = New Global.System.Data.DataColumn("ASSN_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_NOTES)
            Me.columnASSN_SV = New Global.System.Data.DataColumn("ASSN_SV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_SV)
            Me.columnASSN_VAC = New Global.System.Data.DataColumn("ASSN_VAC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_VAC)
            Me.columnASSN_WORK_VAR = New Global.System.Data.DataColumn("ASSN_WORK_VAR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_WORK_VAR)
            Me.columnRES_MATERIAL_LABEL = New Global.System.Data.DataColumn("RES_MATERIAL_LABEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_MATERIAL_LABEL)
            Me.columnRES_BOOKING_TYPE = New Global.System.Data.DataColumn("RES_BOOKING_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_BOOKING_TYPE)
            Me.columnRES_TYPE = New Global.System.Data.DataColumn("RES_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_TYPE)
            Me.columnRES_GROUP = New Global.System.Data.DataColumn("RES_GROUP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_GROUP)
            ' ResourceIsGeneric is Boolean and read-only, while the neighbouring RES_BOOKING_TYPE
            ' and RES_TYPE are Integer and writable.
            Me.columnResourceIsGeneric = New Global.System.Data.DataColumn("ResourceIsGeneric", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResourceIsGeneric)
            ' MOD_DATE and CREATED_DATE are both Date and both read-only after a row joins the
            ' table.
            Me.columnMOD_DATE = New Global.System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOD_DATE)
            Me.columnCREATED_DATE = New Global.System.Data.DataColumn("CREATED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATED_DATE)
            ' The final True argument makes this constraint the table's primary key on the pair
            ' ASSN_UID and PROJ_UID. The same ASSN_UID may appear under two different PROJ_UID
            ' values, but adding a second row with an identical pair raises a constraint error.
            ' Lookups by key use this column order, assignment identifier first, then project.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("AssignmentKey", New Global.System.Data.DataColumn() {Me.columnASSN_UID, Me.columnPROJ_UID}, true))
            ' These four identifier columns reject DBNull. A row added without PROJ_UID, TASK_UID,
            ' ASSN_UID or RES_UID raises a no-null error at Rows.Add, because none of them has a
            ' default value.
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnTASK_UID.AllowDBNull = false
            Me.columnASSN_UID.AllowDBNull = false
            Me.columnRES_UID.AllowDBNull = false
            ' ReadOnly stops a value from changing once the row belongs to the table. Values must
            ' be set on a detached row from NewAssignmentRow before Rows.Add, or come in through
            ' the table's own load paths. Clearing the flag on any of these columns would let
            ' callers overwrite values the table otherwise protects.
            Me.columnASSN_PARENT_UID.ReadOnly = true
            Me.columnASSN_WORK_CONTOUR.ReadOnly = true
            Me.columnASSN_DELAY.ReadOnly = true
            Me.columnASSN_LEVELING_DELAY.ReadOnly = true
            Me.columnASSN_START_DATE.ReadOnly = true
            Me.columnASSN_FINISH_DATE.ReadOnly = true
            Me.columnAB_WORK.ReadOnly = true
            Me.columnAB_START.ReadOnly = true
            Me.columnAB_FINISH.ReadOnly = true
            Me.columnAB_COST_PER_USE.ReadOnly = true
            Me.columnAB_COST.ReadOnly = true
            Me.columnASSN_RESUME_DATE.ReadOnly = true
            Me.columnASSN_STOP_DATE.ReadOnly = true
            Me.columnASSN_ENTSUMPROJID.ReadOnly = true
            ' Only the remaining and overtime cost columns are locked here. ASSN_COST,
            ' ASSN_ACT_COST and ASSN_ACT_OVT_COST stay writable.
            Me.columnASSN_REM_COST.ReadOnly = true
            Me.columnASSN_REM_OVT_COST.ReadOnly = true
            Me.columnASSN_OVT_COST.ReadOnly = true
            Me.columnTASK_NAME.ReadOnly = true
            Me.columnRES_NAME.ReadOnly = true
            Me.columnASSN_ACWP.ReadOnly = true
            Me.columnASSN_BCWP.ReadOnly = true
            Me.columnASSN_BCWS.ReadOnly = true
            Me.columnASSN_DELAY_FMT.ReadOnly = true
            Me.columnASSN_START_VAR.ReadOnly = true
            Me.columnASSN_FINISH_VAR.ReadOnly = true
            ' WASSN_LOCKDOWN_BY_MANAGER is the only column with both a non-null rule and a
            ' default. A new row gets False automatically, so adding one without touching this
            ' flag still passes the null check. Removing the default would make every such add
            ' fail.
            Me.columnWASSN_LOCKDOWN_BY_MANAGER.AllowDBNull = false
            Me.columnWASSN_LOCKDOWN_BY_MANAGER.DefaultValue = false
            ' The confirmed, published, overallocated, response-pending and update-needed flags
            ' are read-only. ASSN_HAS_LINKED_FIELDS, the lockdown flag and ASSN_RES_TYPE remain
            ' writable.
            Me.columnASSN_IS_CONFIRMED.ReadOnly = true
            Me.columnASSN_IS_PUBLISHED.ReadOnly = true
            Me.columnASSN_IS_OVERALLOCATED.ReadOnly = true
            Me.columnASSN_RESPONSE_PENDING.ReadOnly = true
            Me.columnASSN_UPDATE_NEEDED.ReadOnly = true
            Me.columnPROJ_NAME.ReadOnly = true
            Me.columnASSN_COST_VAR.ReadOnly = true
            Me.columnASSN_CV.ReadOnly = true
            Me.columnASSN_HYPERLINK_FRIENDLY_NAME.ReadOnly = true
            Me.columnASSN_HYPERLINK_ADDRESS.ReadOnly = true
            Me.columnAssignmentHyperlinkHref.ReadOnly = true
            Me.columnASSN_NOTES.ReadOnly = true
            Me.columnASSN_SV.ReadOnly = true
            Me.columnASSN_VAC.ReadOnly = true
            Me.columnASSN_WORK_VAR.ReadOnly = true
            ' The last read-only columns. Columns not named anywhere in this block, such as
            ' ASSN_UNITS, ASSN_WORK and RES_UID_OWNER, stay writable and nullable.
            Me.columnResourceIsGeneric.ReadOnly = true
            Me.columnMOD_DATE.ReadOnly = true
            Me.columnCREATED_DATE.ReadOnly = true
        End Sub
        
        ''' <summary>
        ''' Creates a detached row already filled with column defaults (False for the lockdown flag,
        ''' DBNull elsewhere). It is not part of the table until passed to Rows.Add, which is when
        ''' the key and null rules are checked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAssignmentRow() As AssignmentRow
            ' The cast always succeeds because NewRow builds rows through the NewRowFromBuilder
            ' override below.
            Return CType(Me.NewRow,AssignmentRow)
        End Function
        
        ''' <summary>
        ''' The base table calls this for every row it creates, whether from NewRow, from loading or
        ''' from cloning. That makes AssignmentRow the only row class this table produces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AssignmentRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row class to use when it builds row arrays. Row arrays
        ''' returned by the table can then be cast to AssignmentRow arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AssignmentRow)
        End Function
        
        ''' <summary>
        ''' Runs after a row change has been applied. The base call comes first, so plain RowChanged
        ''' handlers fire before the typed AssignmentRowChanged handlers. Both see the same row and
        ''' DataRowAction, for example Add, Change or Commit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The cast to AssignmentRow holds for any row from this table, because every row is
            ' created through NewRowFromBuilder.
            RaiseEvent AssignmentRowChanged(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Runs before a change is applied. A handler of either event that throws stops the change,
        ''' so typed handlers can serve as validation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AssignmentRowChanging(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after deletion. For a row that was Added and never accepted, the row is gone from
        ''' the table by the time typed handlers run, so they should only read what the event
        ''' carries.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AssignmentRowDeleted(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, with the base event first, then the typed one. This is the last
        ''' point where the row's current values can still be read normally.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AssignmentRowDeleting(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Takes the row out of the collection outright instead of marking it Deleted. No pending
        ''' deletion remains to be sent back to a data source afterwards, unlike a call to the row's
        ''' Delete method. The deleting and deleted events above still fire for the removal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAssignmentRow(ByVal row As AssignmentRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
