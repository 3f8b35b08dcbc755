Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTASK_NAME = MyBase.Columns("TASK_NAME")
            Me.columnRES_UID = MyBase.Columns("RES_UID")
            Me.columnWRES_UID_MANAGER = MyBase.Columns("WRES_UID_MANAGER")
            Me.columnRES_UID_OWNER = MyBase.Columns("RES_UID_OWNER")
            Me.columnTASK_UID = MyBase.Columns("TASK_UID")
            Me.columnASSN_WORK = MyBase.Columns("ASSN_WORK")
            Me.columnASSN_REG_WORK = MyBase.Columns("ASSN_REG_WORK")
            Me.columnASSN_OVT_WORK = MyBase.Columns("ASSN_OVT_WORK")
            Me.columnASSN_REM_WORK = MyBase.Columns("ASSN_REM_WORK")
            Me.columnASSN_REM_OVT_WORK = MyBase.Columns("ASSN_REM_OVT_WORK")
            Me.columnASSN_ACT_WORK = MyBase.Columns("ASSN_ACT_WORK")
            Me.columnASSN_ACT_OVT_WORK = MyBase.Columns("ASSN_ACT_OVT_WORK")
            Me.columnASSN_START_DATE = MyBase.Columns("ASSN_START_DATE")
            Me.columnASSN_FINISH_DATE = MyBase.Columns("ASSN_FINISH_DATE")
            Me.columnASSN_STOP_DATE = MyBase.Columns("ASSN_STOP_DATE")
            Me.columnASSN_RESUME_DATE = MyBase.Columns("ASSN_RESUME_DATE")
            Me.columnASSN_ACT_START = MyBase.Columns("ASSN_ACT_START")
            Me.columnASSN_ACT_FINISH = MyBase.Columns("ASSN_ACT_FINISH")
            Me.columnASSN_DELAY = MyBase.Columns("ASSN_DELAY")
            Me.columnASSN_COST = MyBase.Columns("ASSN_COST")
            Me.columnASSN_OVT_COST = MyBase.Columns("ASSN_OVT_COST")
            Me.columnASSN_REM_COST = MyBase.Columns("ASSN_REM_COST")
            Me.columnASSN_REM_OVT_COST = MyBase.Columns("ASSN_REM_OVT_COST")
            Me.columnASSN_ACT_COST = MyBase.Columns("ASSN_ACT_COST")
            Me.columnASSN_ACT_OVT_COST = MyBase.Columns("ASSN_ACT_OVT_COST")
            Me.columnASSN_BUDGET_WORK = MyBase.Columns("ASSN_BUDGET_WORK")
            Me.columnASSN_BUDGET_COST = MyBase.Columns("ASSN_BUDGET_COST")
            Me.columnASSN_CONTOUR_DATA = MyBase.Columns("ASSN_CONTOUR_DATA")
            Me.columnWASSN_DELEG_PENDING = MyBase.Columns("WASSN_DELEG_PENDING")
            Me.columnASSN_TASK_MANAGEMENT_FLAGS = MyBase.Columns("ASSN_TASK_MANAGEMENT_FLAGS")
            Me.columnWASSN_UPDATE_TRACKING_MODE = MyBase.Columns("WASSN_UPDATE_TRACKING_MODE")
            Me.columnASSN_PCT_WORK_COMPLETE = MyBase.Columns("ASSN_PCT_WORK_COMPLETE")
            Me.columnASSN_UNITS = MyBase.Columns("ASSN_UNITS")
            Me.columnASSN_LEVELING_DELAY = MyBase.Columns("ASSN_LEVELING_DELAY")
            Me.columnASSN_COST_RATE_TABLE = MyBase.Columns("ASSN_COST_RATE_TABLE")
            Me.columnWASSN_SEND_UPDATE_DATE = MyBase.Columns("WASSN_SEND_UPDATE_DATE")
            Me.columnASSN_IS_CONFIRMED = MyBase.Columns("ASSN_IS_CONFIRMED")
            Me.columnASSN_COST_IS_VALID = MyBase.Columns("ASSN_COST_IS_VALID")
            Me.columnWASSN_DELETED_IN_PROJ = MyBase.Columns("WASSN_DELETED_IN_PROJ")
            Me.columnWASSN_IS_NEW_ASSN = MyBase.Columns("WASSN_IS_NEW_ASSN")
            Me.columnASSN_RESPONSE_PENDING = MyBase.Columns("ASSN_RESPONSE_PENDING")
            Me.columnWASSN_ACTUALS_PENDING = MyBase.Columns("WASSN_ACTUALS_PENDING")
            Me.columnWASSN_SEND_UPDATE_NEEDED = MyBase.Columns("WASSN_SEND_UPDATE_NEEDED")
            Me.columnWASSN_COMMENTS = MyBase.Columns("WASSN_COMMENTS")
            Me.columnWASSN_MGR_UPDATED = MyBase.Columns("WASSN_MGR_UPDATED")
            Me.columnWASSN_UPDATE_CONFLICT = MyBase.Columns("WASSN_UPDATE_CONFLICT")
            Me.columnWASSN_REMOVED_BY_RES = MyBase.Columns("WASSN_REMOVED_BY_RES")
            Me.columnWASSN_LOCKDOWN_BY_MANAGER = MyBase.Columns("WASSN_LOCKDOWN_BY_MANAGER")
            Me.columnASSN_IS_CONFIRMED1 = MyBase.Columns("ASSN_IS_CONFIRMED1")
            Me.columnASSN_UID = MyBase.Columns("ASSN_UID")
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnPROJ_NAME = MyBase.Columns("PROJ_NAME")
            Me.columnTASK_IS_SUMMARY = MyBase.Columns("TASK_IS_SUMMARY")
            Me.columnPROJ_TYPE = MyBase.Columns("PROJ_TYPE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTASK_NAME = New Global.System.Data.DataColumn("TASK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_NAME)
            Me.columnRES_UID = New Global.System.Data.DataColumn("RES_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID)
            Me.columnWRES_UID_MANAGER = New Global.System.Data.DataColumn("WRES_UID_MANAGER", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWRES_UID_MANAGER)
            Me.columnRES_UID_OWNER = New Global.System.Data.DataColumn("RES_UID_OWNER", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID_OWNER)
            Me.columnTASK_UID = New Global.System.Data.DataColumn("TASK_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_UID)
            Me.columnASSN_WORK = New Global.System.Data.DataColumn("ASSN_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_WORK)
            Me.columnASSN_REG_WORK = New Global.System.Data.DataColumn("ASSN_REG_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REG_WORK)
            Me.columnASSN_OVT_WORK = New Global.System.Data.DataColumn("ASSN_OVT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_OVT_WORK)
            Me.columnASSN_REM_WORK = New Global.System.Data.DataColumn("ASSN_REM_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_WORK)
            Me.columnASSN_REM_OVT_WORK = New Global.System.Data.DataColumn("ASSN_REM_OVT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_OVT_WORK)
            Me.columnASSN_ACT_WORK = New Global.System.Data.DataColumn("ASSN_ACT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_WORK)
            Me.columnASSN_ACT_OVT_WORK = New Global.System.Data.DataColumn("ASSN_ACT_OVT_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_OVT_WORK)
            Me.columnASSN_START_DATE = New Global.System.Data.DataColumn("ASSN_START_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_START_DATE)
            Me.columnASSN_FINISH_DATE = New Global.System.Data.DataColumn("ASSN_FINISH_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_FINISH_DATE)
            Me.columnASSN_STOP_DATE = New Global.System.Data.DataColumn("ASSN_STOP_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_STOP_DATE)
            Me.columnASSN_RESUME_DATE = New Global.System.Data.DataColumn("ASSN_RESUME_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_RESUME_DATE)
            Me.columnASSN_ACT_START = New Global.System.Data.DataColumn("ASSN_ACT_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_START)
            Me.columnASSN_ACT_FINISH = New Global.System.Data.DataColumn("ASSN_ACT_FINISH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_FINISH)
            Me.columnASSN_DELAY = New Global.System.Data.DataColumn("ASSN_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_DELAY)
            Me.columnASSN_COST = New Global.System.Data.DataColumn("ASSN_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST)
            Me.columnASSN_OVT_COST = New Global.System.Data.DataColumn("ASSN_OVT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_OVT_COST)
            Me.columnASSN_REM_COST = New Global.System.Data.DataColumn("ASSN_REM_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_COST)
            Me.columnASSN_REM_OVT_COST = New Global.System.Data.DataColumn("ASSN_REM_OVT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_REM_OVT_COST)
            Me.columnASSN_ACT_COST = New Global.System.Data.DataColumn("ASSN_ACT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_COST)
            Me.columnASSN_ACT_OVT_COST = New Global.System.Data.DataColumn("ASSN_ACT_OVT_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_ACT_OVT_COST)
            Me.columnASSN_BUDGET_WORK = New Global.System.Data.DataColumn("ASSN_BUDGET_WORK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BUDGET_WORK)
            Me.columnASSN_BUDGET_COST = New Global.System.Data.DataColumn("ASSN_BUDGET_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_BUDGET_COST)
            Me.columnASSN_CONTOUR_DATA = New Global.System.Data.DataColumn("ASSN_CONTOUR_DATA", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_CONTOUR_DATA)
            Me.columnWASSN_DELEG_PENDING = New Global.System.Data.DataColumn("WASSN_DELEG_PENDING", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_DELEG_PENDING)
            Me.columnASSN_TASK_MANAGEMENT_FLAGS = New Global.System.Data.DataColumn("ASSN_TASK_MANAGEMENT_FLAGS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_TASK_MANAGEMENT_FLAGS)
            Me.columnWASSN_UPDATE_TRACKING_MODE = New Global.System.Data.DataColumn("WASSN_UPDATE_TRACKING_MODE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_UPDATE_TRACKING_MODE)
            Me.columnASSN_PCT_WORK_COMPLETE = New Global.System.Data.DataColumn("ASSN_PCT_WORK_COMPLETE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_PCT_WORK_COMPLETE)
            Me.columnASSN_UNITS = New Global.System.Data.DataColumn("ASSN_UNITS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UNITS)
            Me.columnASSN_LEVELING_DELAY = New Global.System.Data.DataColumn("ASSN_LEVELING_DELAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_LEVELING_DELAY)
            Me.columnASSN_COST_RATE_TABLE = New Global.System.Data.DataColumn("ASSN_COST_RATE_TABLE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST_RATE_TABLE)
            Me.columnWASSN_SEND_UPDATE_DATE = New Global.System.Data.DataColumn("WASSN_SEND_UPDATE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_SEND_UPDATE_DATE)
            Me.columnASSN_IS_CONFIRMED = New Global.System.Data.DataColumn("ASSN_IS_CONFIRMED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_IS_CONFIRMED)
            Me.columnASSN_COST_IS_VALID = New Global.System.Data.DataColumn("ASSN_COST_IS_VALID", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST_IS_VALID)
            Me.columnWASSN_DELETED_IN_PROJ = New Global.System.Data.DataColumn("WASSN_DELETED_IN_PROJ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_DELETED_IN_PROJ)
            Me.columnWASSN_IS_NEW_ASSN = New Global.System.Data.DataColumn("WASSN_IS_NEW_ASSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_IS_NEW_ASSN)
            Me.columnASSN_RESPONSE_PENDING = New Global.System.Data.DataColumn("ASSN_RESPONSE_PENDING", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_RESPONSE_PENDING)
            Me.columnWASSN_ACTUALS_PENDING = New Global.System.Data.DataColumn("WASSN_ACTUALS_PENDING", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_ACTUALS_PENDING)
            Me.columnWASSN_SEND_UPDATE_NEEDED = New Global.System.Data.DataColumn("WASSN_SEND_UPDATE_NEEDED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_SEND_UPDATE_NEEDED)
            Me.columnWASSN_COMMENTS = New Global.System.Data.DataColumn("WASSN_COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_COMMENTS)
            Me.columnWASSN_MGR_UPDATED = New Global.System.Data.DataColumn("WASSN_MGR_UPDATED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_MGR_UPDATED)
            Me.columnWASSN_UPDATE_CONFLICT = New Global.System.Data.DataColumn("WASSN_UPDATE_CONFLICT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_UPDATE_CONFLICT)
            Me.columnWASSN_REMOVED_BY_RES = New Global.System.Data.DataColumn("WASSN_REMOVED_BY_RES", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_REMOVED_BY_RES)
            Me.columnWASSN_LOCKDOWN_BY_MANAGER = New Global.System.Data.DataColumn("WASSN_LOCKDOWN_BY_MANAGER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_LOCKDOWN_BY_MANAGER)
            Me.columnASSN_IS_CONFIRMED1 = New Global.System.Data.DataColumn("ASSN_IS_CONFIRMED1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_IS_CONFIRMED1)
            Me.columnASSN_UID = New Global.System.Data.DataColumn("ASSN_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UID)
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
            Me.columnTASK_IS_SUMMARY = New Global.System.Data.DataColumn("TASK_IS_SUMMARY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_SUMMARY)
            Me.columnPROJ_TYPE = New Global.System.Data.DataColumn("PROJ_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_TYPE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnASSN_UID}, true))
            Me.columnTASK_NAME.MaxLength = 255
            Me.columnRES_UID.AllowDBNull = false
            Me.columnWRES_UID_MANAGER.AllowDBNull = false
            Me.columnTASK_UID.AllowDBNull = false
            Me.columnASSN_BUDGET_WORK.ReadOnly = true
            Me.columnASSN_BUDGET_COST.ReadOnly = true
            Me.columnWASSN_ACTUALS_PENDING.AllowDBNull = false
            Me.columnWASSN_COMMENTS.MaxLength = 1073741823
            Me.columnASSN_UID.AllowDBNull = false
            Me.columnASSN_UID.Unique = true
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnPROJ_NAME.MaxLength = 255
            Me.columnPROJ_TYPE.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAssignmentsRow() As AssignmentsRow
            Return CType(Me.NewRow,AssignmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AssignmentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AssignmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AssignmentsRowChangedEvent) Is Nothing) Then
                RaiseEvent AssignmentsRowChanged(Me, New AssignmentsRowChangeEvent(CType(e.Row,AssignmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AssignmentsRowChangingEvent) Is Nothing) Then
                RaiseEvent AssignmentsRowChanging(Me, New AssignmentsRowChangeEvent(CType(e.Row,AssignmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AssignmentsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AssignmentsRowDeleted(Me, New AssignmentsRowChangeEvent(CType(e.Row,AssignmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AssignmentsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AssignmentsRowDeleting(Me, New AssignmentsRowChangeEvent(CType(e.Row,AssignmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAssignmentsRow(ByVal row As AssignmentsRow)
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
            attribute2.FixedValue = "AssignmentsDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TasksDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTASK_CAL_UID As Global.System.Data.DataColumn
        
        Private columnTASK_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_REG_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_REM_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_REM_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_ACT_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_ACT_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_START_DATE As Global.System.Data.DataColumn
        
        Private columnTASK_FINISH_DATE As Global.System.Data.DataColumn
        
        Private columnTASK_STOP_DATE As Global.System.Data.DataColumn
        
        Private columnTASK_RESUME_DATE As Global.System.Data.DataColumn
        
        Private columnTASK_ACT_START As Global.System.Data.DataColumn
        
        Private columnTASK_ACT_FINISH As Global.System.Data.DataColumn
        
        Private columnTASK_CONSTRAINT_DATE As Global.System.Data.DataColumn
        
        Private columnTASK_DEADLINE As Global.System.Data.DataColumn
        
        Private columnTASK_DUR As Global.System.Data.DataColumn
        
        Private columnTASK_ACT_DUR As Global.System.Data.DataColumn
        
        Private columnTASK_REM_DUR As Global.System.Data.DataColumn
        
        Private columnTASK_LEVELING_DELAY As Global.System.Data.DataColumn
        
        Private columnTASK_COST As Global.System.Data.DataColumn
        
        Private columnTASK_OVT_COST As Global.System.Data.DataColumn
        
        Private columnTASK_REM_COST As Global.System.Data.DataColumn
        
        Private columnTASK_REM_OVT_COST As Global.System.Data.DataColumn
        
        Private columnTASK_ACT_COST As Global.System.Data.DataColumn
        
        Private columnTASK_ACT_OVT_COST As Global.System.Data.DataColumn
        
        Private columnTASK_BUDGET_WORK As Global.System.Data.DataColumn
        
        Private columnTASK_BUDGET_COST As Global.System.Data.DataColumn
        
        Private columnTASK_CONSTRAINT_TYPE As Global.System.Data.DataColumn
        
        Private columnTASK_NAME As Global.System.Data.DataColumn
        
        Private columnTASK_OPTINDX As Global.System.Data.DataColumn
        
        Private columnTASK_IS_SUMMARY As Global.System.Data.DataColumn
        
        Private columnTASK_TYPE As Global.System.Data.DataColumn
        
        Private columnTASK_IS_SUBPROJ As Global.System.Data.DataColumn
        
        Private columnTASK_IS_MILESTONE As Global.System.Data.DataColumn
        
        Private columnTASK_DUR_FMT As Global.System.Data.DataColumn
        
        Private columnTASK_PARENT_UID As Global.System.Data.DataColumn
        
        Private columnTASK_PCT_COMP As Global.System.Data.DataColumn
        
        Private columnTASK_PCT_WORK_COMP As Global.System.Data.DataColumn
        
        Private columnTASK_PHY_PCT_COMP As Global.System.Data.DataColumn
        
        Private columnTASK_IS_ROLLUP_ASSN As Global.System.Data.DataColumn
        
        Private columnTASK_COST_IS_VALID As Global.System.Data.DataColumn
        
        Private columnTASK_FIXED_COST As Global.System.Data.DataColumn
        
        Private columnTASK_FIXED_COST_ACCRUAL As Global.System.Data.DataColumn
        
        Private columnTASK_RTF_NOTES As Global.System.Data.DataColumn
        
        Private columnTASK_PUBLISHED_UID As Global.System.Data.DataColumn
        
        Private columnTASK_IS_MARKED As Global.System.Data.DataColumn
        
        Private columnTASK_OUTLINE_LEVEL As Global.System.Data.DataColumn
        
        Private columnTASK_OUTLINE_NUM As Global.System.Data.DataColumn
        
        Private columnTASK_ID As Global.System.Data.DataColumn
        
        Private columnTASK_WINPROJ_UNIQUE_ID As Global.System.Data.DataColumn
        
        Private columnTASK_WBS As Global.System.Data.DataColumn
        
        Private columnWOBJ_ISSUE_REF_CNT As Global.System.Data.DataColumn
        
        Private columnWOBJ_DOC_REF_CNT As Global.System.Data.DataColumn
        
        Private columnWOBJ_RISK_REF_CNT As Global.System.Data.DataColumn
        
        Private columnWOBJ_OTHER_REF_CNT As Global.System.Data.DataColumn
        
        Private columnTASK_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tasks"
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
        Public ReadOnly Property TASK_CAL_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_CAL_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_REG_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_REG_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_OVT_WORK
            End Get
        End Property
        
        Public Event TasksRowChanging As TasksRowChangeEventHandler
        
        Public Event TasksRowChanged As TasksRowChangeEventHandler
        
        Public Event TasksRowDeleting As TasksRowChangeEventHandler
        
        Public Event TasksRowDeleted As TasksRowChangeEventHandler
        
    End Class
    
End Class
