Option Strict Off
Option Explicit On

Namespace SvcStatusing
    
    Partial Public Class ProjectDataSet
        Inherits Global.System.Data.DataSet
        
        Partial Public Class ProjectRow
            Inherits Global.System.Data.DataRow
            
            ''' <summary>
            ''' Debuggers that honour DebuggerNonUserCodeAttribute step over these accessors under
            ''' Just My Code. A failed conversion therefore shows up at the caller's line rather
            ''' than inside the getter.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_NEW_TASK_EST]() As Boolean
                Get
                    ' Only InvalidCastException is turned into StrongTypingException. A
                    ' DeletedRowInaccessibleException from reading a deleted row, an
                    ' OverflowException from a narrowing conversion, and any other failure of the
                    ' row indexer reach the caller unchanged. So code that catches only
                    ' StrongTypingException does not cover every failed read.
                    Try 
                        ' The Visual Basic runtime converts a stored number to Boolean rather than
                        ' rejecting it: zero gives False and any other value gives True. Only
                        ' DBNull, or a value with no conversion, raises the InvalidCastException
                        ' handled below.
                        Return CType(Me(Me.tableProject.PROJ_OPT_NEW_TASK_ESTColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        ' The original InvalidCastException is kept as the inner exception, so the
                        ' exact failed conversion stays available. The message names the column
                        ' and table, which tells a caller which value was empty.
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_NEW_TASK_EST' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Because the parameter is a Boolean, this setter can never store DBNull.
                    ' Emptying the column takes an assignment of DBNull.Value through the row
                    ' indexer. Each assignment raises the table's ColumnChanging and ColumnChanged
                    ' events. While the row is inside BeginEdit, the value stays proposed until
                    ' EndEdit.
                    Me(Me.tableProject.PROJ_OPT_NEW_TASK_ESTColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The accessor reaches its value through the DataColumn object that tableProject
            ''' exposes, not through a column name, so no name lookup happens on each access.
            ''' Because tableProject is dereferenced inside the Try, a row whose tableProject field
            ''' is Nothing fails with NullReferenceException, and the catch below does not handle
            ''' it.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_PROTECTED_ACTUALS_SYNCH]() As Boolean
                Get
                    Try 
                        ' The typed getter has no non-throwing path of its own. A caller can call
                        ' Me.IsNull with the same column object before this read to tell an empty
                        ' column apart without catching StrongTypingException.
                        Return CType(Me(Me.tableProject.PROJ_PROTECTED_ACTUALS_SYNCHColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        ' The two literal pieces form one message at compile time. The joined text
                        ' ends in "is DBNull.", the same wording as the single-line messages.
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_PROTECTED_ACTUALS_SYNCH' in table 'Project' is DB"& _ 
                                "Null.", e)
                    End Try
                End Get
                Set
                    ' Writing to a row whose RowState is Deleted raises
                    ' DeletedRowInaccessibleException from the indexer. A column marked ReadOnly
                    ' can raise ReadOnlyException. This setter passes both through unchanged, and
                    ' the row keeps its earlier value.
                    Me(Me.tableProject.PROJ_PROTECTED_ACTUALS_SYNCHColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The Short returned is the stored number itself. This accessor maps it to no named
            ''' format or enumeration, so the code that reads it decides what each value means. The
            ''' column is separate from the standard-rate format column below, and nothing here
            ''' copies between them.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [ProjectOptionDefaultOvertimeRateFormat]() As Short
                Get
                    Try 
                        ' With Option Strict Off the conversion to Short goes through the Visual
                        ' Basic runtime, not a plain unboxing. A stored fraction is rounded to the
                        ' nearest even whole number, so 2.5 becomes 2 and 3.5 becomes 4. A value
                        ' outside -32768 to 32767, such as 40000 held as an Integer, raises
                        ' OverflowException, which this Try does not catch.
                        Return CType(Me(Me.tableProject.ProjectOptionDefaultOvertimeRateFormatColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        ' This catch is reached for an empty column and also for a stored value
                        ' with no Short conversion, such as the text "abc". The fixed message
                        ' reads the same in both cases, so only the inner exception shows which
                        ' case occurred.
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectOptionDefaultOvertimeRateFormat' in table 'Projec"& _ 
                                "t' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The row converts the boxed Short to the column's data type. If it cannot,
                    ' the DataRow setter throws ArgumentException, and the row keeps its previous
                    ' value.
                    Me(Me.tableProject.ProjectOptionDefaultOvertimeRateFormatColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Each format accessor writes only its own column. Setting one leaves the other
            ''' unchanged, and nothing here checks that the pair holds equal or related codes.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [ProjectOptionDefaultStandardRateFormat]() As Short
                Get
                    Try 
                        ' A stored Integer 7 comes back as 7, and a Decimal 1.5 rounds half to
                        ' even into 2. A text "12" is parsed by the Visual Basic runtime into 12
                        ' rather than rejected.
                        Return CType(Me(Me.tableProject.ProjectOptionDefaultStandardRateFormatColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectOptionDefaultStandardRateFormat' in table 'Projec"& _ 
                                "t' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The row keeps the value in the column's own data type. If that type is wider
                    ' than Short, a later read through the raw indexer returns the wider type,
                    ' while this property still returns a Short.
                    Me(Me.tableProject.ProjectOptionDefaultStandardRateFormatColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Read and written as a bare Short. Nothing in this row ties it to
            ''' PROJ_OPT_FY_USE_START_YR or to the week-start column, so each can change alone, and
            ''' a reader sees whatever combination was last stored.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_FY_START_MONTH]() As Short
                Get
                    Try 
                        ' No range check is made on read. Any Short that the column holds,
                        ' including zero or a negative number, is returned as it is.
                        Return CType(Me(Me.tableProject.PROJ_OPT_FY_START_MONTHColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_FY_START_MONTH' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The setter stores any Short it is given; this row applies no range limit
                    ' before the value reaches the column.
                    Me(Me.tableProject.PROJ_OPT_FY_START_MONTHColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' This Boolean is kept in its own column. Setting it does not change
            ''' PROJ_OPT_FY_START_MONTH or any other column, and the getter consults no other column
            ''' to produce its result.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_FY_USE_START_YR]() As Boolean
                Get
                    Try 
                        ' A stored Integer -1 or 5 reads as True, and 0 reads as False. A stored
                        ' text "False" is parsed into False rather than raising an exception.
                        Return CType(Me(Me.tableProject.PROJ_OPT_FY_USE_START_YRColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        ' The second literal is empty, so the joined message matches the one-line
                        ' form exactly, ending in "DBNull.".
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_FY_USE_START_YR' in table 'Project' is DBNull."& _ 
                                "", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_FY_USE_START_YRColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The Integer is returned as stored, with no unit conversion: a stored 480 reaches the
            ''' caller as 480. This accessor rejects neither zero nor a negative number on read or
            ''' write.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_MINUTES_PER_DAY]() As Integer
                Get
                    Try 
                        ' A stored value outside the Integer range, for example a Long of
                        ' 3000000000, raises OverflowException during this conversion. That
                        ' exception is not caught and is not reported as an empty column.
                        Return CType(Me(Me.tableProject.PROJ_OPT_MINUTES_PER_DAYColumn),Integer)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MINUTES_PER_DAY' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The value is stored as given. This row does not relate it to the weekly
                    ' minutes or the days-per-month columns, so keeping them consistent is up to
                    ' the caller.
                    Me(Me.tableProject.PROJ_OPT_MINUTES_PER_DAYColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A fractional stored number is rounded half to even on read, as in the other
            ''' whole-number accessors. A Double 2400.5 therefore becomes 2400, and 2401.5 becomes
            ''' 2402.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_MINUTES_PER_WEEK]() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_MINUTES_PER_WEEKColumn),Integer)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MINUTES_PER_WEEK' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_MINUTES_PER_WEEKColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A Short with no range check on either read or write, so values such as 0 or 40 pass
            ''' through unchanged. The Short rounding and overflow rules described above apply to
            ''' whatever the column holds.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_DAYS_PER_MONTH]() As Short
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_DAYS_PER_MONTHColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_DAYS_PER_MONTH' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_DAYS_PER_MONTHColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' This accessor and the next three Boolean accessors each map to a separate column and
            ''' are written one at a time. No accessor enforces or derives a combination among them.
            ''' A caller that updates several can wrap the writes in BeginEdit and EndEdit so that
            ''' they become current together.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_MOVE_ACTUAL_IF_LATER]() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_IF_LATERColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MOVE_ACTUAL_IF_LATER' in table 'Project' is DBNul"& _ 
                                "l.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_IF_LATERColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' While an edit is open, CancelEdit restores this column to its value from before
            ''' BeginEdit, along with every other column written in that edit.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_MOVE_ACTUAL_TO_STATUS]() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_TO_STATUSColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MOVE_ACTUAL_TO_STATUS' in table 'Project' is DBN"& _ 
                                "ull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_MOVE_ACTUAL_TO_STATUSColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Reading has no side effect on the row. When no edit is open, writing also raises the
            ''' table's RowChanging and RowChanged events, besides the column events.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_MOVE_REMAINING_IF_EARLIER]() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_IF_EARLIERColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MOVE_REMAINING_IF_EARLIER' in table 'Project' is D"& _ 
                                "BNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_IF_EARLIERColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Writing a value marks an Unchanged row as Modified. A later GetChanges call, or an
            ''' adapter update, then includes this row.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_MOVE_REMAINING_TO_STATUS]() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_TO_STATUSColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_MOVE_REMAINING_TO_STATUS' in table 'Project' is D"& _ 
                                "BNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_MOVE_REMAINING_TO_STATUSColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Stored and returned as a plain Boolean under the same conversion and exception rules
            ''' as the Boolean accessors above. No other column is read to produce it.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_SHOW_EST_DUR]() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_SHOW_EST_DURColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_SHOW_EST_DUR' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_SHOW_EST_DURColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The Short is not turned into a DayOfWeek value, and no range check is made. A stored
            ''' 7, for example, is returned as 7, and whoever maps the number to a day decides which
            ''' number means what.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_OPT_WEEK_START_DAY]() As Short
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_OPT_WEEK_START_DAYColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_OPT_WEEK_START_DAY' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_OPT_WEEK_START_DAYColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The property is typed Global.System.Guid, so callers receive an identifier value,
            ''' not text, whatever the name suggests.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [WPROJ_ISSUE_LIST_NAME]() As Global.System.Guid
                Get
                    Try 
                        ' DBNull cannot become a Guid, so an empty column always ends in
                        ' StrongTypingException here. Guid.Empty is a stored value, not an empty
                        ' column, and is returned without error; callers must check for the two
                        ' cases separately.
                        Return CType(Me(Me.tableProject.WPROJ_ISSUE_LIST_NAMEColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_ISSUE_LIST_NAME' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.WPROJ_ISSUE_LIST_NAMEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same Guid handling as the issue-list accessor. The two identifiers are held in
            ''' separate columns, and nothing here requires them to differ.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [WPROJ_RISK_LIST_NAME]() As Global.System.Guid
                Get
                    Try 
                        ' Guid is not a Visual Basic intrinsic type, so this CType unboxes instead
                        ' of calling the runtime's number and text conversions. A column holding
                        ' the text form of a Guid therefore ends in StrongTypingException, just
                        ' like an empty one.
                        Return CType(Me(Me.tableProject.WPROJ_RISK_LIST_NAMEColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_RISK_LIST_NAME' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.WPROJ_RISK_LIST_NAMEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The text is returned as stored, with no trimming or change of case, so leading and
            ''' trailing spaces reach the caller.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [WPROJ_STS_SUBWEB_NAME]() As String
                Get
                    Try 
                        ' An empty column throws here rather than returning Nothing, so a missing
                        ' text is distinct from a stored zero-length text. A stored non-string
                        ' value is converted to its text form by the Visual Basic runtime instead
                        ' of failing.
                        Return CType(Me(Me.tableProject.WPROJ_STS_SUBWEB_NAMEColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_STS_SUBWEB_NAME' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' If the column has a MaxLength, a longer text raises ArgumentException from
                    ' the indexer and the old value stays. This setter does no truncation of its
                    ' own.
                    Me(Me.tableProject.WPROJ_STS_SUBWEB_NAMEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The value is returned as a Guid, so comparing two reads with = compares their
            ''' 128-bit contents, not object identity.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [WSTS_SERVER_UID]() As Global.System.Guid
                Get
                    Try 
                        Return CType(Me(Me.tableProject.WSTS_SERVER_UIDColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WSTS_SERVER_UID' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.WSTS_SERVER_UIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Independent of PROJ_CHECKOUTBY below. Both are Guids, and this row never copies one
            ''' into the other or checks that they match.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [ProjectOwnerID]() As Global.System.Guid
                Get
                    Try 
                        Return CType(Me(Me.tableProject.ProjectOwnerIDColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectOwnerID' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.ProjectOwnerIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' This accessor, PROJ_CHECKOUTDATE, PROJ_SESSION_UID and PROJ_SESSION_DESCRIPTION
            ''' write four separate columns. Each setter changes only its own column, and emptying
            ''' one through the indexer leaves the other three as they were.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_CHECKOUTBY]() As Global.System.Guid
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_CHECKOUTBYColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_CHECKOUTBY' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_CHECKOUTBYColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A stored Date.MinValue is a real value and reads back without error, unlike an empty
            ''' column, which throws. Telling "not set" apart therefore takes IsNull, not a
            ''' comparison with Date.MinValue.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_CHECKOUTDATE]() As Date
                Get
                    Try 
                        ' The Date is returned exactly as the column holds it. This accessor adds
                        ' no time-zone or Kind conversion, so any adjustment is up to the caller.
                        Return CType(Me(Me.tableProject.PROJ_CHECKOUTDATEColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_CHECKOUTDATE' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_CHECKOUTDATEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same Guid unboxing as the other identifier accessors. Setting a new session
            ''' identifier does not touch PROJ_SESSION_DESCRIPTION.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_SESSION_UID]() As Global.System.Guid
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_SESSION_UIDColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_SESSION_UID' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_SESSION_UIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The text is read and written under the same empty-column and MaxLength rules as the
            ''' other String accessors. Nothing derives it from PROJ_SESSION_UID.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_SESSION_DESCRIPTION]() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_SESSION_DESCRIPTIONColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_SESSION_DESCRIPTION' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_SESSION_DESCRIPTIONColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Returned and stored as one Integer. Any bit pattern, including a negative value such
            ''' as -1, passes through this accessor unchanged, and no part of it is decoded here.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_STALE_FLAGS]() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_STALE_FLAGSColumn),Integer)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_STALE_FLAGS' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_STALE_FLAGSColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Read and written as text under the same rules as the other String accessors. This
            ''' setter makes no check of its own before handing the value to the indexer.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [WPROJ_DESCRIPTION]() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProject.WPROJ_DESCRIPTIONColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_DESCRIPTION' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.WPROJ_DESCRIPTIONColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' This Date, PROJ_LAST_SAVED and CREATED_DATE are independent. No ordering among them
            ''' is enforced, and each setter accepts any Date regardless of the others.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [WPROJ_LAST_PUB]() As Date
                Get
                    Try 
                        ' If the column holds text instead of a Date, the Visual Basic runtime
                        ' parses it under the current culture. The same text can then give
                        ' different dates on machines with different regional settings.
                        Return CType(Me(Me.tableProject.WPROJ_LAST_PUBColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WPROJ_LAST_PUB' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.WPROJ_LAST_PUBColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Returned exactly as stored. The value is not compared with CREATED_DATE or
            ''' WPROJ_LAST_PUB on read or write.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [PROJ_LAST_SAVED]() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableProject.PROJ_LAST_SAVEDColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PROJ_LAST_SAVED' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.PROJ_LAST_SAVEDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Nothing in this row stops a later assignment from replacing this value. Each write
            ''' simply overwrites the column like any other setter.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [CREATED_DATE]() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableProject.CREATED_DATEColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CREATED_DATE' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.CREATED_DATEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Held apart from ENTERPRISE_PROJECT_TYPE_NAME. Setting the identifier does not update
            ''' the name, so changing the type through this row means writing both columns.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [ENTERPRISE_PROJECT_TYPE_UID]() As Global.System.Guid
                Get
                    Try 
                        Return CType(Me(Me.tableProject.ENTERPRISE_PROJECT_TYPE_UIDColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ENTERPRISE_PROJECT_TYPE_UID' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.ENTERPRISE_PROJECT_TYPE_UIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The name is plain text in its own column. Neither the getter nor the setter looks at
            ''' ENTERPRISE_PROJECT_TYPE_UID.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [ENTERPRISE_PROJECT_TYPE_NAME]() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProject.ENTERPRISE_PROJECT_TYPE_NAMEColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ENTERPRISE_PROJECT_TYPE_NAME' in table 'Project' is DBNul"& _ 
                                "l.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProject.ENTERPRISE_PROJECT_TYPE_NAMEColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The same Guid unboxing applies as in the other identifier accessors: only a boxed
            ''' Guid reads back, and any other stored value ends in StrongTypingException.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
            Public Property [WORKFLOW_INSTANCE_UID]() As Global.System.Guid
                Get
                    Try 
                        Return CType(Me(Me.tableProject.WORKFLOW_INSTANCE_UIDColumn),Global.System.Guid)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WORKFLOW_INSTANCE_UID' in table 'Project' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Assigning Guid.Empty here stores that value rather than emptying the column.
                    ' Clearing it takes DBNull.Value through the row indexer.
                    Me(Me.tableProject.WORKFLOW_INSTANCE_UIDColumn) = value
                End Set
            End Property
            
        End Class
        
    End Class
    
End Namespace
