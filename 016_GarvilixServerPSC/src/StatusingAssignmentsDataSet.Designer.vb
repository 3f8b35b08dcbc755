Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("StatusingAssignmentsDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class StatusingAssignmentsDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAssignments As AssignmentsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Assignments")) Is Nothing) Then
                MyBase.Tables.Add(New AssignmentsDataTable(ds.Tables("Assignments")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Assignments() As AssignmentsDataTable
        Get
            Return Me.tableAssignments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As StatusingAssignmentsDataSet = CType(MyBase.Clone,StatusingAssignmentsDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Assignments")) Is Nothing) Then
                MyBase.Tables.Add(New AssignmentsDataTable(ds.Tables("Assignments")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAssignments = CType(MyBase.Tables("Assignments"),AssignmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssignments) Is Nothing) Then
                Me.tableAssignments.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "StatusingAssignmentsDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/StatusingAssignmentsDataSe"& _ 
            "t/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAssignments = New AssignmentsDataTable()
        MyBase.Tables.Add(Me.tableAssignments)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAssignments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As StatusingAssignmentsDataSet = New StatusingAssignmentsDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub AssignmentsRowChangeEventHandler(ByVal sender As Object, ByVal e As AssignmentsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class AssignmentsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTASK_NAME As Global.System.Data.DataColumn
        
        Private columnRES_UID As Global.System.Data.DataColumn
        
        Private columnTASK_UID As Global.System.Data.DataColumn
        
        Private columnASSN_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REG_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REM_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_REM_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_OVT_WORK As Global.System.Data.DataColumn
        
        Private columnASSN_START_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_FINISH_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_STOP_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_RESUME_DATE As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_START As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_FINISH As Global.System.Data.DataColumn
        
        Private columnASSN_DELAY As Global.System.Data.DataColumn
        
        Private columnASSN_COST As Global.System.Data.DataColumn
        
        Private columnASSN_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_REM_COST As Global.System.Data.DataColumn
        
        Private columnASSN_REM_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_ACT_OVT_COST As Global.System.Data.DataColumn
        
        Private columnASSN_CONTOUR_DATA As Global.System.Data.DataColumn
        
        Private columnWASSN_UPDATE_TRACKING_MODE As Global.System.Data.DataColumn
        
        Private columnASSN_PCT_WORK_COMPLETE As Global.System.Data.DataColumn
        
        Private columnASSN_UNITS As Global.System.Data.DataColumn
        
        Private columnASSN_LEVELING_DELAY As Global.System.Data.DataColumn
        
        Private columnASSN_COST_RATE_TABLE As Global.System.Data.DataColumn
        
        Private columnASSN_IS_CONFIRMED As Global.System.Data.DataColumn
        
        Private columnASSN_COST_IS_VALID As Global.System.Data.DataColumn
        
        Private columnWASSN_DELETED_IN_PROJ As Global.System.Data.DataColumn
        
        Private columnWASSN_IS_NEW_ASSN As Global.System.Data.DataColumn
        
        Private columnWASSN_ACTUALS_PENDING As Global.System.Data.DataColumn
        
        Private columnWASSN_SEND_UPDATE_NEEDED As Global.System.Data.DataColumn
        
        Private columnWASSN_COMMENTS As Global.System.Data.DataColumn
        
        Private columnWASSN_MGR_UPDATED As Global.System.Data.DataColumn
        
        Private columnWASSN_UPDATE_CONFLICT As Global.System.Data.DataColumn
        
        Private columnASSN_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_NAME As Global.System.Data.DataColumn
        
        Private columnTASK_IS_SUMMARY As Global.System.Data.DataColumn
        
        Private columnPROJ_TYPE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Assignments"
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
        Public ReadOnly Property TASK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REG_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REG_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_OVT_WORKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_OVT_WORK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_START_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_START_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_FINISH_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_FINISH_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_STOP_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_STOP_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_RESUME_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_RESUME_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_FINISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_FINISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_DELAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_DELAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_REM_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_REM_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_ACT_OVT_COSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_ACT_OVT_COST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_CONTOUR_DATAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_CONTOUR_DATA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_UPDATE_TRACKING_MODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_UPDATE_TRACKING_MODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_PCT_WORK_COMPLETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_PCT_WORK_COMPLETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_UNITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_UNITS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_LEVELING_DELAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_LEVELING_DELAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COST_RATE_TABLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST_RATE_TABLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_IS_CONFIRMEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_IS_CONFIRMED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_COST_IS_VALIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_COST_IS_VALID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_DELETED_IN_PROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_DELETED_IN_PROJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_IS_NEW_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_IS_NEW_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_ACTUALS_PENDINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_ACTUALS_PENDING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_SEND_UPDATE_NEEDEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_SEND_UPDATE_NEEDED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_COMMENTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_MGR_UPDATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_MGR_UPDATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WASSN_UPDATE_CONFLICTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWASSN_UPDATE_CONFLICT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASSN_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASSN_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TASK_IS_SUMMARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTASK_IS_SUMMARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_TYPE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AssignmentsRow
            Get
                Return CType(Me.Rows(index),AssignmentsRow)
            End Get
        End Property
        
        Public Event AssignmentsRowChanging As AssignmentsRowChangeEventHandler
        
        Public Event AssignmentsRowChanged As AssignmentsRowChangeEventHandler
        
        Public Event AssignmentsRowDeleting As AssignmentsRowChangeEventHandler
        
        Public Event AssignmentsRowDeleted As AssignmentsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAssignmentsRow(ByVal row As AssignmentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAssignmentsRow( _
                    ByVal TASK_NAME As String,  _
                    ByVal RES_UID As System.Guid,  _
                    ByVal TASK_UID As System.Guid,  _
                    ByVal ASSN_WORK As Decimal,  _
                    ByVal ASSN_REG_WORK As Decimal,  _
                    ByVal ASSN_OVT_WORK As Decimal,  _
                    ByVal ASSN_REM_WORK As Decimal,  _
                    ByVal ASSN_REM_OVT_WORK As Decimal,  _
                    ByVal ASSN_ACT_WORK As Decimal,  _
                    ByVal ASSN_ACT_OVT_WORK As Decimal,  _
                    ByVal ASSN_START_DATE As Date,  _
                    ByVal ASSN_FINISH_DATE As Date,  _
                    ByVal ASSN_STOP_DATE As Date,  _
                    ByVal ASSN_RESUME_DATE As Date,  _
                    ByVal ASSN_ACT_START As Date,  _
                    ByVal ASSN_ACT_FINISH As Date,  _
                    ByVal ASSN_DELAY As Integer,  _
                    ByVal ASSN_COST As Decimal,  _
                    ByVal ASSN_OVT_COST As Decimal,  _
                    ByVal ASSN_REM_COST As Decimal,  _
                    ByVal ASSN_REM_OVT_COST As Decimal,  _
                    ByVal ASSN_ACT_COST As Decimal,  _
                    ByVal ASSN_ACT_OVT_COST As Decimal,  _
                    ByVal ASSN_CONTOUR_DATA() As Byte,  _
                    ByVal WASSN_UPDATE_TRACKING_MODE As Integer,  _
                    ByVal ASSN_PCT_WORK_COMPLETE As Short,  _
                    ByVal ASSN_UNITS As Decimal,  _
                    ByVal ASSN_LEVELING_DELAY As Integer,  _
                    ByVal ASSN_COST_RATE_TABLE As Short,  _
                    ByVal ASSN_IS_CONFIRMED As Boolean,  _
                    ByVal ASSN_COST_IS_VALID As Boolean,  _
                    ByVal WASSN_DELETED_IN_PROJ As Boolean,  _
                    ByVal WASSN_IS_NEW_ASSN As Boolean,  _
                    ByVal WASSN_ACTUALS_PENDING As Byte,  _
                    ByVal WASSN_SEND_UPDATE_NEEDED As Boolean,  _
                    ByVal WASSN_COMMENTS As String,  _
                    ByVal WASSN_MGR_UPDATED As Boolean,  _
                    ByVal WASSN_UPDATE_CONFLICT As Boolean,  _
                    ByVal ASSN_UID As System.Guid,  _
                    ByVal PROJ_UID As System.Guid,  _
                    ByVal PROJ_NAME As String,  _
                    ByVal TASK_IS_SUMMARY As Boolean,  _
                    ByVal PROJ_TYPE As Integer) As AssignmentsRow
            Dim rowAssignmentsRow As AssignmentsRow = CType(Me.NewRow,AssignmentsRow)
            Dim columnValuesArray() As Object = New Object() {TASK_NAME, RES_UID, TASK_UID, ASSN_WORK, ASSN_REG_WORK, ASSN_OVT_WORK, ASSN_REM_WORK, ASSN_REM_OVT_WORK, ASSN_ACT_WORK, ASSN_ACT_OVT_WORK, ASSN_START_DATE, ASSN_FINISH_DATE, ASSN_STOP_DATE, ASSN_RESUME_DATE, ASSN_ACT_START, ASSN_ACT_FINISH, ASSN_DELAY, ASSN_COST, ASSN_OVT_COST, ASSN_REM_COST, ASSN_REM_OVT_COST, ASSN_ACT_COST, ASSN_ACT_OVT_COST, ASSN_CONTOUR_DATA, WASSN_UPDATE_TRACKING_MODE, ASSN_PCT_WORK_COMPLETE, ASSN_UNITS, ASSN_LEVELING_DELAY, ASSN_COST_RATE_TABLE, ASSN_IS_CONFIRMED, ASSN_COST_IS_VALID, WASSN_DELETED_IN_PROJ, WASSN_IS_NEW_ASSN, WASSN_ACTUALS_PENDING, WASSN_SEND_UPDATE_NEEDED, WASSN_COMMENTS, WASSN_MGR_UPDATED, WASSN_UPDATE_CONFLICT, ASSN_UID, PROJ_UID, PROJ_NAME, TASK_IS_SUMMARY, PROJ_TYPE}
            rowAssignmentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAssignmentsRow)
            Return rowAssignmentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByASSN_UID(ByVal ASSN_UID As System.Guid) As AssignmentsRow
            Return CType(Me.Rows.Find(New Object() {ASSN_UID}),AssignmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AssignmentsDataTable = CType(MyBase.Clone,AssignmentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AssignmentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTASK_NAME = MyBase.Columns("TASK_NAME")
            Me.columnRES_UID = MyBase.Columns("RES_UID")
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
            Me.columnASSN_CONTOUR_DATA = MyBase.Columns("ASSN_CONTOUR_DATA")
            Me.columnWASSN_UPDATE_TRACKING_MODE = MyBase.Columns("WASSN_UPDATE_TRACKING_MODE")
            Me.columnASSN_PCT_WORK_COMPLETE = MyBase.Columns("ASSN_PCT_WORK_COMPLETE")
            Me.columnASSN_UNITS = MyBase.Columns("ASSN_UNITS")
            Me.columnASSN_LEVELING_DELAY = MyBase.Columns("ASSN_LEVELING_DELAY")
            Me.columnASSN_COST_RATE_TABLE = MyBase.Columns("ASSN_COST_RATE_TABLE")
            Me.columnASSN_IS_CONFIRMED = MyBase.Columns("ASSN_IS_CONFIRMED")
            Me.columnASSN_COST_IS_VALID = MyBase.Columns("ASSN_COST_IS_VALID")
            Me.columnWASSN_DELETED_IN_PROJ = MyBase.Columns("WASSN_DELETED_IN_PROJ")
            Me.columnWASSN_IS_NEW_ASSN = MyBase.Columns("WASSN_IS_NEW_ASSN")
            Me.columnWASSN_ACTUALS_PENDING = MyBase.Columns("WASSN_ACTUALS_PENDING")
            Me.columnWASSN_SEND_UPDATE_NEEDED = MyBase.Columns("WASSN_SEND_UPDATE_NEEDED")
            Me.columnWASSN_COMMENTS = MyBase.Columns("WASSN_COMMENTS")
            Me.columnWASSN_MGR_UPDATED = MyBase.Columns("WASSN_MGR_UPDATED")
            Me.columnWASSN_UPDATE_CONFLICT = MyBase.Columns("WASSN_UPDATE_CONFLICT")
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
            Me.columnRES_UID = New Global.System.Data.DataColumn("RES_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID)
            Me.columnTASK_UID = New Global.System.Data.DataColumn("TASK_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnASSN_CONTOUR_DATA = New Global.System.Data.DataColumn("ASSN_CONTOUR_DATA", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_CONTOUR_DATA)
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
            Me.columnASSN_IS_CONFIRMED = New Global.System.Data.DataColumn("ASSN_IS_CONFIRMED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_IS_CONFIRMED)
            Me.columnASSN_COST_IS_VALID = New Global.System.Data.DataColumn("ASSN_COST_IS_VALID", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_COST_IS_VALID)
            Me.columnWASSN_DELETED_IN_PROJ = New Global.System.Data.DataColumn("WASSN_DELETED_IN_PROJ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_DELETED_IN_PROJ)
            Me.columnWASSN_IS_NEW_ASSN = New Global.System.Data.DataColumn("WASSN_IS_NEW_ASSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWASSN_IS_NEW_ASSN)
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
            Me.columnASSN_UID = New Global.System.Data.DataColumn("ASSN_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASSN_UID)
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnPROJ_NAME = New Global.System.Data.DataColumn("PROJ_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_NAME)
            Me.columnTASK_IS_SUMMARY = New Global.System.Data.DataColumn("TASK_IS_SUMMARY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTASK_IS_SUMMARY)
            Me.columnPROJ_TYPE = New Global.System.Data.DataColumn("PROJ_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_TYPE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Assignments1", New Global.System.Data.DataColumn() {Me.columnASSN_UID}, true))
            Me.columnASSN_UID.AllowDBNull = false
            Me.columnASSN_UID.Unique = true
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
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As StatusingAssignmentsDataSet = New StatusingAssignmentsDataSet()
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
            attribute2.FixedValue = "AssignmentsDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AssignmentsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAssignments As AssignmentsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAssignments = CType(Me.Table,AssignmentsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.RES_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_UID' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.TASK_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_UID' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.TASK_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_OVT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_OVT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_OVT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_REM_OVT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_REM_OVT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_REM_OVT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_REM_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_ACT_OVT_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_ACT_OVT_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_CONTOUR_DATA() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_CONTOUR_DATA' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_UPDATE_TRACKING_MODE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_UPDATE_TRACKING_MODE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_PCT_WORK_COMPLETE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_PCT_WORK_COMPLETE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UNITS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_UNITSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_UNITS' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_UNITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_LEVELING_DELAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_LEVELING_DELAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_LEVELING_DELAY' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_LEVELING_DELAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST_RATE_TABLE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST_RATE_TABLE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_IS_CONFIRMED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_IS_CONFIRMED' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_COST_IS_VALID() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_COST_IS_VALIDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_COST_IS_VALID' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_COST_IS_VALIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_DELETED_IN_PROJ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_DELETED_IN_PROJ' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_IS_NEW_ASSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_IS_NEW_ASSN' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_ACTUALS_PENDING() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_ACTUALS_PENDING' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_SEND_UPDATE_NEEDED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_SEND_UPDATE_NEEDED' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_COMMENTS' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_MGR_UPDATED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_MGR_UPDATEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_MGR_UPDATED' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_MGR_UPDATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WASSN_UPDATE_CONFLICT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_UPDATE_CONFLICT' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASSN_UID() As System.Guid
            Get
                Return CType(Me(Me.tableAssignments.ASSN_UIDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableAssignments.ASSN_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.PROJ_UIDColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_UID' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.PROJ_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_NAME' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.PROJ_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_SUMMARY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.TASK_IS_SUMMARYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_SUMMARY' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.TASK_IS_SUMMARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.PROJ_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_TYPE' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.PROJ_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_NAMENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.TASK_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_NAMENull()
            Me(Me.tableAssignments.TASK_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_UIDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.RES_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_UIDNull()
            Me(Me.tableAssignments.RES_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_UIDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.TASK_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_UIDNull()
            Me(Me.tableAssignments.TASK_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_WORKNull()
            Me(Me.tableAssignments.ASSN_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REG_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REG_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REG_WORKNull()
            Me(Me.tableAssignments.ASSN_REG_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_OVT_WORKNull()
            Me(Me.tableAssignments.ASSN_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_WORKNull()
            Me(Me.tableAssignments.ASSN_REM_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_OVT_WORKNull()
            Me(Me.tableAssignments.ASSN_REM_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_WORKNull()
            Me(Me.tableAssignments.ASSN_ACT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_OVT_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_OVT_WORKNull()
            Me(Me.tableAssignments.ASSN_ACT_OVT_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_START_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_START_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_START_DATENull()
            Me(Me.tableAssignments.ASSN_START_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_FINISH_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_FINISH_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_FINISH_DATENull()
            Me(Me.tableAssignments.ASSN_FINISH_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_STOP_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_STOP_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_STOP_DATENull()
            Me(Me.tableAssignments.ASSN_STOP_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_RESUME_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_RESUME_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_RESUME_DATENull()
            Me(Me.tableAssignments.ASSN_RESUME_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_STARTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_STARTNull()
            Me(Me.tableAssignments.ASSN_ACT_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_FINISHNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_FINISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_FINISHNull()
            Me(Me.tableAssignments.ASSN_ACT_FINISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_DELAYNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_DELAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_DELAYNull()
            Me(Me.tableAssignments.ASSN_DELAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_COSTNull()
            Me(Me.tableAssignments.ASSN_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_OVT_COSTNull()
            Me(Me.tableAssignments.ASSN_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_COSTNull()
            Me(Me.tableAssignments.ASSN_REM_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_REM_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_REM_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_REM_OVT_COSTNull()
            Me(Me.tableAssignments.ASSN_REM_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_COSTNull()
            Me(Me.tableAssignments.ASSN_ACT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_ACT_OVT_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_ACT_OVT_COSTNull()
            Me(Me.tableAssignments.ASSN_ACT_OVT_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_CONTOUR_DATANull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_CONTOUR_DATAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_CONTOUR_DATANull()
            Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_UPDATE_TRACKING_MODENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_UPDATE_TRACKING_MODENull()
            Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_PCT_WORK_COMPLETENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_PCT_WORK_COMPLETENull()
            Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_UNITSNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_UNITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_UNITSNull()
            Me(Me.tableAssignments.ASSN_UNITSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_LEVELING_DELAYNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_LEVELING_DELAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_LEVELING_DELAYNull()
            Me(Me.tableAssignments.ASSN_LEVELING_DELAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_COST_RATE_TABLENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_COST_RATE_TABLENull()
            Me(Me.tableAssignments.ASSN_COST_RATE_TABLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_IS_CONFIRMEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_IS_CONFIRMEDNull()
            Me(Me.tableAssignments.ASSN_IS_CONFIRMEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_COST_IS_VALIDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.ASSN_COST_IS_VALIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_COST_IS_VALIDNull()
            Me(Me.tableAssignments.ASSN_COST_IS_VALIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_DELETED_IN_PROJNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_DELETED_IN_PROJNull()
            Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_IS_NEW_ASSNNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_IS_NEW_ASSNNull()
            Me(Me.tableAssignments.WASSN_IS_NEW_ASSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_ACTUALS_PENDINGNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_ACTUALS_PENDINGNull()
            Me(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_SEND_UPDATE_NEEDEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_SEND_UPDATE_NEEDEDNull()
            Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_COMMENTSNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_COMMENTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_COMMENTSNull()
            Me(Me.tableAssignments.WASSN_COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_MGR_UPDATEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_MGR_UPDATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_MGR_UPDATEDNull()
            Me(Me.tableAssignments.WASSN_MGR_UPDATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWASSN_UPDATE_CONFLICTNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWASSN_UPDATE_CONFLICTNull()
            Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_UIDNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.PROJ_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_UIDNull()
            Me(Me.tableAssignments.PROJ_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_NAMENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.PROJ_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_NAMENull()
            Me(Me.tableAssignments.PROJ_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTASK_IS_SUMMARYNull() As Boolean
            Return Me.IsNull(Me.tableAssignments.TASK_IS_SUMMARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTASK_IS_SUMMARYNull()
            Me(Me.tableAssignments.TASK_IS_SUMMARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_TYPENull() As Boolean
            Return Me.IsNull(Me.tableAssignments.PROJ_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_TYPENull()
            Me(Me.tableAssignments.PROJ_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AssignmentsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AssignmentsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AssignmentsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AssignmentsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
