Option Strict Off
Option Explicit On

Namespace SvcStatusing
Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_BUDGET_WORK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_BUDGET_WORKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BUDGET_WORK' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_BUDGET_WORKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_BUDGET_COST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_BUDGET_COSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_BUDGET_COST' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_BUDGET_COSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_CONTOUR_DATA() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_CONTOUR_DATA' in table 'Assignments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_CONTOUR_DATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_DELEG_PENDING() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_DELEG_PENDINGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_DELEG_PENDING' in table 'Assignments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_DELEG_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_TASK_MANAGEMENT_FLAGS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_TASK_MANAGEMENT_FLAGSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_TASK_MANAGEMENT_FLAGS' in table 'Assignments' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_TASK_MANAGEMENT_FLAGSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_UPDATE_TRACKING_MODE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_UPDATE_TRACKING_MODE' in table 'Assignments' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_UPDATE_TRACKING_MODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_PCT_WORK_COMPLETE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_PCT_WORK_COMPLETE' in table 'Assignments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_PCT_WORK_COMPLETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_SEND_UPDATE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_SEND_UPDATE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_SEND_UPDATE_DATE' in table 'Assignments' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_SEND_UPDATE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_DELETED_IN_PROJ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_DELETED_IN_PROJ' in table 'Assignments' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_DELETED_IN_PROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_RESPONSE_PENDING() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_RESPONSE_PENDINGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_RESPONSE_PENDING' in table 'Assignments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_RESPONSE_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_ACTUALS_PENDING() As Byte
            Get
                Return CType(Me(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn),Byte)
            End Get
            Set
                Me(Me.tableAssignments.WASSN_ACTUALS_PENDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_SEND_UPDATE_NEEDED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_SEND_UPDATE_NEEDED' in table 'Assignments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_SEND_UPDATE_NEEDEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_UPDATE_CONFLICT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_UPDATE_CONFLICT' in table 'Assignments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_UPDATE_CONFLICTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_REMOVED_BY_RES() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_REMOVED_BY_RESColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_REMOVED_BY_RES' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_REMOVED_BY_RESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WASSN_LOCKDOWN_BY_MANAGER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.WASSN_LOCKDOWN_BY_MANAGERColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WASSN_LOCKDOWN_BY_MANAGER' in table 'Assignments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.WASSN_LOCKDOWN_BY_MANAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_IS_CONFIRMED1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_IS_CONFIRMED1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_IS_CONFIRMED1' in table 'Assignments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_IS_CONFIRMED1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_SYS_IGNORE_RES_CAL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignments.ASSN_SYS_IGNORE_RES_CALColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASSN_SYS_IGNORE_RES_CAL' in table 'Assignments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignments.ASSN_SYS_IGNORE_RES_CALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASSN_UID() As System.Guid
            Get
                Dim value As Object = Me(Me.tableAssignments.ASSN_UIDColumn)
                If (Nothing Is value) Then
                    Return CType(Nothing,Guid)
                Else
                    Return CType(value,Guid)
                End If
            End Get
            Set
                Me(Me.tableAssignments.ASSN_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_UID() As System.Guid
            Get
                Dim value As Object = Me(Me.tableAssignments.PROJ_UIDColumn)
                If (Nothing Is value) Then
                    Return CType(Nothing,Guid)
                Else
                    Return CType(value,Guid)
                End If
            End Get
            Set
                Me(Me.tableAssignments.PROJ_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROJ_TYPE() As Integer
            Get
                Return CType(Me(Me.tableAssignments.PROJ_TYPEColumn),Integer)
            End Get
            Set
                Me(Me.tableAssignments.PROJ_TYPEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
