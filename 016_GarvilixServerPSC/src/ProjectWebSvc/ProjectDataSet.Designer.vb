Namespace ProjectWebSvc
Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Overloads Sub InitClass()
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
            Me.columnASSN_ACT_START = New Global.System.Data.DataColumn("ASSN_ACT_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_START)
            Me.columnASSN_ACT_FINISH = New Global.System.Data.DataColumn("ASSN_ACT_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_FINISH)
            Me.columnASSN_WORK_CONTOUR = New Global.System.Data.DataColumn("ASSN_WORK_CONTOUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_WORK_CONTOUR)
            Me.columnASSN_DELAY = New Global.System.Data.DataColumn("ASSN_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_DELAY)
            Me.columnASSN_LEVELING_DELAY = New Global.System.Data.DataColumn("ASSN_LEVELING_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_LEVELING_DELAY)
            Me.columnASSN_COST_RATE_TABLE = New Global.System.Data.DataColumn("ASSN_COST_RATE_TABLE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST_RATE_TABLE)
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
            Me.columnTASK_NAME = New Global.System.Data.DataColumn("TASK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_NAME)
            Me.columnRES_NAME = New Global.System.Data.DataColumn("RES_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_NAME)
            Me.columnASSN_PCT_WORK_COMPLETE = New Global.System.Data.DataColumn("ASSN_PCT_WORK_COMPLETE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_PCT_WORK_COMPLETE)
            Me.columnASSN_ACWP = New Global.System.Data.DataColumn("ASSN_ACWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACWP)
            Me.columnASSN_BCWP = New Global.System.Data.DataColumn("ASSN_BCWP", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BCWP)
            Me.columnASSN_BCWS = New Global.System.Data.DataColumn("ASSN_BCWS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BCWS)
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
            Me.columnRES_UID_OWNER = New Global.System.Data.DataColumn("RES_UID_OWNER", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID_OWNER)
            Me.columnASSN_BUDGET_COST = New Global.System.Data.DataColumn("ASSN_BUDGET_COST", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BUDGET_COST)
            Me.columnASSN_BUDGET_WORK = New Global.System.Data.DataColumn("ASSN_BUDGET_WORK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BUDGET_WORK)
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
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
            Me.columnResourceIsGeneric = New Global.System.Data.DataColumn("ResourceIsGeneric", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResourceIsGeneric)
            Me.columnMOD_DATE = New Global.System.Data.DataColumn("MOD_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOD_DATE)
            Me.columnCREATED_DATE = New Global.System.Data.DataColumn("CREATED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATED_DATE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("AssignmentKey", New Global.System.Data.DataColumn() {Me.columnASSN_UID, Me.columnPROJ_UID}, true))
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnTASK_UID.AllowDBNull = false
            Me.columnASSN_UID.AllowDBNull = false
            Me.columnRES_UID.AllowDBNull = false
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
            Me.columnWASSN_LOCKDOWN_BY_MANAGER.AllowDBNull = false
            Me.columnWASSN_LOCKDOWN_BY_MANAGER.DefaultValue = false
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
            Me.columnResourceIsGeneric.ReadOnly = true
            Me.columnMOD_DATE.ReadOnly = true
            Me.columnCREATED_DATE.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAssignmentRow() As AssignmentRow
            Return CType(Me.NewRow,AssignmentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AssignmentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AssignmentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AssignmentRowChangedEvent) Is Nothing) Then
                RaiseEvent AssignmentRowChanged(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AssignmentRowChangingEvent) Is Nothing) Then
                RaiseEvent AssignmentRowChanging(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AssignmentRowDeletedEvent) Is Nothing) Then
                RaiseEvent AssignmentRowDeleted(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AssignmentRowDeletingEvent) Is Nothing) Then
                RaiseEvent AssignmentRowDeleting(Me, New AssignmentRowChangeEvent(CType(e.Row,AssignmentRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAssignmentRow(ByVal row As AssignmentRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ProjectDataSet = New ProjectDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AssignmentDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DependencyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLINK_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Private columnLINK_PRED_UID As Global.System.Data.DataColumn
        
        Private columnLINK_SUCC_UID As Global.System.Data.DataColumn
        
        Private columnLINK_TYPE As Global.System.Data.DataColumn
        
        Private columnLINK_LAG As Global.System.Data.DataColumn
        
        Private columnLINK_LAG_FMT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Dependency"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LINK_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLINK_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DependencyRowChanging As DependencyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DependencyRowChanged As DependencyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DependencyRowDeleting As DependencyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DependencyRowDeleted As DependencyRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
