Option Strict Off
Option Explicit On

Namespace ProjectWebSvc
Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectResourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableProjectResource As ProjectResourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_MATERIAL_LABEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_MATERIAL_LABELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_MATERIAL_LABEL' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_MATERIAL_LABELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_STD_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_STD_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_STD_RATE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_STD_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_STD_RATE_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_STD_RATE_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_STD_RATE_FMT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_STD_RATE_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_PEAK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_PEAKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_PEAK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_PEAKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_OVT_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_RATE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_OVT_RATE_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_RATE_FMTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_RATE_FMT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_RATE_FMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_COST_PER_USE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_COST_PER_USEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_COST_PER_USE' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_COST_PER_USEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ACT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ACT_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_OVT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_REM_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_REM_OVT_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_OVT_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_OVT_COST' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_OVT_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ACT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ACT_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACT_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACT_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACT_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_REM_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_REM_OVT_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REM_OVT_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REM_OVT_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REM_OVT_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_REG_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_REG_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_REG_WORK' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_REG_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ACCRUE_AT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACCRUE_ATColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACCRUE_AT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACCRUE_ATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_AVAIL_FROM() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_AVAIL_FROMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_AVAIL_FROM' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_AVAIL_FROMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_AVAIL_TO() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_AVAIL_TOColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_AVAIL_TO' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_AVAIL_TOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_MAX_UNITS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_MAX_UNITSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_MAX_UNITS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_MAX_UNITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_HAS_NOTES() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_HAS_NOTESColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_HAS_NOTES' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_HAS_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WRES_ACCOUNT() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.WRES_ACCOUNTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WRES_ACCOUNT' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.WRES_ACCOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WRES_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.WRES_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WRES_EMAIL' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.WRES_EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ASSN_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ASSN_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ASSN_START' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ASSN_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ASSN_FINISH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ASSN_FINISHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ASSN_FINISH' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ASSN_FINISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_ACWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_ACWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_ACWP' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_ACWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_BCWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_BCWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_BCWP' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_BCWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_BCWS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_BCWSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_BCWS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_BCWSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_PCT_WORK_COMPLETE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_PCT_WORK_COMPLETE' in table 'ProjectResource' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_PCT_WORK_COMPLETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_CAN_LEVEL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_CAN_LEVELColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_CAN_LEVEL' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_CAN_LEVELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_HAS_LINKED_FIELDS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_HAS_LINKED_FIELDS' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_HAS_LINKED_FIELDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RES_IS_OVERALLOCATED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES_IS_OVERALLOCATED' in table 'ProjectResource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjectResource.RES_IS_OVERALLOCATEDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
