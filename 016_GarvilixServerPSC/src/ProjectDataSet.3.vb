' Gives each row of the Task table typed read and write access to its cells, with one property per
' column, all built the same way. A getter indexes the row with a column object taken from the
' row's tableTask field and converts the boxed cell with CType. It turns an InvalidCastException,
' which is what a DBNull cell produces, into a StrongTypingException that carries the original as
' InnerException. A setter hands the value to the DataRow indexer, so System.Data handles column
' type checks, the ColumnChanging and ColumnChanged events, and row-state tracking. No property
' keeps state of its own: every value lives in the row, so these properties and the plain indexer
' always see the same data. tableTask must refer to the owning table before any property is used,
' or the member access fails with NullReferenceException.
Option Strict Off
Option Explicit On

Partial Public Class ProjectDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TaskRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Reads or writes the TB_WORK cell as a Double. A stored 37.5 comes back as 37.5. An empty
        ''' (DBNull) cell raises StrongTypingException instead of returning 0, so callers that allow
        ''' empty cells should check IsNull on the column first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TB_WORK() As Double
            Get
                ' Only InvalidCastException is caught here. A DeletedRowInaccessibleException from
                ' reading a deleted row, or any other error from the indexer, reaches the caller
                ' unwrapped.
                Try 
                    ' Indexing by the DataColumn object avoids a lookup by column name. It reads
                    ' the row's Default version, which is the Proposed value while an edit is
                    ' open. CType from Object goes through the Visual Basic runtime conversion,
                    ' which throws InvalidCastException for DBNull.Value.
                    Return CType(Me(Me.tableTask.TB_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    ' The caught exception becomes InnerException, so the runtime's own conversion
                    ' message stays reachable from whoever catches StrongTypingException.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TB_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                ' The indexer converts the value to the column's DataType, fires ColumnChanging
                ' and then ColumnChanged, and, outside an open BeginEdit, marks an Unchanged row
                ' as Modified at once. Because value is a Double, this setter can never put DBNull
                ' back into the cell.
                Me(Me.tableTask.TB_WORKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TB_DUR as an Integer. A stored 480 reads back as 480. Nothing here scales or
        ''' interprets the number, and TB_DUR_FMT is neither read nor changed when this cell is
        ''' written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TB_DUR() As Integer
            Get
                Try 
                    ' The runtime ToInteger conversion returns the boxed Int32 unchanged. For
                    ' DBNull.Value it throws InvalidCastException, which the Catch rewraps.
                    Return CType(Me(Me.tableTask.TB_DURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TB_DUR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                ' value is a plain Integer, so any number from Integer.MinValue to
                ' Integer.MaxValue can be written, but an empty cell cannot.
                Me(Me.tableTask.TB_DURColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads TB_DUR_FMT as a Short (Int16), so readings lie between -32768 and 32767. A stored
        ''' 7 comes back as 7.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TB_DUR_FMT() As Short
            Get
                Try 
                    ' The conversion targets Int16 to match this property's declared type. As with
                    ' the other getters, only the InvalidCastException from a DBNull cell is
                    ' translated.
                    Return CType(Me(Me.tableTask.TB_DUR_FMTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TB_DUR_FMT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing a Short boxes an Int16 into the cell, which the getter's CType reads
                ' back without any change in value.
                Me(Me.tableTask.TB_DUR_FMTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_BCWS as a Double, with the same read and write path as TB_WORK. A stored
        ''' 1200.0 reads back as 1200.0, and an empty cell throws StrongTypingException with the
        ''' cast error inside it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_BCWS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_BCWSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    ' The message names both the column and the table, so a failure can be traced
                    ' to its cell without a stack trace.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_BCWS' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_BCWSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_BCWP as a Double. The getter never falls back to a default, so code that
        ''' reads many rows where this cell may be empty needs an IsNull check, or it stops at the
        ''' first such row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_BCWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_BCWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_BCWP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_BCWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_ACWP() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_ACWPColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_ACWP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_ACWPColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_FREE_SLACK as an Integer. Negative values pass through unchanged in both
        ''' directions: -960 written reads back as -960.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_FREE_SLACK() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_FREE_SLACKColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_FREE_SLACK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_FREE_SLACKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_TOTAL_SLACK as an Integer. It is read and written independently of
        ''' TASK_FREE_SLACK, and nothing in this class keeps the two consistent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_TOTAL_SLACK() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_TOTAL_SLACKColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_TOTAL_SLACK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_TOTAL_SLACKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_HAS_LINKED_FIELDS as a Boolean. A DBNull cell is not read as False; it raises
        ''' StrongTypingException, so "empty" and False stay distinct states.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_HAS_LINKED_FIELDS() As Boolean
            Get
                Try 
                    ' The runtime ToBoolean conversion rejects DBNull.Value with
                    ' InvalidCastException. Nothing, by contrast, would convert to False.
                    Return CType(Me(Me.tableTask.TASK_HAS_LINKED_FIELDSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    ' The & _ only splits the literal across lines. The constant is joined at
                    ' compile time into the same message form the other properties use.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_HAS_LINKED_FIELDS' in table 'Task' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_HAS_LINKED_FIELDSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_WBS as a String and returns the stored text exactly as it is, with no
        ''' trimming or parsing. Only a DBNull cell raises StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_WBS() As String
            Get
                Try 
                    ' CType to String uses the runtime ToString conversion, which throws
                    ' InvalidCastException for DBNull.Value rather than returning Nothing.
                    Return CType(Me(Me.tableTask.TASK_WBSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_WBS' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_WBSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds AddPosition as an Integer. The property only stores the number; nothing here
        ''' reorders rows or looks at AddAfterTaskUID when it changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddPosition() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.AddPositionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddPosition' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.AddPositionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds AddAfterTaskUID as a Guid. Guid has no Visual Basic runtime conversion, so CType
        ''' here is an unboxing that needs the cell to hold a boxed Guid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddAfterTaskUID() As Global.System.Guid
            Get
                Try 
                    ' Unboxing DBNull.Value to Guid fails with InvalidCastException, which the
                    ' Catch rewraps like every other getter does.
                    Return CType(Me(Me.tableTask.AddAfterTaskUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddAfterTaskUID' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Guid structure is boxed into the cell. No lookup checks that a row with this
                ' id exists anywhere in the data set.
                Me(Me.tableTask.AddAfterTaskUIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds DurationType as an Integer, with no range check: any Integer the caller writes is
        ''' accepted, and the same value is returned on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DurationType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.DurationTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DurationType' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.DurationTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds WOBJ_DOC_REF_CNT as an Integer. A stored 3 reads back as 3. The count is only
        ''' stored; nothing here increments it or keeps it in step with other rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_DOC_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.WOBJ_DOC_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_DOC_REF_CNT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.WOBJ_DOC_REF_CNTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds WOBJ_ISSUE_REF_CNT as an Integer, separate from the other WOBJ_*_REF_CNT cells.
        ''' Writing one leaves the others untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_ISSUE_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.WOBJ_ISSUE_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_ISSUE_REF_CNT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.WOBJ_ISSUE_REF_CNTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds WOBJ_RISK_REF_CNT as an Integer. An empty cell throws on read just like its
        ''' sibling counts, so a total over the four needs each one checked for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_RISK_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.WOBJ_RISK_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_RISK_REF_CNT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.WOBJ_RISK_REF_CNTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds WOBJ_OTHER_REF_CNT as an Integer. It is the last of the four WOBJ_*_REF_CNT counts
        ''' and follows the same read and write rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOBJ_OTHER_REF_CNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.WOBJ_OTHER_REF_CNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOBJ_OTHER_REF_CNT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.WOBJ_OTHER_REF_CNTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds CREATED_DATE as a Date (DateTime), returned as stored. This code does no time zone
        ''' or Kind conversion, and an empty cell throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CREATED_DATE() As Date
            Get
                Try 
                    ' The runtime ToDate conversion returns a boxed DateTime unchanged and throws
                    ' InvalidCastException on DBNull.Value.
                    Return CType(Me(Me.tableTask.CREATED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CREATED_DATE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter passes the DateTime to the indexer as given. Nothing here changes its
                ' Kind or its time of day.
                Me(Me.tableTask.CREATED_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds MOD_DATE as a separate Date cell. Writing CREATED_DATE or any other property does
        ''' not touch it, so callers must set it themselves when they want it updated.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MOD_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.MOD_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MOD_DATE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.MOD_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds PROJ_NAME as a String on each task row. Every row keeps its own copy, so changing
        ''' it on one row leaves the others as they were.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.PROJ_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_NAME' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.PROJ_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds PROJ_TYPE as an Integer, stored and returned as given, with no mapping to named
        ''' values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.PROJ_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_TYPE' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.PROJ_TYPEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds PROJ_OPT_CURRENCY_DIGITS as an Integer. A stored 2 reads back as 2. No value in
        ''' this class is rounded or formatted with it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_DIGITS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.PROJ_OPT_CURRENCY_DIGITSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The split literal joins into one message at compile time. The break falls
                    ' inside the word, and the text still reads whole.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_DIGITS' in table 'Task' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.PROJ_OPT_CURRENCY_DIGITSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds PROJ_OPT_CURRENCY_POSITION as an Integer, stored and read without interpretation.
        ''' Formatting with it, if any, happens outside this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_POSITION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.PROJ_OPT_CURRENCY_POSITIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_POSITION' in table 'Task' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.PROJ_OPT_CURRENCY_POSITIONColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds PROJ_OPT_CURRENCY_SYMBOL as a String and returns it unchanged. It is never
        ''' combined with the Double cost cells here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROJ_OPT_CURRENCY_SYMBOL() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.PROJ_OPT_CURRENCY_SYMBOLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_CURRENCY_SYMBOL' in table 'Task' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.PROJ_OPT_CURRENCY_SYMBOLColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_EXT_PROJ_UID as a Guid. Like AddAfterTaskUID, it reads by unboxing, so the
        ''' cell must hold a boxed Guid and DBNull throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_EXT_PROJ_UID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_EXT_PROJ_UIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_EXT_PROJ_UID' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_EXT_PROJ_UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_BUDGET_COST as a Double. A value such as 2500.75 is stored and returned
        ''' exactly as written, without rounding to PROJ_OPT_CURRENCY_DIGITS.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_BUDGET_COST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_BUDGET_COSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_BUDGET_COST' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_BUDGET_COSTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_IS_NULL as a Boolean. Its stored True or False is independent of whether the
        ''' cell itself is DBNull: both Boolean values read back, and an empty cell throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_NULL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_NULLColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_NULL' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_NULLColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_BUDGET_WORK as a Double, independent of TB_WORK and TASK_BUDGET_COST. Writing
        ''' one never recalculates the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_BUDGET_WORK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_BUDGET_WORKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_BUDGET_WORK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_BUDGET_WORKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_CONTACT as a String, returned as stored. Only DBNull triggers
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CONTACT() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_CONTACTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CONTACT' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_CONTACTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_COST_VAR as a Double. Negative values such as -150.0 round-trip unchanged,
        ''' and nothing derives this value from the other cost cells.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_COST_VAR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_COST_VARColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_COST_VAR' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_COST_VARColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_CPI as a Double stored as given. A value like 0.85 reads back as 0.85,
        ''' because no computation from other cells happens in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CPI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_CPIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CPI' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_CPIColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_CV as a Double, written and read on its own. It is not kept equal to
        ''' TASK_COST_VAR or derived from the TASK_BCWP and TASK_ACWP cells.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_CV() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_CVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_CV' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_CVColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TaskCVP as an Integer. Reading a Double-like value is not involved: the cell holds
        ''' an Int32, and a stored -12 reads back as -12.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskCVP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TaskCVPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaskCVP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TaskCVPColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_START_SLACK as an Integer. Negative numbers are kept as they are, and
        ''' TASK_FINISH_SLACK is not updated alongside it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_START_SLACK() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_START_SLACKColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_START_SLACK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_START_SLACKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_FINISH_SLACK as an Integer with the same rules as TASK_START_SLACK. It is
        ''' independent of both the free and total slack cells.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_FINISH_SLACK() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_FINISH_SLACKColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_FINISH_SLACK' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_FINISH_SLACKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_HYPERLINK_FRIENDLY_NAME as a String, stored and read as plain text. It is not
        ''' checked against the address cells.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_HYPERLINK_FRIENDLY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_HYPERLINK_FRIENDLY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The continuation joins the two literals at compile time. The space at the
                    ' start of the second piece keeps "is DBNull." correctly spaced.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_HYPERLINK_FRIENDLY_NAME' in table 'Task' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_HYPERLINK_FRIENDLY_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_HYPERLINK_ADDRESS as a String. The text is not parsed or validated as an
        ''' address here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_HYPERLINK_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_HYPERLINK_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The break falls inside "DBNull"; the joined constant reads the same as the
                    ' single-line messages.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_HYPERLINK_ADDRESS' in table 'Task' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_HYPERLINK_ADDRESSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_HYPERLINK_SUB_ADDRESS as a String, read and written independently of
        ''' TASK_HYPERLINK_ADDRESS.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_HYPERLINK_SUB_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_HYPERLINK_SUB_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_HYPERLINK_SUB_ADDRESS' in table 'Task' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_HYPERLINK_SUB_ADDRESSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_IS_ROLLED_UP as a Boolean. Setting it changes only this cell and does not
        ''' touch any other row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_IS_ROLLED_UP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_IS_ROLLED_UPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_IS_ROLLED_UP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_IS_ROLLED_UPColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_NOTES as a String of any length the column allows, returned without trimming.
        ''' An empty cell throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_NOTES' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_NOTESColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_SPI as a Double stored as given. A value such as 1.1 reads back as 1.1, and
        ''' nothing here divides other cells to produce it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_SPI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_SPIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_SPI' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_SPIColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TASK_SV as a Double. Positive and negative values round-trip unchanged, and it is
        ''' not recalculated when TASK_BCWS or TASK_BCWP change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TASK_SV() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTask.TASK_SVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TASK_SV' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TASK_SVColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds TaskSVP as an Integer, following the same pattern as TaskCVP. This is the last
        ''' typed property of TaskRow here; like every other getter, it rethrows a DBNull read as
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskSVP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.TaskSVPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaskSVP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.TaskSVPColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
