' Exposes typed properties on the Project row of a strongly typed DataSet. Each property maps one
' column of the Project table to an Integer, Short, Boolean, Date, Guid or String. Every getter
' reads the boxed cell through the row's indexer, using the column object held by the owning
' table, and converts it with CType. An InvalidCastException from that read, which is what a
' DBNull cell produces, becomes a StrongTypingException. Every setter writes the value straight
' back through the same indexer, so DataRow handles change tracking, column events and constraint
' checks. The getters have no null path, so a caller must confirm that a column holds a value
' before reading it.
Imports Garvilix.Interfaces

Partial Public Class ProjectDataSet
    Inherits DataSet

    Partial Public Class ProjectRow
        Inherits DataRow

        ''' <summary>
        ''' Makes the debugger step over this accessor when Just My Code is on. The same attribute
        ''' is on every property here and has no effect at run time.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property WPROJ_TRACKING_METHOD() As Integer
            Get
                ' The Try covers only the read and the conversion. Exceptions from the indexer
                ' other than InvalidCastException pass through unchanged, for example an
                ' ArgumentException for a column from another table.
                Try 
                    ' Indexing by the DataColumn object avoids a lookup by name. CType converts
                    ' the boxed cell, so a stored 3 comes back as 3, while DBNull.Value fails the
                    ' conversion and goes to the Catch below.
                    Return CType(Me(Me.tableProject.WPROJ_TRACKING_METHODColumn),Integer)
                Catch e As InvalidCastException
                    ' The original InvalidCastException is passed as the inner exception, so a
                    ' caller that catches StrongTypingException can still see the failed
                    ' conversion.
                    Throw New StrongTypingException("The value for column 'WPROJ_TRACKING_METHOD' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the indexer raises ColumnChanging and ColumnChanged. Outside a
                ' BeginEdit/EndEdit pair it also moves an Unchanged row to Modified. An Integer
                ' cannot hold null, so Nothing arrives as 0 and this setter can never store
                ' DBNull.
                Me(Me.tableProject.WPROJ_TRACKING_METHODColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A read of an empty cell throws instead of returning 0, so code that wants a default must
        ''' test the cell for DBNull before using this property.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_DUR_ENTRY_FMT() As Integer
            Get
                Try 
                    ' For Integer, CType from Object is a VB run-time conversion rather than a
                    ' plain unbox, so a boxed Short or an in-range Long is also accepted. An
                    ' out-of-range Long raises OverflowException, which this Catch does not
                    ' handle.
                    Return CType(Me(Me.tableProject.PROJ_OPT_DUR_ENTRY_FMTColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_DUR_ENTRY_FMT' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DUR_ENTRY_FMTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date is a value type, so the getter has no Nothing result to fall back on, and an empty
        ''' cell always ends as a StrongTypingException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_INFO_FINISH_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_FINISH_DATEColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_INFO_FINISH_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning Nothing to this property stores the default Date value, not DBNull,
                ' because VB turns Nothing into the type's default before the setter runs.
                Me(Me.tableProject.PROJ_INFO_FINISH_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' VB's Boolean conversion accepts a boxed number as well, so 0 gives False and 5 gives
        ''' True. DBNull still throws and is rewrapped.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_HONOR_CONSTRAINTS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_HONOR_CONSTRAINTSColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_HONOR_CONSTRAINTS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                ' Setting False writes a real False, which is distinct from DBNull. Once it is
                ' written, later reads succeed even if the cell started empty.
                Me(Me.tableProject.PROJ_OPT_HONOR_CONSTRAINTSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This setter writes only its own column and leaves every other column of the row as it
        ''' was.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_MULT_CRITICAL_PATHS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MULT_CRITICAL_PATHSColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_MULT_CRITICAL_PATHS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MULT_CRITICAL_PATHSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter yields only True or False, and nothing in this class gives either value a
        ''' further meaning.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_INFO_SCHED_FROM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_SCHED_FROMColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_INFO_SCHED_FROM' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_SCHED_FROMColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' On a newly created row the cell holds the column's DefaultValue, which is DBNull unless
        ''' the column sets one. Reading this property before setting it therefore throws in that
        ''' case.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_SPLIT_IN_PROGRESS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_SPLIT_IN_PROGRESSColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_SPLIT_IN_PROGRESS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_SPLIT_IN_PROGRESSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Catch message hard-codes the column and table names. If the column is renamed in the
        ''' schema, this text must be edited to match.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_SPREAD_ACT_COSTS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_SPREAD_ACT_COSTSColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_SPREAD_ACT_COSTS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_SPREAD_ACT_COSTSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' On a row whose state is Deleted, the indexer throws DeletedRowInaccessibleException
        ''' before any conversion runs, and this Catch does not handle it.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_SPREAD_PCT_COMP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_SPREAD_PCT_COMPColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_SPREAD_PCT_COMP' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_SPREAD_PCT_COMPColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' VB's Date conversion also accepts a text cell it can parse. DBNull, or text that cannot
        ''' be parsed, ends as a StrongTypingException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_INFO_START_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_START_DATEColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_INFO_START_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_START_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The start, finish and status dates sit in separate columns, and no ordering between them
        ''' is checked here, so a caller needing an order must enforce it.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_INFO_STATUS_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_INFO_STATUS_DATEColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_INFO_STATUS_DATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_INFO_STATUS_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, a cell holding True returns True. A cell never set on a freshly added row
        ''' holds DBNull and throws a StrongTypingException that wraps the cast failure.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_TASK_UPDATES_RES() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_TASK_UPDATES_RESColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_TASK_UPDATES_RES' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_TASK_UPDATES_RESColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the raw stored number with no range check, the same as the duration entry format
        ''' column.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_WORK_ENTRY_FMT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_WORK_ENTRY_FMTColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_WORK_ENTRY_FMT' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_WORK_ENTRY_FMTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading and writing this flag are independent operations with no caching, so each get
        ''' reads the cell as it stands at that moment.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_NEW_TASK_EST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_NEW_TASK_ESTColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_NEW_TASK_EST' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_NEW_TASK_ESTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because the indexer raises column events, a handler on the table can reject this
        ''' assignment by throwing, and that exception reaches the caller of the setter.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_PROTECTED_ACTUALS_SYNCH() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_PROTECTED_ACTUALS_SYNCHColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_PROTECTED_ACTUALS_SYNCH' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_PROTECTED_ACTUALS_SYNCHColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CType narrows to a 16-bit value. A boxed Integer 40000 would raise OverflowException
        ''' rather than InvalidCastException and leave the Catch unwrapped.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property ProjectOptionDefaultOvertimeRateFormat() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProject.ProjectOptionDefaultOvertimeRateFormatColumn),Short)
                Catch e As InvalidCastException
                    ' The message is split across two literals only to keep the line short, and
                    ' the joined text matches the single-line messages.
                    Throw New StrongTypingException("The value for column 'ProjectOptionDefaultOvertimeRateFormat' in table 'Project' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.ProjectOptionDefaultOvertimeRateFormatColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same Short type, conversion and overflow behaviour as the overtime rate format
        ''' property. The two are stored in separate columns and set independently.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property ProjectOptionDefaultStandardRateFormat() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProject.ProjectOptionDefaultStandardRateFormatColumn),Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ProjectOptionDefaultStandardRateFormat' in table 'Project' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.ProjectOptionDefaultStandardRateFormatColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A stored 7 reads back as 7. No range check is made, so any Short written by the setter,
        ''' including 0 or a negative number, comes back unchanged.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_FY_START_MONTH() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_FY_START_MONTHColumn),Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_FY_START_MONTH' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_FY_START_MONTHColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Writing True or False here has no effect on the companion month column above, and
        ''' neither property reads the other.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_FY_USE_START_YR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_FY_USE_START_YRColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_FY_USE_START_YR' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_FY_USE_START_YRColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a stored 480 returns 480. The value is stored as given and is not derived from
        ''' the weekly figure.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_MINUTES_PER_DAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MINUTES_PER_DAYColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_MINUTES_PER_DAY' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MINUTES_PER_DAYColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This weekly value has its own column, so changing the daily value does not update it.
        ''' Callers that keep the two in step must write both.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_MINUTES_PER_WEEK() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MINUTES_PER_WEEKColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_MINUTES_PER_WEEK' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MINUTES_PER_WEEKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same Short narrowing as the other Short columns, so an out-of-range boxed
        ''' Integer raises OverflowException instead of the wrapped exception.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_DAYS_PER_MONTH() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_DAYS_PER_MONTHColumn),Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_DAYS_PER_MONTH' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_DAYS_PER_MONTHColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the first of four move flags, each stored in its own Boolean column. Setting one
        ''' never changes the others.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_MOVE_ACTUAL_IF_LATER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_IF_LATERColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_MOVE_ACTUAL_IF_LATER' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_IF_LATERColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the cell at call time. If a caller has called BeginEdit, this returns the proposed
        ''' value, not the original.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_MOVE_ACTUAL_TO_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_TO_STATUSColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_MOVE_ACTUAL_TO_STATUS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_TO_STATUSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The long column name pushes the message across two literals again. The wording matches
        ''' the other properties.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_MOVE_REMAINING_IF_EARLIER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_IF_EARLIERColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_MOVE_REMAINING_IF_EARLIER' in table 'Project' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_IF_EARLIERColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Behaves like the flag above. Because the setter goes through the indexer, a ReadOnly
        ''' column would make it throw.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_MOVE_REMAINING_TO_STATUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_TO_STATUSColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_MOVE_REMAINING_TO_STATUS' in table 'Project' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_TO_STATUSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty cell throws instead of returning False, so "never set" and "False" can be told
        ''' apart only by checking for DBNull first.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_SHOW_EST_DUR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_SHOW_EST_DURColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_SHOW_EST_DUR' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_SHOW_EST_DURColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored Short unchanged. No check ties it to any range of days.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_OPT_WEEK_START_DAY() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_OPT_WEEK_START_DAYColumn),Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_OPT_WEEK_START_DAY' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_OPT_WEEK_START_DAYColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For Guid, CType from Object is a straight unbox with no VB conversion. Only a boxed Guid
        ''' succeeds, and even a string holding a Guid fails into the Catch.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property WPROJ_ISSUE_LIST_NAME() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProject.WPROJ_ISSUE_LIST_NAMEColumn),Global.System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'WPROJ_ISSUE_LIST_NAME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning Nothing to a Guid property stores Guid.Empty, not DBNull, so the cell
                ' then reads back as a real value.
                Me(Me.tableProject.WPROJ_ISSUE_LIST_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This column is also typed Guid and uses the same unbox-only read.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property WPROJ_RISK_LIST_NAME() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProject.WPROJ_RISK_LIST_NAMEColumn),Global.System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'WPROJ_RISK_LIST_NAME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.WPROJ_RISK_LIST_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A non-null cell is turned into text by VB's string conversion. DBNull raises
        ''' InvalidCastException and is rewrapped, so an empty cell never comes back as Nothing or
        ''' an empty string.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property WPROJ_STS_SUBWEB_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.WPROJ_STS_SUBWEB_NAMEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'WPROJ_STS_SUBWEB_NAME' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                ' If the column sets MaxLength, the indexer rejects a longer string with an
                ' ArgumentException. Otherwise the string is stored as given.
                Me(Me.tableProject.WPROJ_STS_SUBWEB_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is another Guid column, so both the unbox-only read and the Guid.Empty result of
        ''' assigning Nothing apply here.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property WSTS_SERVER_UID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProject.WSTS_SERVER_UIDColumn),Global.System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'WSTS_SERVER_UID' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.WSTS_SERVER_UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the Guid only. Looking up any row it refers to is left to the caller.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property ProjectOwnerID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProject.ProjectOwnerIDColumn),Global.System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ProjectOwnerID' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.ProjectOwnerIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same Guid handling. Assigning Nothing writes Guid.Empty, which a later read
        ''' returns as a value rather than throwing.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_CHECKOUTBY() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_CHECKOUTBYColumn),Global.System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_CHECKOUTBY' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_CHECKOUTBYColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This date is stored separately from the Guid column above, and writing one does not set
        ''' the other.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_CHECKOUTDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_CHECKOUTDATEColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_CHECKOUTDATE' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_CHECKOUTDATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unboxes to Guid like the other identifier columns. A cell of any other type ends as a
        ''' StrongTypingException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_SESSION_UID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_SESSION_UIDColumn),Global.System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_SESSION_UID' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_SESSION_UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same string read as the subweb name. An empty cell throws, while an empty
        ''' string stored in the cell reads back as an empty string.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_SESSION_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_SESSION_DESCRIPTIONColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_SESSION_DESCRIPTION' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.PROJ_SESSION_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the whole Integer. No bit masking or decoding happens in this property.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property PROJ_STALE_FLAGS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject.PROJ_STALE_FLAGSColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PROJ_STALE_FLAGS' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter replaces the whole value. Changing part of it means reading the
                ' current value first, and that read throws if the cell is DBNull.
                Me(Me.tableProject.PROJ_STALE_FLAGSColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
