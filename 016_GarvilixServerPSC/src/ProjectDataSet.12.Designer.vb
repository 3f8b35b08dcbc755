Option Strict Off
Option Explicit On

Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_MATERIAL_RATE_FMTNull()
            Me(Me.tableAssignment.ASSN_MATERIAL_RATE_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_DELAY_FMTNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_DELAY_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_DELAY_FMTNull()
            Me(Me.tableAssignment.ASSN_DELAY_FMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_START_VARNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_START_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_START_VARNull()
            Me(Me.tableAssignment.ASSN_START_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_FINISH_VARNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_FINISH_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_FINISH_VARNull()
            Me(Me.tableAssignment.ASSN_FINISH_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_HAS_LINKED_FIELDSNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_HAS_LINKED_FIELDSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_HAS_LINKED_FIELDSNull()
            Me(Me.tableAssignment.ASSN_HAS_LINKED_FIELDSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_IS_CONFIRMEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_IS_CONFIRMEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_IS_CONFIRMEDNull()
            Me(Me.tableAssignment.ASSN_IS_CONFIRMEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_IS_PUBLISHEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_IS_PUBLISHEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_IS_PUBLISHEDNull()
            Me(Me.tableAssignment.ASSN_IS_PUBLISHEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_IS_OVERALLOCATEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_IS_OVERALLOCATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_IS_OVERALLOCATEDNull()
            Me(Me.tableAssignment.ASSN_IS_OVERALLOCATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_RES_TYPENull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_RES_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_RES_TYPENull()
            Me(Me.tableAssignment.ASSN_RES_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_RESPONSE_PENDINGNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_RESPONSE_PENDINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_RESPONSE_PENDINGNull()
            Me(Me.tableAssignment.ASSN_RESPONSE_PENDINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_UPDATE_NEEDEDNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_UPDATE_NEEDEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_UPDATE_NEEDEDNull()
            Me(Me.tableAssignment.ASSN_UPDATE_NEEDEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_UID_OWNERNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.RES_UID_OWNERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_UID_OWNERNull()
            Me(Me.tableAssignment.RES_UID_OWNERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_BUDGET_COSTNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_BUDGET_COSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_BUDGET_COSTNull()
            Me(Me.tableAssignment.ASSN_BUDGET_COSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_BUDGET_WORKNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_BUDGET_WORKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_BUDGET_WORKNull()
            Me(Me.tableAssignment.ASSN_BUDGET_WORKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_NAMENull() As Boolean
            Return Me.IsNull(Me.tableAssignment.PROJ_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_NAMENull()
            Me(Me.tableAssignment.PROJ_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_DIGITSNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.PROJ_OPT_CURRENCY_DIGITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_DIGITSNull()
            Me(Me.tableAssignment.PROJ_OPT_CURRENCY_DIGITSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_POSITIONNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.PROJ_OPT_CURRENCY_POSITIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_POSITIONNull()
            Me(Me.tableAssignment.PROJ_OPT_CURRENCY_POSITIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROJ_OPT_CURRENCY_SYMBOLNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.PROJ_OPT_CURRENCY_SYMBOLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROJ_OPT_CURRENCY_SYMBOLNull()
            Me(Me.tableAssignment.PROJ_OPT_CURRENCY_SYMBOLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_COST_VARNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_COST_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_COST_VARNull()
            Me(Me.tableAssignment.ASSN_COST_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_CVNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_CVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_CVNull()
            Me(Me.tableAssignment.ASSN_CVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_HYPERLINK_FRIENDLY_NAMENull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_HYPERLINK_FRIENDLY_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_HYPERLINK_FRIENDLY_NAMENull()
            Me(Me.tableAssignment.ASSN_HYPERLINK_FRIENDLY_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_HYPERLINK_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_HYPERLINK_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_HYPERLINK_ADDRESSNull()
            Me(Me.tableAssignment.ASSN_HYPERLINK_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssignmentHyperlinkHrefNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.AssignmentHyperlinkHrefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssignmentHyperlinkHrefNull()
            Me(Me.tableAssignment.AssignmentHyperlinkHrefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_NOTESNull()
            Me(Me.tableAssignment.ASSN_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_SVNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_SVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_SVNull()
            Me(Me.tableAssignment.ASSN_SVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_VACNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_VACColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_VACNull()
            Me(Me.tableAssignment.ASSN_VACColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASSN_WORK_VARNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ASSN_WORK_VARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASSN_WORK_VARNull()
            Me(Me.tableAssignment.ASSN_WORK_VARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_MATERIAL_LABELNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.RES_MATERIAL_LABELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_MATERIAL_LABELNull()
            Me(Me.tableAssignment.RES_MATERIAL_LABELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_BOOKING_TYPENull() As Boolean
            Return Me.IsNull(Me.tableAssignment.RES_BOOKING_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_BOOKING_TYPENull()
            Me(Me.tableAssignment.RES_BOOKING_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_TYPENull() As Boolean
            Return Me.IsNull(Me.tableAssignment.RES_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_TYPENull()
            Me(Me.tableAssignment.RES_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_GROUPNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.RES_GROUPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_GROUPNull()
            Me(Me.tableAssignment.RES_GROUPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResourceIsGenericNull() As Boolean
            Return Me.IsNull(Me.tableAssignment.ResourceIsGenericColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResourceIsGenericNull()
            Me(Me.tableAssignment.ResourceIsGenericColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMOD_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignment.MOD_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMOD_DATENull()
            Me(Me.tableAssignment.MOD_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCREATED_DATENull() As Boolean
            Return Me.IsNull(Me.tableAssignment.CREATED_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCREATED_DATENull()
            Me(Me.tableAssignment.CREATED_DATEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DependencyRow
        Inherits Global.System.Data.DataRow
        
        Private tableDependency As DependencyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDependency = CType(Me.Table,DependencyDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LINK_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableDependency.LINK_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableDependency.LINK_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableDependency.PROJ_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableDependency.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LINK_PRED_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableDependency.LINK_PRED_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableDependency.LINK_PRED_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LINK_SUCC_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableDependency.LINK_SUCC_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableDependency.LINK_SUCC_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LINK_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDependency.LINK_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LINK_TYPE' in table 'Dependency' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDependency.LINK_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LINK_LAG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDependency.LINK_LAGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LINK_LAG' in table 'Dependency' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDependency.LINK_LAGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LINK_LAG_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDependency.LINK_LAG_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LINK_LAG_FMT' in table 'Dependency' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDependency.LINK_LAG_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLINK_TYPENull() As Boolean
            Return Me.IsNull(Me.tableDependency.LINK_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLINK_TYPENull()
            Me(Me.tableDependency.LINK_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLINK_LAGNull() As Boolean
            Return Me.IsNull(Me.tableDependency.LINK_LAGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLINK_LAGNull()
            Me(Me.tableDependency.LINK_LAGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLINK_LAG_FMTNull() As Boolean
            Return Me.IsNull(Me.tableDependency.LINK_LAG_FMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLINK_LAG_FMTNull()
            Me(Me.tableDependency.LINK_LAG_FMTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProjectCustomFieldsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProjectCustomFields = CType(Me.Table,ProjectCustomFieldsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CUSTOM_FIELD_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableProjectCustomFields.CUSTOM_FIELD_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableProjectCustomFields.CUSTOM_FIELD_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableProjectCustomFields.PROJ_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableProjectCustomFields.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_UID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.MD_PROP_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_UID' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.MD_PROP_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.MD_PROP_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_ID' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.MD_PROP_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FIELD_TYPE_ENUM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.FIELD_TYPE_ENUMColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIELD_TYPE_ENUM' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.FIELD_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG_VALUE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.FLAG_VALUEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FLAG_VALUE' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.FLAG_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TEXT_VALUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.TEXT_VALUEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEXT_VALUE' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.TEXT_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DATE_VALUE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.DATE_VALUEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DATE_VALUE' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.DATE_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODE_VALUE() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.CODE_VALUEColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CODE_VALUE' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.CODE_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DUR_VALUE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.DUR_VALUEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DUR_VALUE' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.DUR_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUM_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.NUM_VALUEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NUM_VALUE' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.NUM_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DUR_FMT() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableProjectCustomFields.DUR_FMTColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DUR_FMT' in table 'ProjectCustomFields' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectCustomFields.DUR_FMTColumn) = value
            End Set
        End Property
    End Class
    
End Class
