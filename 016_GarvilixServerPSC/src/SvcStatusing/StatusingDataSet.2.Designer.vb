Namespace SvcStatusing
Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EnterpriseCustomFieldAccessInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of EnterpriseCustomFieldAccessInfoRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EnterpriseCustomFieldAccessInfoRowDeleted As EnterpriseCustomFieldAccessInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEnterpriseCustomFieldAccessInfoRow(ByVal row As EnterpriseCustomFieldAccessInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEnterpriseCustomFieldAccessInfoRow(ByVal PROJ_UID As System.Guid, ByVal MD_PROP_UID As System.Guid, ByVal WFAC_FIELD_ACCESS As Integer) As EnterpriseCustomFieldAccessInfoRow
            Dim rowEnterpriseCustomFieldAccessInfoRow As EnterpriseCustomFieldAccessInfoRow = CType(Me.NewRow,EnterpriseCustomFieldAccessInfoRow)
            Dim columnValuesArray() As Object = New Object() {PROJ_UID, MD_PROP_UID, WFAC_FIELD_ACCESS}
            rowEnterpriseCustomFieldAccessInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEnterpriseCustomFieldAccessInfoRow)
            Return rowEnterpriseCustomFieldAccessInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPROJ_UIDMD_PROP_UID(ByVal PROJ_UID As System.Guid, ByVal MD_PROP_UID As System.Guid) As EnterpriseCustomFieldAccessInfoRow
            Return CType(Me.Rows.Find(New Object() {PROJ_UID, MD_PROP_UID}),EnterpriseCustomFieldAccessInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EnterpriseCustomFieldAccessInfoDataTable = CType(MyBase.Clone,EnterpriseCustomFieldAccessInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EnterpriseCustomFieldAccessInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnMD_PROP_UID = MyBase.Columns("MD_PROP_UID")
            Me.columnWFAC_FIELD_ACCESS = MyBase.Columns("WFAC_FIELD_ACCESS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnMD_PROP_UID = New Global.System.Data.DataColumn("MD_PROP_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID)
            Me.columnWFAC_FIELD_ACCESS = New Global.System.Data.DataColumn("WFAC_FIELD_ACCESS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWFAC_FIELD_ACCESS)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPROJ_UID, Me.columnMD_PROP_UID}, true))
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnMD_PROP_UID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEnterpriseCustomFieldAccessInfoRow() As EnterpriseCustomFieldAccessInfoRow
            Return CType(Me.NewRow,EnterpriseCustomFieldAccessInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EnterpriseCustomFieldAccessInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EnterpriseCustomFieldAccessInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EnterpriseCustomFieldAccessInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldAccessInfoRowChanged(Me, New EnterpriseCustomFieldAccessInfoRowChangeEvent(CType(e.Row,EnterpriseCustomFieldAccessInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EnterpriseCustomFieldAccessInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldAccessInfoRowChanging(Me, New EnterpriseCustomFieldAccessInfoRowChangeEvent(CType(e.Row,EnterpriseCustomFieldAccessInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EnterpriseCustomFieldAccessInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldAccessInfoRowDeleted(Me, New EnterpriseCustomFieldAccessInfoRowChangeEvent(CType(e.Row,EnterpriseCustomFieldAccessInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EnterpriseCustomFieldAccessInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldAccessInfoRowDeleting(Me, New EnterpriseCustomFieldAccessInfoRowChangeEvent(CType(e.Row,EnterpriseCustomFieldAccessInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEnterpriseCustomFieldAccessInfoRow(ByVal row As EnterpriseCustomFieldAccessInfoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            attribute2.FixedValue = "EnterpriseCustomFieldAccessInfoDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AssignmentsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAssignments As AssignmentsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAssignments = CType(Me.Table,AssignmentsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TASK_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.TASK_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_NAME' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.TASK_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignments.RES_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignments.RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WRES_UID_MANAGER() As System.Guid
            Get
                Return CType(Me(Me.tableAssignments.WRES_UID_MANAGERColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignments.WRES_UID_MANAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_UID_OWNER() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.RES_UID_OWNERColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_UID_OWNER' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.RES_UID_OWNERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TASK_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignments.TASK_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAssignments.TASK_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_REG_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REG_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REG_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REG_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_OVT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_OVT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_OVT_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_REM_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_REM_OVT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_OVT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_OVT_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_ACT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_ACT_OVT_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_OVT_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_START_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_START_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_START_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_START_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_FINISH_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_FINISH_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_FINISH_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_FINISH_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_STOP_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_STOP_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_STOP_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_STOP_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_RESUME_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_RESUME_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_RESUME_DATE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_RESUME_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_ACT_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_START' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_ACT_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_FINISH' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_DELAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_DELAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_DELAY' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_DELAYColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
