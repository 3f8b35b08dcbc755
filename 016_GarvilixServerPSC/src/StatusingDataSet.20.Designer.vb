Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocalCustomFieldMetadataRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_ID_SECONDARYNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_ID_SECONDARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_DEFAULT_VALUENull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_DEFAULT_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_DEFAULT_VALUENull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_DEFAULT_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_LOOKUP_TABLE_UIDNull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_LOOKUP_TABLE_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_LOOKUP_TABLE_UIDNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_LOOKUP_TABLE_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_MAX_VALUESNull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_MAX_VALUESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_MAX_VALUESNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_MAX_VALUESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_ROLLDOWN_TO_ASSNNull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_ROLLDOWN_TO_ASSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_ROLLDOWN_TO_ASSNNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_ROLLDOWN_TO_ASSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_TYPE_ENUMNull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_TYPE_ENUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_TYPE_ENUMNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_TYPE_ENUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IS_REQUIREDNull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_IS_REQUIREDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IS_REQUIREDNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_IS_REQUIREDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IS_LEAF_NODE_ONLYNull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_IS_LEAF_NODE_ONLYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IS_LEAF_NODE_ONLYNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_IS_LEAF_NODE_ONLYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_HAS_FORMULANull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_HAS_FORMULAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_HAS_FORMULANull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_HAS_FORMULAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_HAS_GRAPHICAL_INDICATORNull() As Boolean
            Return Me.IsNull(Me.tableLocalCustomFieldMetadata.MD_PROP_HAS_GRAPHICAL_INDICATORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_HAS_GRAPHICAL_INDICATORNull()
            Me(Me.tableLocalCustomFieldMetadata.MD_PROP_HAS_GRAPHICAL_INDICATORColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EnterpriseCustomFieldMetadataRow
        Inherits Global.System.Data.DataRow
        
        Private tableEnterpriseCustomFieldMetadata As EnterpriseCustomFieldMetadataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEnterpriseCustomFieldMetadata = CType(Me.Table,EnterpriseCustomFieldMetadataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_UID_SECONDARY() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_UID_SECONDARYColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_UID_SECONDARY' in table 'EnterpriseCustomFieldMetadata"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_UID_SECONDARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_ID' in table 'EnterpriseCustomFieldMetadata' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ID_SECONDARY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ID_SECONDARYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_ID_SECONDARY' in table 'EnterpriseCustomFieldMetadata'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ID_SECONDARYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_DEFAULT_VALUE() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_DEFAULT_VALUEColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_DEFAULT_VALUE' in table 'EnterpriseCustomFieldMetadata"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_DEFAULT_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_ENT_TYPE_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_ENT_TYPE_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_ENT_TYPE_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_LOOKUP_TABLE_UID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_LOOKUP_TABLE_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_LOOKUP_TABLE_UID' in table 'EnterpriseCustomFieldMetadata' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_LOOKUP_TABLE_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_MAX_VALUES() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_MAX_VALUESColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_MAX_VALUES' in table 'EnterpriseCustomFieldMetadata' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_MAX_VALUESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ROLLDOWN_TO_ASSN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ROLLDOWN_TO_ASSNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_ROLLDOWN_TO_ASSN' in table 'EnterpriseCustomFieldMetad"& _ 
                            "ata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ROLLDOWN_TO_ASSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_NAME() As String
            Get
                Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_TYPE_ENUM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_TYPE_ENUMColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_TYPE_ENUM' in table 'EnterpriseCustomFieldMetadata' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_IS_REQUIRED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_REQUIREDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_IS_REQUIRED' in table 'EnterpriseCustomFieldMetadata' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_REQUIREDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_IS_LEAF_NODE_ONLY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_LEAF_NODE_ONLYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_IS_LEAF_NODE_ONLY' in table 'EnterpriseCustomFieldMeta"& _ 
                            "data' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_LEAF_NODE_ONLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_HAS_FORMULA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_FORMULAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_HAS_FORMULA' in table 'EnterpriseCustomFieldMetadata' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_FORMULAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_HAS_GRAPHICAL_INDICATOR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_GRAPHICAL_INDICATORColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_PROP_HAS_GRAPHICAL_INDICATOR' in table 'EnterpriseCustomField"& _ 
                            "Metadata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_GRAPHICAL_INDICATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_UID_SECONDARYNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_UID_SECONDARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_UID_SECONDARYNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_UID_SECONDARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IDNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IDNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_ID_SECONDARYNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ID_SECONDARYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_ID_SECONDARYNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ID_SECONDARYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_DEFAULT_VALUENull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_DEFAULT_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_DEFAULT_VALUENull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_DEFAULT_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_LOOKUP_TABLE_UIDNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_LOOKUP_TABLE_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_LOOKUP_TABLE_UIDNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_LOOKUP_TABLE_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_MAX_VALUESNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_MAX_VALUESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_MAX_VALUESNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_MAX_VALUESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_ROLLDOWN_TO_ASSNNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ROLLDOWN_TO_ASSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_ROLLDOWN_TO_ASSNNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_ROLLDOWN_TO_ASSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_TYPE_ENUMNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_TYPE_ENUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_TYPE_ENUMNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_TYPE_ENUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IS_REQUIREDNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_REQUIREDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IS_REQUIREDNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_REQUIREDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IS_LEAF_NODE_ONLYNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_LEAF_NODE_ONLYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IS_LEAF_NODE_ONLYNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_IS_LEAF_NODE_ONLYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_HAS_FORMULANull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_FORMULAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_HAS_FORMULANull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_FORMULAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_HAS_GRAPHICAL_INDICATORNull() As Boolean
            Return Me.IsNull(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_GRAPHICAL_INDICATORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_HAS_GRAPHICAL_INDICATORNull()
            Me(Me.tableEnterpriseCustomFieldMetadata.MD_PROP_HAS_GRAPHICAL_INDICATORColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LocalLookupTableFullValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableLocalLookupTableFullValues As LocalLookupTableFullValuesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLocalLookupTableFullValues = CType(Me.Table,LocalLookupTableFullValuesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableLocalLookupTableFullValues.PROJ_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableLocalLookupTableFullValues.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableLocalLookupTableFullValues.MD_PROP_UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableLocalLookupTableFullValues.MD_PROP_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODE_VALUE() As Global.System.Guid
            Get
                Return CType(Me(Me.tableLocalLookupTableFullValues.CODE_VALUEColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableLocalLookupTableFullValues.CODE_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_FULL() As String
            Get
                Return CType(Me(Me.tableLocalLookupTableFullValues.LT_VALUE_FULLColumn),String)
            End Get
            Set
                Me(Me.tableLocalLookupTableFullValues.LT_VALUE_FULLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_DUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocalLookupTableFullValues.LT_VALUE_DURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_DUR' in table 'LocalLookupTableFullValues' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocalLookupTableFullValues.LT_VALUE_DURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_NUM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableLocalLookupTableFullValues.LT_VALUE_NUMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_NUM' in table 'LocalLookupTableFullValues' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocalLookupTableFullValues.LT_VALUE_NUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_VALUE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLocalLookupTableFullValues.LT_VALUE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_VALUE_DATE' in table 'LocalLookupTableFullValues' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocalLookupTableFullValues.LT_VALUE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_DURNull() As Boolean
            Return Me.IsNull(Me.tableLocalLookupTableFullValues.LT_VALUE_DURColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_VALUE_DURNull()
            Me(Me.tableLocalLookupTableFullValues.LT_VALUE_DURColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_VALUE_NUMNull() As Boolean
            Return Me.IsNull(Me.tableLocalLookupTableFullValues.LT_VALUE_NUMColumn)
        End Function
        
    End Class
    
End Class
