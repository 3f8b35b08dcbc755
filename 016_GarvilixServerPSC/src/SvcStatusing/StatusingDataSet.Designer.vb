Option Strict Off
Option Explicit On

Namespace SvcStatusing
Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EnterpriseCustomFieldMetadataDataTable
        Inherits Global.System.Data.TypedTableBase(Of EnterpriseCustomFieldMetadataRow)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_ID_SECONDARYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ID_SECONDARY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_DEFAULT_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_DEFAULT_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_ENT_TYPE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_ENT_TYPE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_LOOKUP_TABLE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_LOOKUP_TABLE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_MAX_VALUESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_MAX_VALUES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_ROLLDOWN_TO_ASSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_ROLLDOWN_TO_ASSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_TYPE_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_TYPE_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_IS_REQUIREDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_REQUIRED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_IS_LEAF_NODE_ONLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_IS_LEAF_NODE_ONLY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_HAS_FORMULAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_HAS_FORMULA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MD_PROP_HAS_GRAPHICAL_INDICATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_PROP_HAS_GRAPHICAL_INDICATOR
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EnterpriseCustomFieldMetadataRow
            Get
                Return CType(Me.Rows(index),EnterpriseCustomFieldMetadataRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EnterpriseCustomFieldMetadataRowChanging As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EnterpriseCustomFieldMetadataRowChanged As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EnterpriseCustomFieldMetadataRowDeleting As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EnterpriseCustomFieldMetadataRowDeleted As EnterpriseCustomFieldMetadataRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEnterpriseCustomFieldMetadataRow(ByVal row As EnterpriseCustomFieldMetadataRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEnterpriseCustomFieldMetadataRow(ByVal MD_PROP_UID As System.Guid, ByVal MD_PROP_UID_SECONDARY As System.Guid, ByVal MD_PROP_ID As Integer, ByVal MD_PROP_ID_SECONDARY As Integer, ByVal MD_PROP_DEFAULT_VALUE As System.Guid, ByVal MD_ENT_TYPE_UID As System.Guid, ByVal MD_LOOKUP_TABLE_UID As System.Guid, ByVal MD_PROP_MAX_VALUES As Integer, ByVal MD_PROP_ROLLDOWN_TO_ASSN As Boolean, ByVal MD_PROP_NAME As String, ByVal MD_PROP_TYPE_ENUM As Byte, ByVal MD_PROP_IS_REQUIRED As Boolean, ByVal MD_PROP_IS_LEAF_NODE_ONLY As Boolean, ByVal MD_PROP_HAS_FORMULA As Boolean, ByVal MD_PROP_HAS_GRAPHICAL_INDICATOR As Boolean) As EnterpriseCustomFieldMetadataRow
            Dim rowEnterpriseCustomFieldMetadataRow As EnterpriseCustomFieldMetadataRow = CType(Me.NewRow,EnterpriseCustomFieldMetadataRow)
            Dim columnValuesArray() As Object = New Object() {MD_PROP_UID, MD_PROP_UID_SECONDARY, MD_PROP_ID, MD_PROP_ID_SECONDARY, MD_PROP_DEFAULT_VALUE, MD_ENT_TYPE_UID, MD_LOOKUP_TABLE_UID, MD_PROP_MAX_VALUES, MD_PROP_ROLLDOWN_TO_ASSN, MD_PROP_NAME, MD_PROP_TYPE_ENUM, MD_PROP_IS_REQUIRED, MD_PROP_IS_LEAF_NODE_ONLY, MD_PROP_HAS_FORMULA, MD_PROP_HAS_GRAPHICAL_INDICATOR}
            rowEnterpriseCustomFieldMetadataRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEnterpriseCustomFieldMetadataRow)
            Return rowEnterpriseCustomFieldMetadataRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByMD_PROP_UID(ByVal MD_PROP_UID As System.Guid) As EnterpriseCustomFieldMetadataRow
            Return CType(Me.Rows.Find(New Object() {MD_PROP_UID}),EnterpriseCustomFieldMetadataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EnterpriseCustomFieldMetadataDataTable = CType(MyBase.Clone,EnterpriseCustomFieldMetadataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EnterpriseCustomFieldMetadataDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMD_PROP_UID}, true))
            Me.columnMD_PROP_UID.AllowDBNull = false
            Me.columnMD_PROP_UID.Unique = true
            Me.columnMD_ENT_TYPE_UID.AllowDBNull = false
            Me.columnMD_PROP_NAME.AllowDBNull = false
            Me.columnMD_PROP_NAME.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEnterpriseCustomFieldMetadataRow() As EnterpriseCustomFieldMetadataRow
            Return CType(Me.NewRow,EnterpriseCustomFieldMetadataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EnterpriseCustomFieldMetadataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EnterpriseCustomFieldMetadataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowChangedEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowChanged(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowChangingEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowChanging(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowDeletedEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowDeleted(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EnterpriseCustomFieldMetadataRowDeletingEvent) Is Nothing) Then
                RaiseEvent EnterpriseCustomFieldMetadataRowDeleting(Me, New EnterpriseCustomFieldMetadataRowChangeEvent(CType(e.Row,EnterpriseCustomFieldMetadataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEnterpriseCustomFieldMetadataRow(ByVal row As EnterpriseCustomFieldMetadataRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
End Namespace
