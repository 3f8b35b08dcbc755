Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TasksDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTASK_CAL_UID = New Global.System.Data.DataColumn("TASK_CAL_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CAL_UID)
            Me.columnTASK_WORK = New Global.System.Data.DataColumn("TASK_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_WORK)
            Me.columnTASK_REG_WORK = New Global.System.Data.DataColumn("TASK_REG_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REG_WORK)
            Me.columnTASK_OVT_WORK = New Global.System.Data.DataColumn("TASK_OVT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OVT_WORK)
            Me.columnTASK_REM_WORK = New Global.System.Data.DataColumn("TASK_REM_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_WORK)
            Me.columnTASK_REM_OVT_WORK = New Global.System.Data.DataColumn("TASK_REM_OVT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_OVT_WORK)
            Me.columnTASK_ACT_WORK = New Global.System.Data.DataColumn("TASK_ACT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_WORK)
            Me.columnTASK_ACT_OVT_WORK = New Global.System.Data.DataColumn("TASK_ACT_OVT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_OVT_WORK)
            Me.columnTASK_START_DATE = New Global.System.Data.DataColumn("TASK_START_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_START_DATE)
            Me.columnTASK_FINISH_DATE = New Global.System.Data.DataColumn("TASK_FINISH_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FINISH_DATE)
            Me.columnTASK_STOP_DATE = New Global.System.Data.DataColumn("TASK_STOP_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_STOP_DATE)
            Me.columnTASK_RESUME_DATE = New Global.System.Data.DataColumn("TASK_RESUME_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_RESUME_DATE)
            Me.columnTASK_ACT_START = New Global.System.Data.DataColumn("TASK_ACT_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_START)
            Me.columnTASK_ACT_FINISH = New Global.System.Data.DataColumn("TASK_ACT_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_FINISH)
            Me.columnTASK_CONSTRAINT_DATE = New Global.System.Data.DataColumn("TASK_CONSTRAINT_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CONSTRAINT_DATE)
            Me.columnTASK_DEADLINE = New Global.System.Data.DataColumn("TASK_DEADLINE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DEADLINE)
            Me.columnTASK_DUR = New Global.System.Data.DataColumn("TASK_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DUR)
            Me.columnTASK_ACT_DUR = New Global.System.Data.DataColumn("TASK_ACT_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_DUR)
            Me.columnTASK_REM_DUR = New Global.System.Data.DataColumn("TASK_REM_DUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_DUR)
            Me.columnTASK_LEVELING_DELAY = New Global.System.Data.DataColumn("TASK_LEVELING_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_LEVELING_DELAY)
            Me.columnTASK_COST = New Global.System.Data.DataColumn("TASK_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_COST)
            Me.columnTASK_OVT_COST = New Global.System.Data.DataColumn("TASK_OVT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OVT_COST)
            Me.columnTASK_REM_COST = New Global.System.Data.DataColumn("TASK_REM_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_COST)
            Me.columnTASK_REM_OVT_COST = New Global.System.Data.DataColumn("TASK_REM_OVT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_REM_OVT_COST)
            Me.columnTASK_ACT_COST = New Global.System.Data.DataColumn("TASK_ACT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_COST)
            Me.columnTASK_ACT_OVT_COST = New Global.System.Data.DataColumn("TASK_ACT_OVT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ACT_OVT_COST)
            Me.columnTASK_BUDGET_WORK = New Global.System.Data.DataColumn("TASK_BUDGET_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_BUDGET_WORK)
            Me.columnTASK_BUDGET_COST = New Global.System.Data.DataColumn("TASK_BUDGET_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_BUDGET_COST)
            Me.columnTASK_CONSTRAINT_TYPE = New Global.System.Data.DataColumn("TASK_CONSTRAINT_TYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_CONSTRAINT_TYPE)
            Me.columnTASK_NAME = New Global.System.Data.DataColumn("TASK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_NAME)
            Me.columnTASK_OPTINDX = New Global.System.Data.DataColumn("TASK_OPTINDX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OPTINDX)
            Me.columnTASK_IS_SUMMARY = New Global.System.Data.DataColumn("TASK_IS_SUMMARY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_SUMMARY)
            Me.columnTASK_TYPE = New Global.System.Data.DataColumn("TASK_TYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_TYPE)
            Me.columnTASK_IS_SUBPROJ = New Global.System.Data.DataColumn("TASK_IS_SUBPROJ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_SUBPROJ)
            Me.columnTASK_IS_MILESTONE = New Global.System.Data.DataColumn("TASK_IS_MILESTONE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_MILESTONE)
            Me.columnTASK_DUR_FMT = New Global.System.Data.DataColumn("TASK_DUR_FMT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_DUR_FMT)
            Me.columnTASK_PARENT_UID = New Global.System.Data.DataColumn("TASK_PARENT_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PARENT_UID)
            Me.columnTASK_PCT_COMP = New Global.System.Data.DataColumn("TASK_PCT_COMP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PCT_COMP)
            Me.columnTASK_PCT_WORK_COMP = New Global.System.Data.DataColumn("TASK_PCT_WORK_COMP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PCT_WORK_COMP)
            Me.columnTASK_PHY_PCT_COMP = New Global.System.Data.DataColumn("TASK_PHY_PCT_COMP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PHY_PCT_COMP)
            Me.columnTASK_IS_ROLLUP_ASSN = New Global.System.Data.DataColumn("TASK_IS_ROLLUP_ASSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_ROLLUP_ASSN)
            Me.columnTASK_COST_IS_VALID = New Global.System.Data.DataColumn("TASK_COST_IS_VALID", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_COST_IS_VALID)
            Me.columnTASK_FIXED_COST = New Global.System.Data.DataColumn("TASK_FIXED_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FIXED_COST)
            Me.columnTASK_FIXED_COST_ACCRUAL = New Global.System.Data.DataColumn("TASK_FIXED_COST_ACCRUAL", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_FIXED_COST_ACCRUAL)
            Me.columnTASK_RTF_NOTES = New Global.System.Data.DataColumn("TASK_RTF_NOTES", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_RTF_NOTES)
            Me.columnTASK_PUBLISHED_UID = New Global.System.Data.DataColumn("TASK_PUBLISHED_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_PUBLISHED_UID)
            Me.columnTASK_IS_MARKED = New Global.System.Data.DataColumn("TASK_IS_MARKED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_MARKED)
            Me.columnTASK_OUTLINE_LEVEL = New Global.System.Data.DataColumn("TASK_OUTLINE_LEVEL", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OUTLINE_LEVEL)
            Me.columnTASK_OUTLINE_NUM = New Global.System.Data.DataColumn("TASK_OUTLINE_NUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_OUTLINE_NUM)
            Me.columnTASK_ID = New Global.System.Data.DataColumn("TASK_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_ID)
            Me.columnTASK_WINPROJ_UNIQUE_ID = New Global.System.Data.DataColumn("TASK_WINPROJ_UNIQUE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_WINPROJ_UNIQUE_ID)
            Me.columnTASK_WBS = New Global.System.Data.DataColumn("TASK_WBS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_WBS)
            Me.columnWOBJ_ISSUE_REF_CNT = New Global.System.Data.DataColumn("WOBJ_ISSUE_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_ISSUE_REF_CNT)
            Me.columnWOBJ_DOC_REF_CNT = New Global.System.Data.DataColumn("WOBJ_DOC_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_DOC_REF_CNT)
            Me.columnWOBJ_RISK_REF_CNT = New Global.System.Data.DataColumn("WOBJ_RISK_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_RISK_REF_CNT)
            Me.columnWOBJ_OTHER_REF_CNT = New Global.System.Data.DataColumn("WOBJ_OTHER_REF_CNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOBJ_OTHER_REF_CNT)
            Me.columnTASK_UID = New Global.System.Data.DataColumn("TASK_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_UID)
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPROJ_UID, Me.columnTASK_UID}, true))
            Me.columnTASK_BUDGET_WORK.ReadOnly = true
            Me.columnTASK_BUDGET_COST.ReadOnly = true
            Me.columnTASK_NAME.MaxLength = 255
            Me.columnTASK_IS_SUMMARY.AllowDBNull = false
            Me.columnTASK_IS_SUBPROJ.AllowDBNull = false
            Me.columnTASK_IS_MILESTONE.AllowDBNull = false
            Me.columnTASK_IS_ROLLUP_ASSN.AllowDBNull = false
            Me.columnTASK_PUBLISHED_UID.AllowDBNull = false
            Me.columnTASK_IS_MARKED.AllowDBNull = false
            Me.columnTASK_OUTLINE_NUM.MaxLength = 255
            Me.columnTASK_UID.AllowDBNull = false
            Me.columnPROJ_UID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTasksRow() As TasksRow
            Return CType(Me.NewRow,TasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TasksRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TasksRowChangedEvent) Is Nothing) Then
                RaiseEvent TasksRowChanged(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TasksRowChangingEvent) Is Nothing) Then
                RaiseEvent TasksRowChanging(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TasksRowDeletedEvent) Is Nothing) Then
                RaiseEvent TasksRowDeleted(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TasksRowDeletingEvent) Is Nothing) Then
                RaiseEvent TasksRowDeleting(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTasksRow(ByVal row As TasksRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As StatusingDataSet = New StatusingDataSet()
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
            attribute2.FixedValue = "TasksDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ProjectsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnPROJ_NAME As Global.System.Data.DataColumn
        
        Private columnPROJ_TYPE As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_SCHED_FROM As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_START_DATE As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_CURRENT_DATE As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_STATUS_DATE As Global.System.Data.DataColumn
        
        Private columnPROJ_INFO_FINISH_DATE As Global.System.Data.DataColumn
        
        Private columnCAL_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_MINUTES_PER_DAY As Global.System.Data.DataColumn
        
        Private columnPROJ_MOVE_ACTUAL_IF_LATER As Global.System.Data.DataColumn
        
        Private columnPROJ_MOVE_REMAINING_TO_STATUS As Global.System.Data.DataColumn
        
        Private columnPROJ_MOVE_REMAINING_IF_EARLIER As Global.System.Data.DataColumn
        
        Private columnPROJ_MOVE_ACTUAL_TO_STATUS As Global.System.Data.DataColumn
        
        Private columnPROJ_DEF_CAL As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_FIX_COST_ACCRUAL As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DEF_TASK_TYPE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_DUR_ENTRY_FMT As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_NEW_TASK_EST As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN As Global.System.Data.DataColumn
        
        Private columnCAL_UID_BASELINE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_WORK_ENTRY_FMT As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CALC_ACT_COSTS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_SPREAD_ACT_COSTS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_SYMBOL As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_DIGITS As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_POSITION As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_CURRENCY_CODE As Global.System.Data.DataColumn
        
        Private columnPROJ_OPT_HONOR_CONSTRAINTS As Global.System.Data.DataColumn
        
        Private columnWPROJ_TRACKING_METHOD As Global.System.Data.DataColumn
        
        Private columnWRES_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Public Event ProjectsRowChanging As ProjectsRowChangeEventHandler
        
        Public Event ProjectsRowChanged As ProjectsRowChangeEventHandler
        
        Public Event ProjectsRowDeleting As ProjectsRowChangeEventHandler
        
        Public Event ProjectsRowDeleted As ProjectsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Projects"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_SCHED_FROMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_SCHED_FROM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_START_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_START_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_CURRENT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_CURRENT_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_STATUS_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_STATUS_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_INFO_FINISH_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_INFO_FINISH_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_MINUTES_PER_DAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_MINUTES_PER_DAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_MOVE_ACTUAL_IF_LATERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_MOVE_ACTUAL_IF_LATER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_MOVE_REMAINING_TO_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_MOVE_REMAINING_TO_STATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_MOVE_REMAINING_IF_EARLIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_MOVE_REMAINING_IF_EARLIER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_MOVE_ACTUAL_TO_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_MOVE_ACTUAL_TO_STATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_DEF_CALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_DEF_CAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_FIX_COST_ACCRUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DEF_TASK_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DEF_TASK_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_DUR_ENTRY_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_DUR_ENTRY_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_NEW_TASK_ESTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_NEW_TASK_EST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_UID_BASELINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_UID_BASELINE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_WORK_ENTRY_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_WORK_ENTRY_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CALC_ACT_COSTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CALC_ACT_COSTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_SPREAD_ACT_COSTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_SPREAD_ACT_COSTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_SYMBOLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_SYMBOL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_DIGITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_DIGITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_POSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_POSITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_CURRENCY_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_CURRENCY_CODE
            End Get
        End Property
        
    End Class
    
End Class
