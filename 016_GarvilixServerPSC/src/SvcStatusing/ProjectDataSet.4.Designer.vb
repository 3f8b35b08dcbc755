Option Strict Off
Option Explicit On

Namespace SvcStatusing
Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentCustomFieldsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AssignmentCustomFieldsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DATE_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CODE_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODE_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DUR_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDUR_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUM_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUM_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DUR_FMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDUR_FMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INDICATOR_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINDICATOR_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AssignmentCustomFieldsRow
            Get
                Return CType(Me.Rows(index),AssignmentCustomFieldsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AssignmentCustomFieldsRowChanging As AssignmentCustomFieldsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AssignmentCustomFieldsRowChanged As AssignmentCustomFieldsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AssignmentCustomFieldsRowDeleting As AssignmentCustomFieldsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AssignmentCustomFieldsRowDeleted As AssignmentCustomFieldsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddAssignmentCustomFieldsRow(ByVal row As AssignmentCustomFieldsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddAssignmentCustomFieldsRow(ByVal CUSTOM_FIELD_UID As System.Guid, ByVal PROJ_UID As System.Guid, ByVal ASSN_UID As System.Guid, ByVal MD_PROP_UID As System.Guid, ByVal MD_PROP_ID As Integer, ByVal FIELD_TYPE_ENUM As Byte, ByVal FLAG_VALUE As Boolean, ByVal TEXT_VALUE As String, ByVal DATE_VALUE As Date, ByVal CODE_VALUE As System.Guid, ByVal DUR_VALUE As Integer, ByVal NUM_VALUE As Decimal, ByVal DUR_FMT As Byte, ByVal INDICATOR_VALUE As Integer) As AssignmentCustomFieldsRow
            Dim rowAssignmentCustomFieldsRow As AssignmentCustomFieldsRow = CType(Me.NewRow,AssignmentCustomFieldsRow)
            Dim columnValuesArray() As Object = New Object() {CUSTOM_FIELD_UID, PROJ_UID, ASSN_UID, MD_PROP_UID, MD_PROP_ID, FIELD_TYPE_ENUM, FLAG_VALUE, TEXT_VALUE, DATE_VALUE, CODE_VALUE, DUR_VALUE, NUM_VALUE, DUR_FMT, INDICATOR_VALUE}
            rowAssignmentCustomFieldsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAssignmentCustomFieldsRow)
            Return rowAssignmentCustomFieldsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCUSTOM_FIELD_UID(ByVal CUSTOM_FIELD_UID As System.Guid) As AssignmentCustomFieldsRow
            Return CType(Me.Rows.Find(New Object() {CUSTOM_FIELD_UID}),AssignmentCustomFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AssignmentCustomFieldsDataTable = CType(MyBase.Clone,AssignmentCustomFieldsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AssignmentCustomFieldsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCUSTOM_FIELD_UID = MyBase.Columns("CUSTOM_FIELD_UID")
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnASSN_UID = MyBase.Columns("ASSN_UID")
            Me.columnMD_PROP_UID = MyBase.Columns("MD_PROP_UID")
            Me.columnMD_PROP_ID = MyBase.Columns("MD_PROP_ID")
            Me.columnFIELD_TYPE_ENUM = MyBase.Columns("FIELD_TYPE_ENUM")
            Me.columnFLAG_VALUE = MyBase.Columns("FLAG_VALUE")
            Me.columnTEXT_VALUE = MyBase.Columns("TEXT_VALUE")
            Me.columnDATE_VALUE = MyBase.Columns("DATE_VALUE")
            Me.columnCODE_VALUE = MyBase.Columns("CODE_VALUE")
            Me.columnDUR_VALUE = MyBase.Columns("DUR_VALUE")
            Me.columnNUM_VALUE = MyBase.Columns("NUM_VALUE")
            Me.columnDUR_FMT = MyBase.Columns("DUR_FMT")
            Me.columnINDICATOR_VALUE = MyBase.Columns("INDICATOR_VALUE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCUSTOM_FIELD_UID = New Global.System.Data.DataColumn("CUSTOM_FIELD_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUSTOM_FIELD_UID)
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnASSN_UID = New Global.System.Data.DataColumn("ASSN_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UID)
            Me.columnMD_PROP_UID = New Global.System.Data.DataColumn("MD_PROP_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID)
            Me.columnMD_PROP_ID = New Global.System.Data.DataColumn("MD_PROP_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ID)
            Me.columnFIELD_TYPE_ENUM = New Global.System.Data.DataColumn("FIELD_TYPE_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIELD_TYPE_ENUM)
            Me.columnFLAG_VALUE = New Global.System.Data.DataColumn("FLAG_VALUE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLAG_VALUE)
            Me.columnTEXT_VALUE = New Global.System.Data.DataColumn("TEXT_VALUE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEXT_VALUE)
            Me.columnDATE_VALUE = New Global.System.Data.DataColumn("DATE_VALUE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATE_VALUE)
            Me.columnCODE_VALUE = New Global.System.Data.DataColumn("CODE_VALUE", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODE_VALUE)
            Me.columnDUR_VALUE = New Global.System.Data.DataColumn("DUR_VALUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDUR_VALUE)
            Me.columnNUM_VALUE = New Global.System.Data.DataColumn("NUM_VALUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUM_VALUE)
            Me.columnDUR_FMT = New Global.System.Data.DataColumn("DUR_FMT", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDUR_FMT)
            Me.columnINDICATOR_VALUE = New Global.System.Data.DataColumn("INDICATOR_VALUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINDICATOR_VALUE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("AssignmentCustomFieldsKey", New Global.System.Data.DataColumn() {Me.columnCUSTOM_FIELD_UID}, true))
            Me.columnCUSTOM_FIELD_UID.AllowDBNull = false
            Me.columnCUSTOM_FIELD_UID.Unique = true
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnASSN_UID.AllowDBNull = false
            Me.columnINDICATOR_VALUE.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAssignmentCustomFieldsRow() As AssignmentCustomFieldsRow
            Return CType(Me.NewRow,AssignmentCustomFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AssignmentCustomFieldsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AssignmentCustomFieldsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AssignmentCustomFieldsRowChangedEvent) Is Nothing) Then
                RaiseEvent AssignmentCustomFieldsRowChanged(Me, New AssignmentCustomFieldsRowChangeEvent(CType(e.Row,AssignmentCustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AssignmentCustomFieldsRowChangingEvent) Is Nothing) Then
                RaiseEvent AssignmentCustomFieldsRowChanging(Me, New AssignmentCustomFieldsRowChangeEvent(CType(e.Row,AssignmentCustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AssignmentCustomFieldsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AssignmentCustomFieldsRowDeleted(Me, New AssignmentCustomFieldsRowChangeEvent(CType(e.Row,AssignmentCustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AssignmentCustomFieldsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AssignmentCustomFieldsRowDeleting(Me, New AssignmentCustomFieldsRowChangeEvent(CType(e.Row,AssignmentCustomFieldsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAssignmentCustomFieldsRow(ByVal row As AssignmentCustomFieldsRow)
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
            attribute2.FixedValue = "AssignmentCustomFieldsDataTable"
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
    Partial Public Class ProjectRow
        Inherits Global.System.Data.DataRow
        
        Private tableProject As ProjectDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProject = CType(Me.Table,ProjectDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_UID() As System.Guid
            Get
                Dim value As Object = Me(Me.tableProject.PROJ_UIDColumn)
                If (value Is Nothing) Then
                    Return New System.Guid()
                Else
                    Return CType(value,System.Guid)
                End If
            End Get
            Set
                Me(Me.tableProject.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_NAME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_TYPE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_PROP_AUTHOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROP_AUTHORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROP_AUTHOR' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROP_AUTHORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAL_UID() As System.Guid
            Get
                Try 
                    Dim value As Object = Me(Me.tableProject.CAL_UIDColumn)
                    If (value Is Nothing) Then
                        Return New System.Guid()
                    Else
                        Return CType(value,System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAL_UID' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.CAL_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CAL_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.CAL_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAL_NAME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.CAL_NAMEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
