Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocalCustomFieldMetadataDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_DEFAULT_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_DEFAULT_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_ENT_TYPE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_ENT_TYPE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_LOOKUP_TABLE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_LOOKUP_TABLE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_MAX_VALUESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_MAX_VALUES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_ROLLDOWN_TO_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ROLLDOWN_TO_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_TYPE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_TYPE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IS_REQUIREDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_REQUIRED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IS_LEAF_NODE_ONLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_LEAF_NODE_ONLY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_HAS_FORMULAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_HAS_FORMULA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_HAS_GRAPHICAL_INDICATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LocalCustomFieldMetadataRow
            Get
                Return CType(Me.Rows(index),LocalCustomFieldMetadataRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLocalCustomFieldMetadataRow(ByVal row As LocalCustomFieldMetadataRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLocalCustomFieldMetadataRow( _
                    ByVal PROJ_UID As System.Guid,  _
                    ByVal MD_PROP_UID As System.Guid,  _
                    ByVal MD_PROP_UID_SECONDARY As System.Guid,  _
                    ByVal MD_PROP_ID As Integer,  _
                    ByVal MD_PROP_ID_SECONDARY As Integer,  _
                    ByVal MD_PROP_DEFAULT_VALUE As System.Guid,  _
                    ByVal MD_ENT_TYPE_UID As System.Guid,  _
                    ByVal MD_LOOKUP_TABLE_UID As System.Guid,  _
                    ByVal MD_PROP_MAX_VALUES As Integer,  _
                    ByVal MD_PROP_ROLLDOWN_TO_ASSN As Boolean,  _
                    ByVal MD_PROP_NAME As String,  _
                    ByVal MD_PROP_TYPE_ENUM As Byte,  _
                    ByVal MD_PROP_IS_REQUIRED As Boolean,  _
                    ByVal MD_PROP_IS_LEAF_NODE_ONLY As Boolean,  _
                    ByVal MD_PROP_HAS_FORMULA As Boolean,  _
                    ByVal MD_PROP_HAS_GRAPHICAL_INDICATOR As Boolean) As LocalCustomFieldMetadataRow
            Dim rowLocalCustomFieldMetadataRow As LocalCustomFieldMetadataRow = CType(Me.NewRow,LocalCustomFieldMetadataRow)
            Dim columnValuesArray() As Object = New Object() {PROJ_UID, MD_PROP_UID, MD_PROP_UID_SECONDARY, MD_PROP_ID, MD_PROP_ID_SECONDARY, MD_PROP_DEFAULT_VALUE, MD_ENT_TYPE_UID, MD_LOOKUP_TABLE_UID, MD_PROP_MAX_VALUES, MD_PROP_ROLLDOWN_TO_ASSN, MD_PROP_NAME, MD_PROP_TYPE_ENUM, MD_PROP_IS_REQUIRED, MD_PROP_IS_LEAF_NODE_ONLY, MD_PROP_HAS_FORMULA, MD_PROP_HAS_GRAPHICAL_INDICATOR}
            rowLocalCustomFieldMetadataRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLocalCustomFieldMetadataRow)
            Return rowLocalCustomFieldMetadataRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPROJ_UIDMD_PROP_UID(ByVal PROJ_UID As System.Guid, ByVal MD_PROP_UID As System.Guid) As LocalCustomFieldMetadataRow
            Return CType(Me.Rows.Find(New Object() {PROJ_UID, MD_PROP_UID}),LocalCustomFieldMetadataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LocalCustomFieldMetadataDataTable = CType(MyBase.Clone,LocalCustomFieldMetadataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LocalCustomFieldMetadataDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
            Me.columnMD_PROP_UID = MyBase.Columns("MD_PROP_UID")
            Me.columnMD_PROP_UID_SECONDARY = MyBase.Columns("MD_PROP_UID_SECONDARY")
            Me.columnMD_PROP_ID = MyBase.Columns("MD_PROP_ID")
            Me.columnMD_PROP_ID_SECONDARY = MyBase.Columns("MD_PROP_ID_SECONDARY")
            Me.columnMD_PROP_DEFAULT_VALUE = MyBase.Columns("MD_PROP_DEFAULT_VALUE")
            Me.columnMD_ENT_TYPE_UID = MyBase.Columns("MD_ENT_TYPE_UID")
            Me.columnMD_LOOKUP_TABLE_UID = MyBase.Columns("MD_LOOKUP_TABLE_UID")
            Me.columnMD_PROP_MAX_VALUES = MyBase.Columns("MD_PROP_MAX_VALUES")
            Me.columnMD_PROP_ROLLDOWN_TO_ASSN = MyBase.Columns("MD_PROP_ROLLDOWN_TO_ASSN")
            Me.columnMD_PROP_NAME = MyBase.Columns("MD_PROP_NAME")
            Me.columnMD_PROP_TYPE_ENUM = MyBase.Columns("MD_PROP_TYPE_ENUM")
            Me.columnMD_PROP_IS_REQUIRED = MyBase.Columns("MD_PROP_IS_REQUIRED")
            Me.columnMD_PROP_IS_LEAF_NODE_ONLY = MyBase.Columns("MD_PROP_IS_LEAF_NODE_ONLY")
            Me.columnMD_PROP_HAS_FORMULA = MyBase.Columns("MD_PROP_HAS_FORMULA")
            Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR = MyBase.Columns("MD_PROP_HAS_GRAPHICAL_INDICATOR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPROJ_UID = New Global.System.Data.DataColumn("PROJ_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJ_UID)
            Me.columnMD_PROP_UID = New Global.System.Data.DataColumn("MD_PROP_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID)
            Me.columnMD_PROP_UID_SECONDARY = New Global.System.Data.DataColumn("MD_PROP_UID_SECONDARY", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_UID_SECONDARY)
            Me.columnMD_PROP_ID = New Global.System.Data.DataColumn("MD_PROP_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ID)
            Me.columnMD_PROP_ID_SECONDARY = New Global.System.Data.DataColumn("MD_PROP_ID_SECONDARY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ID_SECONDARY)
            Me.columnMD_PROP_DEFAULT_VALUE = New Global.System.Data.DataColumn("MD_PROP_DEFAULT_VALUE", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_DEFAULT_VALUE)
            Me.columnMD_ENT_TYPE_UID = New Global.System.Data.DataColumn("MD_ENT_TYPE_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_ENT_TYPE_UID)
            Me.columnMD_LOOKUP_TABLE_UID = New Global.System.Data.DataColumn("MD_LOOKUP_TABLE_UID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_LOOKUP_TABLE_UID)
            Me.columnMD_PROP_MAX_VALUES = New Global.System.Data.DataColumn("MD_PROP_MAX_VALUES", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_MAX_VALUES)
            Me.columnMD_PROP_ROLLDOWN_TO_ASSN = New Global.System.Data.DataColumn("MD_PROP_ROLLDOWN_TO_ASSN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_ROLLDOWN_TO_ASSN)
            Me.columnMD_PROP_NAME = New Global.System.Data.DataColumn("MD_PROP_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_NAME)
            Me.columnMD_PROP_TYPE_ENUM = New Global.System.Data.DataColumn("MD_PROP_TYPE_ENUM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_TYPE_ENUM)
            Me.columnMD_PROP_IS_REQUIRED = New Global.System.Data.DataColumn("MD_PROP_IS_REQUIRED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_IS_REQUIRED)
            Me.columnMD_PROP_IS_LEAF_NODE_ONLY = New Global.System.Data.DataColumn("MD_PROP_IS_LEAF_NODE_ONLY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_IS_LEAF_NODE_ONLY)
            Me.columnMD_PROP_HAS_FORMULA = New Global.System.Data.DataColumn("MD_PROP_HAS_FORMULA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_HAS_FORMULA)
            Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR = New Global.System.Data.DataColumn("MD_PROP_HAS_GRAPHICAL_INDICATOR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPROJ_UID, Me.columnMD_PROP_UID}, true))
            Me.columnPROJ_UID.AllowDBNull = false
            Me.columnMD_PROP_UID.AllowDBNull = false
            Me.columnMD_ENT_TYPE_UID.AllowDBNull = false
            Me.columnMD_PROP_NAME.AllowDBNull = false
            Me.columnMD_PROP_NAME.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLocalCustomFieldMetadataRow() As LocalCustomFieldMetadataRow
            Return CType(Me.NewRow,LocalCustomFieldMetadataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LocalCustomFieldMetadataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LocalCustomFieldMetadataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LocalCustomFieldMetadataRowChangedEvent) Is Nothing) Then
                RaiseEvent LocalCustomFieldMetadataRowChanged(Me, New LocalCustomFieldMetadataRowChangeEvent(CType(e.Row,LocalCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LocalCustomFieldMetadataRowChangingEvent) Is Nothing) Then
                RaiseEvent LocalCustomFieldMetadataRowChanging(Me, New LocalCustomFieldMetadataRowChangeEvent(CType(e.Row,LocalCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LocalCustomFieldMetadataRowDeletedEvent) Is Nothing) Then
                RaiseEvent LocalCustomFieldMetadataRowDeleted(Me, New LocalCustomFieldMetadataRowChangeEvent(CType(e.Row,LocalCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LocalCustomFieldMetadataRowDeletingEvent) Is Nothing) Then
                RaiseEvent LocalCustomFieldMetadataRowDeleting(Me, New LocalCustomFieldMetadataRowChangeEvent(CType(e.Row,LocalCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLocalCustomFieldMetadataRow(ByVal row As LocalCustomFieldMetadataRow)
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
            attribute2.FixedValue = "LocalCustomFieldMetadataDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class EnterpriseCustomFieldMetadataDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnMD_PROP_UID As Global.System.Data.DataColumn
        
        Private columnMD_PROP_UID_SECONDARY As Global.System.Data.DataColumn
        
        Private columnMD_PROP_ID As Global.System.Data.DataColumn
        
        Private columnMD_PROP_ID_SECONDARY As Global.System.Data.DataColumn
        
        Private columnMD_PROP_DEFAULT_VALUE As Global.System.Data.DataColumn
        
        Private columnMD_ENT_TYPE_UID As Global.System.Data.DataColumn
        
        Private columnMD_LOOKUP_TABLE_UID As Global.System.Data.DataColumn
        
        Private columnMD_PROP_MAX_VALUES As Global.System.Data.DataColumn
        
        Private columnMD_PROP_ROLLDOWN_TO_ASSN As Global.System.Data.DataColumn
        
        Private columnMD_PROP_NAME As Global.System.Data.DataColumn
        
        Private columnMD_PROP_TYPE_ENUM As Global.System.Data.DataColumn
        
        Private columnMD_PROP_IS_REQUIRED As Global.System.Data.DataColumn
        
        Private columnMD_PROP_IS_LEAF_NODE_ONLY As Global.System.Data.DataColumn
        
        Private columnMD_PROP_HAS_FORMULA As Global.System.Data.DataColumn
        
        Private columnMD_PROP_HAS_GRAPHICAL_INDICATOR As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EnterpriseCustomFieldMetadata"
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
        Public ReadOnly Property MD_PROP_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_UID_SECONDARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_UID_SECONDARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_ID_SECONDARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ID_SECONDARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MD_PROP_DEFAULT_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_DEFAULT_VALUE
            End Get
        End Property
        
    End Class
    
End Class
