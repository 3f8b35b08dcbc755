Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_OPT_HONOR_CONSTRAINTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_OPT_HONOR_CONSTRAINTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WPROJ_TRACKING_METHODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWPROJ_TRACKING_METHOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WRES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWRES_UID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectsRow
            Get
                Return CType(Me.Rows(index),ProjectsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProjectsRow(ByVal row As ProjectsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProjectsRow( _
                    ByVal PROJ_NAME As String,  _
                    ByVal PROJ_TYPE As Integer,  _
                    ByVal PROJ_INFO_SCHED_FROM As Boolean,  _
                    ByVal PROJ_INFO_START_DATE As Date,  _
                    ByVal PROJ_INFO_CURRENT_DATE As Date,  _
                    ByVal PROJ_INFO_STATUS_DATE As Date,  _
                    ByVal PROJ_INFO_FINISH_DATE As Date,  _
                    ByVal CAL_UID As System.Guid,  _
                    ByVal PROJ_OPT_MINUTES_PER_DAY As Integer,  _
                    ByVal PROJ_MOVE_ACTUAL_IF_LATER As Boolean,  _
                    ByVal PROJ_MOVE_REMAINING_TO_STATUS As Boolean,  _
                    ByVal PROJ_MOVE_REMAINING_IF_EARLIER As Boolean,  _
                    ByVal PROJ_MOVE_ACTUAL_TO_STATUS As Boolean,  _
                    ByVal PROJ_DEF_CAL() As Byte,  _
                    ByVal PROJ_OPT_DEF_FIX_COST_ACCRUAL As Short,  _
                    ByVal PROJ_OPT_DEF_TASK_TYPE As Short,  _
                    ByVal PROJ_OPT_DUR_ENTRY_FMT As Short,  _
                    ByVal PROJ_OPT_NEW_TASK_EST As Boolean,  _
                    ByVal PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN As Boolean,  _
                    ByVal CAL_UID_BASELINE As System.Guid,  _
                    ByVal PROJ_OPT_WORK_ENTRY_FMT As Short,  _
                    ByVal PROJ_OPT_CALC_ACT_COSTS As Boolean,  _
                    ByVal PROJ_OPT_SPREAD_ACT_COSTS As Boolean,  _
                    ByVal PROJ_OPT_CURRENCY_SYMBOL As String,  _
                    ByVal PROJ_OPT_CURRENCY_DIGITS As Integer,  _
                    ByVal PROJ_OPT_CURRENCY_POSITION As Integer,  _
                    ByVal PROJ_OPT_CURRENCY_CODE As String,  _
                    ByVal PROJ_OPT_HONOR_CONSTRAINTS As Boolean,  _
                    ByVal WPROJ_TRACKING_METHOD As Integer,  _
                    ByVal WRES_UID As System.Guid,  _
                    ByVal PROJ_UID As System.Guid) As ProjectsRow
            Dim rowProjectsRow As ProjectsRow = CType(Me.NewRow,ProjectsRow)
            Dim columnValuesArray() As Object = New Object() {PROJ_NAME, PROJ_TYPE, PROJ_INFO_SCHED_FROM, PROJ_INFO_START_DATE, PROJ_INFO_CURRENT_DATE, PROJ_INFO_STATUS_DATE, PROJ_INFO_FINISH_DATE, CAL_UID, PROJ_OPT_MINUTES_PER_DAY, PROJ_MOVE_ACTUAL_IF_LATER, PROJ_MOVE_REMAINING_TO_STATUS, PROJ_MOVE_REMAINING_IF_EARLIER, PROJ_MOVE_ACTUAL_TO_STATUS, PROJ_DEF_CAL, PROJ_OPT_DEF_FIX_COST_ACCRUAL, PROJ_OPT_DEF_TASK_TYPE, PROJ_OPT_DUR_ENTRY_FMT, PROJ_OPT_NEW_TASK_EST, PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN, CAL_UID_BASELINE, PROJ_OPT_WORK_ENTRY_FMT, PROJ_OPT_CALC_ACT_COSTS, PROJ_OPT_SPREAD_ACT_COSTS, PROJ_OPT_CURRENCY_SYMBOL, PROJ_OPT_CURRENCY_DIGITS, PROJ_OPT_CURRENCY_POSITION, PROJ_OPT_CURRENCY_CODE, PROJ_OPT_HONOR_CONSTRAINTS, WPROJ_TRACKING_METHOD, WRES_UID, PROJ_UID}
            rowProjectsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProjectsRow)
            Return rowProjectsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPROJ_UID(ByVal PROJ_UID As System.Guid) As ProjectsRow
            Return CType(Me.Rows.Find(New Object() {PROJ_UID}),ProjectsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProjectsDataTable = CType(MyBase.Clone,ProjectsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProjectsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPROJ_NAME = MyBase.Columns("PROJ_NAME")
            Me.columnPROJ_TYPE = MyBase.Columns("PROJ_TYPE")
            Me.columnPROJ_INFO_SCHED_FROM = MyBase.Columns("PROJ_INFO_SCHED_FROM")
            Me.columnPROJ_INFO_START_DATE = MyBase.Columns("PROJ_INFO_START_DATE")
            Me.columnPROJ_INFO_CURRENT_DATE = MyBase.Columns("PROJ_INFO_CURRENT_DATE")
            Me.columnPROJ_INFO_STATUS_DATE = MyBase.Columns("PROJ_INFO_STATUS_DATE")
            Me.columnPROJ_INFO_FINISH_DATE = MyBase.Columns("PROJ_INFO_FINISH_DATE")
            Me.columnCAL_UID = MyBase.Columns("CAL_UID")
            Me.columnPROJ_OPT_MINUTES_PER_DAY = MyBase.Columns("PROJ_OPT_MINUTES_PER_DAY")
            Me.columnPROJ_MOVE_ACTUAL_IF_LATER = MyBase.Columns("PROJ_MOVE_ACTUAL_IF_LATER")
            Me.columnPROJ_MOVE_REMAINING_TO_STATUS = MyBase.Columns("PROJ_MOVE_REMAINING_TO_STATUS")
            Me.columnPROJ_MOVE_REMAINING_IF_EARLIER = MyBase.Columns("PROJ_MOVE_REMAINING_IF_EARLIER")
            Me.columnPROJ_MOVE_ACTUAL_TO_STATUS = MyBase.Columns("PROJ_MOVE_ACTUAL_TO_STATUS")
            Me.columnPROJ_DEF_CAL = MyBase.Columns("PROJ_DEF_CAL")
            Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL = MyBase.Columns("PROJ_OPT_DEF_FIX_COST_ACCRUAL")
            Me.columnPROJ_OPT_DEF_TASK_TYPE = MyBase.Columns("PROJ_OPT_DEF_TASK_TYPE")
            Me.columnPROJ_OPT_DUR_ENTRY_FMT = MyBase.Columns("PROJ_OPT_DUR_ENTRY_FMT")
            Me.columnPROJ_OPT_NEW_TASK_EST = MyBase.Columns("PROJ_OPT_NEW_TASK_EST")
            Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN = MyBase.Columns("PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN")
            Me.columnCAL_UID_BASELINE = MyBase.Columns("CAL_UID_BASELINE")
            Me.columnPROJ_OPT_WORK_ENTRY_FMT = MyBase.Columns("PROJ_OPT_WORK_ENTRY_FMT")
            Me.columnPROJ_OPT_CALC_ACT_COSTS = MyBase.Columns("PROJ_OPT_CALC_ACT_COSTS")
            Me.columnPROJ_OPT_SPREAD_ACT_COSTS = MyBase.Columns("PROJ_OPT_SPREAD_ACT_COSTS")
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = MyBase.Columns("PROJ_OPT_CURRENCY_SYMBOL")
            Me.columnPROJ_OPT_CURRENCY_DIGITS = MyBase.Columns("PROJ_OPT_CURRENCY_DIGITS")
            Me.columnPROJ_OPT_CURRENCY_POSITION = MyBase.Columns("PROJ_OPT_CURRENCY_POSITION")
            Me.columnPROJ_OPT_CURRENCY_CODE = MyBase.Columns("PROJ_OPT_CURRENCY_CODE")
            Me.columnPROJ_OPT_HONOR_CONSTRAINTS = MyBase.Columns("PROJ_OPT_HONOR_CONSTRAINTS")
            Me.columnWPROJ_TRACKING_METHOD = MyBase.Columns("WPROJ_TRACKING_METHOD")
            Me.columnWRES_UID = MyBase.Columns("WRES_UID")
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
            Me.columnPROJ_TYPE = New Global.System.Data.DataColumn("PROJ_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_TYPE)
            Me.columnPROJ_INFO_SCHED_FROM = New Global.System.Data.DataColumn("PROJ_INFO_SCHED_FROM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_SCHED_FROM)
            Me.columnPROJ_INFO_START_DATE = New Global.System.Data.DataColumn("PROJ_INFO_START_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_START_DATE)
            Me.columnPROJ_INFO_CURRENT_DATE = New Global.System.Data.DataColumn("PROJ_INFO_CURRENT_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_CURRENT_DATE)
            Me.columnPROJ_INFO_STATUS_DATE = New Global.System.Data.DataColumn("PROJ_INFO_STATUS_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_STATUS_DATE)
            Me.columnPROJ_INFO_FINISH_DATE = New Global.System.Data.DataColumn("PROJ_INFO_FINISH_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_INFO_FINISH_DATE)
            Me.columnCAL_UID = New Global.System.Data.DataColumn("CAL_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_UID)
            Me.columnPROJ_OPT_MINUTES_PER_DAY = New Global.System.Data.DataColumn("PROJ_OPT_MINUTES_PER_DAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_MINUTES_PER_DAY)
            Me.columnPROJ_MOVE_ACTUAL_IF_LATER = New Global.System.Data.DataColumn("PROJ_MOVE_ACTUAL_IF_LATER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_MOVE_ACTUAL_IF_LATER)
            Me.columnPROJ_MOVE_REMAINING_TO_STATUS = New Global.System.Data.DataColumn("PROJ_MOVE_REMAINING_TO_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_MOVE_REMAINING_TO_STATUS)
            Me.columnPROJ_MOVE_REMAINING_IF_EARLIER = New Global.System.Data.DataColumn("PROJ_MOVE_REMAINING_IF_EARLIER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_MOVE_REMAINING_IF_EARLIER)
            Me.columnPROJ_MOVE_ACTUAL_TO_STATUS = New Global.System.Data.DataColumn("PROJ_MOVE_ACTUAL_TO_STATUS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_MOVE_ACTUAL_TO_STATUS)
            Me.columnPROJ_DEF_CAL = New Global.System.Data.DataColumn("PROJ_DEF_CAL", GetType(Global.System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_DEF_CAL)
            Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL = New Global.System.Data.DataColumn("PROJ_OPT_DEF_FIX_COST_ACCRUAL", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_FIX_COST_ACCRUAL)
            Me.columnPROJ_OPT_DEF_TASK_TYPE = New Global.System.Data.DataColumn("PROJ_OPT_DEF_TASK_TYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DEF_TASK_TYPE)
            Me.columnPROJ_OPT_DUR_ENTRY_FMT = New Global.System.Data.DataColumn("PROJ_OPT_DUR_ENTRY_FMT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_DUR_ENTRY_FMT)
            Me.columnPROJ_OPT_NEW_TASK_EST = New Global.System.Data.DataColumn("PROJ_OPT_NEW_TASK_EST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_NEW_TASK_EST)
            Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN = New Global.System.Data.DataColumn("PROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN)
            Me.columnCAL_UID_BASELINE = New Global.System.Data.DataColumn("CAL_UID_BASELINE", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_UID_BASELINE)
            Me.columnPROJ_OPT_WORK_ENTRY_FMT = New Global.System.Data.DataColumn("PROJ_OPT_WORK_ENTRY_FMT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_WORK_ENTRY_FMT)
            Me.columnPROJ_OPT_CALC_ACT_COSTS = New Global.System.Data.DataColumn("PROJ_OPT_CALC_ACT_COSTS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CALC_ACT_COSTS)
            Me.columnPROJ_OPT_SPREAD_ACT_COSTS = New Global.System.Data.DataColumn("PROJ_OPT_SPREAD_ACT_COSTS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_SPREAD_ACT_COSTS)
            Me.columnPROJ_OPT_CURRENCY_SYMBOL = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_SYMBOL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_SYMBOL)
            Me.columnPROJ_OPT_CURRENCY_DIGITS = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_DIGITS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_DIGITS)
            Me.columnPROJ_OPT_CURRENCY_POSITION = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_POSITION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_POSITION)
            Me.columnPROJ_OPT_CURRENCY_CODE = New Global.System.Data.DataColumn("PROJ_OPT_CURRENCY_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_CURRENCY_CODE)
            Me.columnPROJ_OPT_HONOR_CONSTRAINTS = New Global.System.Data.DataColumn("PROJ_OPT_HONOR_CONSTRAINTS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_OPT_HONOR_CONSTRAINTS)
            Me.columnWPROJ_TRACKING_METHOD = New Global.System.Data.DataColumn("WPROJ_TRACKING_METHOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWPROJ_TRACKING_METHOD)
            Me.columnWRES_UID = New Global.System.Data.DataColumn("WRES_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWRES_UID)
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPROJ_UID}, true))
            Me.columnPROJ_NAME.MaxLength = 255
            Me.columnPROJ_TYPE.AllowDBNull = false
            Me.columnPROJ_OPT_NEW_TASK_EST.AllowDBNull = false
            Me.columnPROJ_OPT_NEW_TASKS_ARE_EFFORT_DRIVEN.AllowDBNull = false
            Me.columnPROJ_OPT_CALC_ACT_COSTS.AllowDBNull = false
            Me.columnPROJ_OPT_SPREAD_ACT_COSTS.AllowDBNull = false
            Me.columnPROJ_OPT_CURRENCY_SYMBOL.MaxLength = 255
            Me.columnPROJ_OPT_CURRENCY_CODE.MaxLength = 255
            Me.columnWRES_UID.AllowDBNull = false
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnPROJ_UID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProjectsRow() As ProjectsRow
            Return CType(Me.NewRow,ProjectsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProjectsRowChangedEvent) Is Nothing) Then
                RaiseEvent ProjectsRowChanged(Me, New ProjectsRowChangeEvent(CType(e.Row,ProjectsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProjectsRowChangingEvent) Is Nothing) Then
                RaiseEvent ProjectsRowChanging(Me, New ProjectsRowChangeEvent(CType(e.Row,ProjectsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProjectsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProjectsRowDeleted(Me, New ProjectsRowChangeEvent(CType(e.Row,ProjectsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProjectsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProjectsRowDeleting(Me, New ProjectsRowChangeEvent(CType(e.Row,ProjectsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProjectsRow(ByVal row As ProjectsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As StatusingDataSet = New StatusingDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ProjectsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
End Class
