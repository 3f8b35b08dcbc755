Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SvcStatusing
    
    Partial Public Class ProjectDataSet
        Inherits System.Data.DataSet
        
        Partial Public Class TaskRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' DebuggerNonUserCode makes the debugger treat these accessors as outside the user's
            ''' code when Just My Code is on, so stepping into a property goes past its body.
            ''' GeneratedCode marks the member as tool output for code analysis.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_ACT_COST() As Double
                Get
                    ' Reading goes through the row indexer with the column object taken from
                    ' tableTask, so no lookup by column name happens. The value comes from the
                    ' row's default version, which is the proposed value while an edit opened with
                    ' BeginEdit is still pending.
                    Try 
                        ' The row indexer returns DBNull.Value for an empty column, not Nothing.
                        ' Converting DBNull to Double throws InvalidCastException, and that
                        ' failure is the only empty-column check this getter performs. A stored
                        ' number, including 0, returns normally.
                        Return CType(Me(Me.tableTask.TASK_ACT_COSTColumn),Double)
                    Catch e As System.InvalidCastException
                        ' The original cast failure is kept as the inner exception, so the caller
                        ' sees the column and table by name while the conversion detail stays on
                        ' InnerException. Any InvalidCastException from the conversion lands here,
                        ' and the message always reports DBNull.
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_ACT_COST' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The parameter is a non-nullable Double, so this setter always stores a
                    ' number. Writing 0 fills the column, which is not the same as leaving it
                    ' empty, and the column cannot be emptied through this property. Assigning
                    ' through the indexer raises the table's ColumnChanging and ColumnChanged
                    ' events. It also moves a row that is attached and Unchanged to the Modified
                    ' state.
                    Me(Me.tableTask.TASK_ACT_COSTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' TASK_ACT_OVT_COST follows the same read and write pattern as TASK_ACT_COST. The
            ''' getter converts the stored Object to Double, and the setter writes the boxed Double
            ''' back through the DataColumn held by the Task table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_ACT_OVT_COST() As Double
                Get
                    ' Only InvalidCastException is caught. A DeletedRowInaccessibleException from
                    ' reading a deleted row, or any other exception the indexer raises, reaches
                    ' the caller unwrapped rather than as StrongTypingException.
                    Try 
                        ' CType on an Object goes through the Visual Basic runtime conversion.
                        ' That conversion unboxes a stored Double directly and fails with
                        ' InvalidCastException when it meets DBNull.
                        Return CType(Me(Me.tableTask.TASK_ACT_OVT_COSTColumn),Double)
                    Catch e As System.InvalidCastException
                        ' The getter offers no default for an empty overtime cost, so a caller
                        ' that wants to avoid this exception has to test the column for DBNull
                        ' before reading.
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_ACT_OVT_COST' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' A row that is still in the Added state stays Added after this write. Inside
                    ' a BeginEdit block the value is held as the proposed version until EndEdit or
                    ' CancelEdit.
                    Me(Me.tableTask.TASK_ACT_OVT_COSTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Remaining cost is read and written the same way as the actual cost columns. The
            ''' getter returns the stored Double exactly, with no rounding applied.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_REM_COST() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_REM_COSTColumn),Double)
                    Catch e As System.InvalidCastException
                        ' The column and table names in this message are fixed text. Renaming the
                        ' column in the table would not change what the message reports.
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_REM_COST' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' When constraints are enforced and no edit is open, the assignment is checked
                    ' at once against any constraint the table places on this column. A violation
                    ' throws before the value is kept.
                    Me(Me.tableTask.TASK_REM_COSTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Remaining overtime cost is its own column. This property neither reads nor updates
            ''' TASK_ACT_OVT_COST or TASK_REM_COST.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_REM_OVT_COST() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_REM_OVT_COSTColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_REM_OVT_COST' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Writing a cost here changes only this column. No other cost, work or earned
                    ' value column on the row is recalculated by this property.
                    Me(Me.tableTask.TASK_REM_OVT_COSTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Percent complete is a whole number. Under Option Strict Off, a caller that passes a
            ''' Double has it narrowed at the call with round-half-to-even, so 50.5 becomes 50 and
            ''' 49.5 also becomes 50.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_PHY_PCT_COMP() As Integer
                Get
                    Try 
                        ' The setter accepts any Integer and checks no range, so TASK_PHY_PCT_COMP
                        ' is stored exactly as given.
                        Return CType(Me(Me.tableTask.TASK_PHY_PCT_COMPColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_PHY_PCT_COMP' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The DataColumn makes the final type check on assignment. It throws
                    ' ArgumentException if the value cannot be stored in the column's DataType.
                    Me(Me.tableTask.TASK_PHY_PCT_COMPColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The earned value method is kept as a bare Integer code. This class does not map it
            ''' to names and does not limit it to any set of values.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_EVMETHOD() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_EVMETHODColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_EVMETHOD' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_EVMETHODColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Outline level is an Integer held apart from TASK_OUTLINE_NUM. Setting one does not
            ''' update the other, so keeping the two consistent is up to the caller.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_OUTLINE_LEVEL() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_OUTLINE_LEVELColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_OUTLINE_LEVEL' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_OUTLINE_LEVELColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The outline number is text rather than a number. It is returned and stored exactly
            ''' as a String, and its parts are never parsed.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_OUTLINE_NUM() As String
                Get
                    Try 
                        ' Only DBNull makes this getter throw. An empty string is a stored value
                        ' and comes back as is, so "" and an empty column are two distinct states
                        ' for TASK_OUTLINE_NUM.
                        Return CType(Me(Me.tableTask.TASK_OUTLINE_NUMColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_OUTLINE_NUM' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' If the column has a MaxLength set, assigning a longer String makes the
                    ' DataColumn throw ArgumentException instead of cutting the text short.
                    Me(Me.tableTask.TASK_OUTLINE_NUMColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The calendar identifier is read and written as a System.Guid. No lookup of the
            ''' calendar it refers to happens here.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_CAL_UID() As System.Guid
                Get
                    Try 
                        ' Guid is a structure, so DBNull cannot become a Guid. The cast throws
                        ' InvalidCastException here just as the numeric getters do.
                        Return CType(Me(Me.tableTask.TASK_CAL_UIDColumn),System.Guid)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_CAL_UID' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' A Guid argument always carries a value, so this setter fills the column and
                    ' can never leave TASK_CAL_UID empty.
                    Me(Me.tableTask.TASK_CAL_UIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' TASK_START_DATE pairs with TASK_START_VAR and TASK_FINISH_DATE, but each property
            ''' touches only its own column. Nothing here checks that the start comes before the
            ''' finish.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_START_DATE() As Date
                Get
                    Try 
                        ' Date has no empty value either, so a missing start date shows up only as
                        ' StrongTypingException. Callers that allow an empty date must test the
                        ' column before reading this property.
                        Return CType(Me(Me.tableTask.TASK_START_DATEColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_START_DATE' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The Date is stored as passed, with its Kind and time of day. This setter
                    ' does no conversion to or from local time.
                    Me(Me.tableTask.TASK_START_DATEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The start variance is a signed Integer. It is stored as given and is never
            ''' recomputed from TASK_START_DATE or from TB_START.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_START_VAR() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_START_VARColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_START_VAR' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_START_VARColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' As with the start date, a finish date earlier than TASK_START_DATE is accepted. The
            ''' setter compares nothing against the other columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_FINISH_DATE() As Date
                Get
                    Try 
                        ' Same empty-column rule as TASK_START_DATE: the finish date has no empty
                        ' Date value to fall back on.
                        Return CType(Me(Me.tableTask.TASK_FINISH_DATEColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_FINISH_DATE' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_FINISH_DATEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Finish variance works like TASK_START_VAR: it is a signed Integer, stored as given,
            ''' and not derived here from any date column.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_FINISH_VAR() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_FINISH_VARColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_FINISH_VAR' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_FINISH_VARColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Resume and stop dates are both Date properties with no empty value. A task that was
            ''' never stopped or resumed can be recognised only by testing these columns for DBNull
            ''' before reading.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_RESUME_DATE() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_RESUME_DATEColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_RESUME_DATE' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_RESUME_DATEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The stop date is independent of TASK_RESUME_DATE. Storing a stop date later than the
            ''' resume date is not rejected here.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_STOP_DATE() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_STOP_DATEColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_STOP_DATE' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_STOP_DATEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The preleveled start and finish are two independent Date columns. Writing one leaves
            ''' the other and TASK_START_DATE unchanged.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_PRELEVELED_START() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_PRELEVELED_STARTColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_PRELEVELED_START' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_PRELEVELED_STARTColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_PRELEVELED_FINISH() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_PRELEVELED_FINISHColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_PRELEVELED_FINISH' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_PRELEVELED_FINISHColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The early and late start and finish dates are four separate Date columns. No
            ''' property here derives one from another or from the slack columns, so
            ''' TASK_TOTAL_SLACK is not recomputed when they change.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_EARLY_START() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_EARLY_STARTColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_EARLY_START' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_EARLY_STARTColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_EARLY_FINISH() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_EARLY_FINISHColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_EARLY_FINISH' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_EARLY_FINISHColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Late start follows the same empty-column rule as the early dates. It throws
            ''' StrongTypingException on DBNull instead of falling back to another date.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_LATE_START() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_LATE_STARTColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_LATE_START' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_LATE_STARTColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_LATE_FINISH() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_LATE_FINISHColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_LATE_FINISH' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_LATE_FINISHColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The TB_ columns are read under the same DBNull rule as the TASK_ columns. Nothing in
            ''' these properties links TB_START to TASK_START_DATE or TASK_START_VAR.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TB_START() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TB_STARTColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TB_START' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TB_STARTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' TB_FINISH is stored apart from TB_START and TB_DUR. Changing the finish does not
            ''' adjust the duration, and changing the duration does not adjust the finish.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TB_FINISH() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TB_FINISHColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TB_FINISH' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TB_FINISHColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' TB_COST is a Double, like the task cost columns, so sums carry binary floating point
            ''' rounding. For example, 0.1 plus 0.2 gives 0.30000000000000004 rather than an exact
            ''' decimal amount.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TB_COST() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TB_COSTColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TB_COST' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TB_COSTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Work is stored as a Double, while TB_DUR is an Integer. The two use different types,
            ''' and no unit conversion between them happens here.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TB_WORK() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TB_WORKColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TB_WORK' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TB_WORKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TB_DUR() As Integer
                Get
                    Try 
                        ' TB_DUR is read as an Integer, so an empty column throws here instead of
                        ' reading as a zero duration.
                        Return CType(Me(Me.tableTask.TB_DURColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TB_DUR' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The setter takes an Integer, so a fractional duration has to be resolved
                    ' before the call. Under Option Strict Off, a Double argument is narrowed with
                    ' round-half-to-even.
                    Me(Me.tableTask.TB_DURColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The duration format is the only Short column in this class. Its value is kept as a
            ''' bare number and is not applied to TB_DUR by any code here.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TB_DUR_FMT() As Short
                Get
                    Try 
                        ' The column is read back as a Short, range -32768 to 32767. A caller
                        ' under Option Strict Off can pass an Integer such as 40000, which does
                        ' not fit and is rejected when it is narrowed at the call.
                        Return CType(Me(Me.tableTask.TB_DUR_FMTColumn),Short)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TB_DUR_FMT' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The setter parameter is a Short, so the value already lies within the Short
                    ' range when it reaches the column.
                    Me(Me.tableTask.TB_DUR_FMTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' TASK_BCWS, TASK_BCWP and TASK_ACWP are three independent Double columns. No property
            ''' here computes one from another or derives a variance from them, so each has to be
            ''' set on its own.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_BCWS() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_BCWSColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_BCWS' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_BCWSColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A stored value of 0 is returned as 0 and is distinct from an empty column, which
            ''' throws instead.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_BCWP() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_BCWPColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_BCWP' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableTask.TASK_BCWPColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_ACWP() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableTask.TASK_ACWPColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_ACWP' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Setting TASK_ACWP does not touch TASK_ACT_COST, even though both hold Double
                    ' cost figures. Each property writes only its own column.
                    Me(Me.tableTask.TASK_ACWPColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_FREE_SLACK() As Integer
                Get
                    Try 
                        ' Slack is a signed Integer, so a negative value is stored and returned
                        ' unchanged. Only an empty column makes the getter throw.
                        Return CType(Me(Me.tableTask.TASK_FREE_SLACKColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_FREE_SLACK' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' No check ties free slack to total slack. Storing a free slack larger than
                    ' TASK_TOTAL_SLACK is accepted.
                    Me(Me.tableTask.TASK_FREE_SLACKColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_TOTAL_SLACK() As Integer
                Get
                    Try 
                        ' Same rule as TASK_FREE_SLACK: negative values pass through, and only
                        ' DBNull raises StrongTypingException.
                        Return CType(Me(Me.tableTask.TASK_TOTAL_SLACKColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_TOTAL_SLACK' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Total slack is not derived from the early and late dates on this row. The
                    ' value written here is kept as given.
                    Me(Me.tableTask.TASK_TOTAL_SLACKColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The linked-fields flag is stored as a Boolean, and nothing in this property reacts
            ''' when it changes.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_HAS_LINKED_FIELDS() As Boolean
                Get
                    Try 
                        ' False is a stored value, so an empty column is a separate state. Reading
                        ' TASK_HAS_LINKED_FIELDS on an empty column throws rather than returning
                        ' False.
                        Return CType(Me(Me.tableTask.TASK_HAS_LINKED_FIELDSColumn),Boolean)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_HAS_LINKED_FIELDS' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Under Option Strict Off, a caller that passes an Integer has it converted at
                    ' the call: any nonzero value such as 2 or -1 becomes True, and 0 becomes
                    ' False.
                    Me(Me.tableTask.TASK_HAS_LINKED_FIELDSColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The WBS code is free text held apart from TASK_OUTLINE_NUM. The two are not compared
            ''' or kept in step here.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property TASK_WBS() As String
                Get
                    Try 
                        ' As with TASK_OUTLINE_NUM, an empty string is returned normally. Only an
                        ' empty column raises StrongTypingException.
                        Return CType(Me(Me.tableTask.TASK_WBSColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'TASK_WBS' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' A String argument of Nothing is passed to the indexer unchanged. This
                    ' property does not turn it into DBNull itself.
                    Me(Me.tableTask.TASK_WBSColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' AddPosition and AddAfterTaskUID are plain columns on the row. This class only stores
            ''' them, and nothing here uses them to place or reorder the row within the table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property AddPosition() As Integer
                Get
                    Try 
                        ' As with the other Integer columns, an unset AddPosition throws on read
                        ' instead of yielding 0.
                        Return CType(Me(Me.tableTask.AddPositionColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'AddPosition' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Any Integer, including a negative one, is stored. No bound is checked
                    ' against the number of rows in the table.
                    Me(Me.tableTask.AddPositionColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' AddAfterTaskUID is read with the same unboxing as the other Guid column. A stored
            ''' Guid comes back as is, and only DBNull throws.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property AddAfterTaskUID() As System.Guid
                Get
                    Try 
                        ' As with TASK_CAL_UID, a row on which AddAfterTaskUID was never filled
                        ' throws on read. Callers must test the column before using this value.
                        Return CType(Me(Me.tableTask.AddAfterTaskUIDColumn),System.Guid)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'AddAfterTaskUID' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The setter itself does not look for a task with this identifier. It only
                    ' stores the Guid in the column.
                    Me(Me.tableTask.AddAfterTaskUIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' DurationType is kept as a bare Integer code, separate from TB_DUR and TB_DUR_FMT.
            ''' This property does not interpret it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property DurationType() As Integer
                Get
                    Try 
                        ' As with the other Integer columns, an unset DurationType throws on read
                        ' instead of yielding 0.
                        Return CType(Me(Me.tableTask.DurationTypeColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'DurationType' in table 'Task' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Like every other setter in TaskRow, this write goes through the row indexer.
                    ' The same column events, row state change and DataColumn type check therefore
                    ' apply.
                    Me(Me.tableTask.DurationTypeColumn) = value
                End Set
            End Property
            
        End Class
        
    End Class
    
End Namespace
