Namespace SvcStatusing
    Partial Public Class ProjectDataSet
        Inherits DataSet
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        Partial Public Class ProjectResourceRow
            Inherits DataRow
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_ACT_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_ACT_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_ACT_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_ACT_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_ACT_OVT_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_ACT_OVT_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_ACT_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_ACT_OVT_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_OVT_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_OVT_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_OVT_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_REM_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_REM_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_REM_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_REM_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_REM_OVT_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_REM_OVT_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_REM_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_REM_OVT_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_REG_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_REG_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_REG_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_REG_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_ACCRUE_AT() As Short
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_ACCRUE_ATColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_ACCRUE_AT' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_ACCRUE_ATColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_AVAIL_FROM() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_AVAIL_FROMColumn),Date)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_AVAIL_FROM' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_AVAIL_FROMColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_AVAIL_TO() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_AVAIL_TOColumn),Date)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_AVAIL_TO' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_AVAIL_TOColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_MAX_UNITS() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_MAX_UNITSColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_MAX_UNITS' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_MAX_UNITSColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_HAS_NOTES() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_HAS_NOTESColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_HAS_NOTES' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_HAS_NOTESColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property WRES_ACCOUNT() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.WRES_ACCOUNTColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'WRES_ACCOUNT' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.WRES_ACCOUNTColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property WRES_EMAIL() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.WRES_EMAILColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'WRES_EMAIL' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.WRES_EMAILColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_ASSN_START() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_ASSN_STARTColumn),Date)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_ASSN_START' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_ASSN_STARTColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_ASSN_FINISH() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_ASSN_FINISHColumn),Date)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_ASSN_FINISH' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_ASSN_FINISHColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_ACWP() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_ACWPColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_ACWP' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_ACWPColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_BCWP() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_BCWPColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_BCWP' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_BCWPColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_BCWS() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_BCWSColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_BCWS' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_BCWSColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_PCT_WORK_COMPLETE() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn),Integer)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_PCT_WORK_COMPLETE' in table 'ProjectResource' is DBNu"& _ 
                                "ll.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_CAN_LEVEL() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_CAN_LEVELColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_CAN_LEVEL' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_CAN_LEVELColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_HAS_LINKED_FIELDS() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_HAS_LINKED_FIELDS' in table 'ProjectResource' is DBNu"& _ 
                                "ll.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_IS_OVERALLOCATED() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_IS_OVERALLOCATED' in table 'ProjectResource' is DBNull"& _ 
                                ".", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_IS_ENTERPRISE_RESOURCE() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_IS_ENTERPRISE_RESOURCEColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_IS_ENTERPRISE_RESOURCE' in table 'ProjectResource' is D"& _ 
                                "BNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_IS_ENTERPRISE_RESOURCEColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_DEF_ASSN_OWNER() As System.Guid
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_DEF_ASSN_OWNERColumn),Global.System.Guid)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_DEF_ASSN_OWNER' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_DEF_ASSN_OWNERColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property ResourceIsBudget() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.ResourceIsBudgetColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'ResourceIsBudget' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.ResourceIsBudgetColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_BUDGET_COST() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_BUDGET_COSTColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_BUDGET_COST' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_BUDGET_COSTColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_BUDGET_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_BUDGET_WORKColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_BUDGET_WORK' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_BUDGET_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_COST_CENTER() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_COST_CENTERColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_COST_CENTER' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_COST_CENTERColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property PROJ_NAME() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.PROJ_NAMEColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'PROJ_NAME' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.PROJ_NAMEColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property PROJ_OPT_CURRENCY_DIGITS() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_DIGITSColumn),Integer)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_DIGITS' in table 'ProjectResource' is DBN"& _ 
                                "ull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_DIGITSColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property PROJ_OPT_CURRENCY_POSITION() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_POSITIONColumn),Integer)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_POSITION' in table 'ProjectResource' is DBN"& _ 
                                "ull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_POSITIONColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property PROJ_OPT_CURRENCY_SYMBOL() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_SYMBOLColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_SYMBOL' in table 'ProjectResource' is DBNu"& _ 
                                "ll.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.PROJ_OPT_CURRENCY_SYMBOLColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_NOTES() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_NOTESColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_NOTES' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_NOTESColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property RES_COST_VAR() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableProjectResource.RES_COST_VARColumn),Double)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'RES_COST_VAR' in table 'ProjectResource' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProjectResource.RES_COST_VARColumn) = value
                End Set
            End Property
            
        End Class
        
    End Class
    
End Namespace
