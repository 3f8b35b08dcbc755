' Extends a typed DataSet with row classes that give named, typed access to the columns of
' resource-related tables. ResourcesRow adds pairs of null helpers: each IsXNull tests a column
' for DBNull and each SetXNull writes DBNull into it. It also adds four navigators that fetch
' child rows through relations looked up by name. ResourceCustomFieldsRow caches its typed table
' when it is built and exposes each column as a property whose setter writes the cell and whose
' getter casts it back; it links to its parent ResourcesRow through the same relation name the
' parent uses to find it. CalendarExceptionsRow follows the same caching pattern with four typed
' properties. Because Option Strict is Off, the CType conversions are resolved at run time against
' the boxed cell value, so a DBNull cell fails at the cast rather than yielding a default.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class ResourceDataSet
    Inherits DataSet
    
    Partial Public Class ResourcesRow
        Inherits DataRow
        
        ''' <summary>
        ''' The RES_RTF_NOTES pair sets the pattern for every Is/Set pair in this class: the Is
        ''' function only reads the row, and the Set sub always writes to it.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_RTF_NOTESNull() As Boolean
            ' DataRow.IsNull reads the default version of the cell, so calling it on a row whose
            ' state is Deleted throws instead of returning False.
            Return Me.IsNull(Me.tableResources.RES_RTF_NOTESColumn)
        End Function
        
        ''' <summary>
        ''' Writing DBNull counts as an edit like any other assignment, so it is kept in the row's
        ''' current version until AcceptChanges or RejectChanges is called.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_RTF_NOTESNull()
            ' Assigning through the indexer raises the table's ColumnChanging and ColumnChanged
            ' events, and moves an Unchanged row to Modified. If the column does not allow DBNull,
            ' the assignment throws NoNullAllowedException.
            Me(Me.tableResources.RES_RTF_NOTESColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The column is reached through the typed table's column property, not by a name string,
        ''' so a column that is missing from the table fails when that property is read rather than
        ''' at the indexer.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsWRES_ACCOUNTNull() As Boolean
            Return Me.IsNull(Me.tableResources.WRES_ACCOUNTColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWRES_ACCOUNTNull()
            Me(Me.tableResources.WRES_ACCOUNTColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Testing this for True tells only that the cell is DBNull; a stored False is a separate,
        ''' non-null value.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_IS_WINDOWS_USERNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_IS_WINDOWS_USERColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_IS_WINDOWS_USERNull()
            Me(Me.tableResources.RES_IS_WINDOWS_USERColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsWRES_EMAILNull() As Boolean
            Return Me.IsNull(Me.tableResources.WRES_EMAILColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWRES_EMAILNull()
            Me(Me.tableResources.WRES_EMAILColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsWRES_EMAIL_LANGUAGENull() As Boolean
            Return Me.IsNull(Me.tableResources.WRES_EMAIL_LANGUAGEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWRES_EMAIL_LANGUAGENull()
            Me(Me.tableResources.WRES_EMAIL_LANGUAGEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This pair and the RES_CHECKOUTDATE pair below are independent: clearing one column
        ''' leaves the other unchanged.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_CHECKOUTBYNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_CHECKOUTBYColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_CHECKOUTBYNull()
            Me(Me.tableResources.RES_CHECKOUTBYColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A date column cleared with SetRES_CHECKOUTDATENull reads back as DBNull, not as a
        ''' minimum date.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_CHECKOUTDATENull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_CHECKOUTDATEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_CHECKOUTDATENull()
            Me(Me.tableResources.RES_CHECKOUTDATEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HYPERLINK_FRIENDLY_NAMENull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_HYPERLINK_FRIENDLY_NAMEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HYPERLINK_FRIENDLY_NAMENull()
            Me(Me.tableResources.RES_HYPERLINK_FRIENDLY_NAMEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HYPERLINK_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_HYPERLINK_ADDRESSColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HYPERLINK_ADDRESSNull()
            Me(Me.tableResources.RES_HYPERLINK_ADDRESSColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HYPERLINK_SUB_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_HYPERLINK_SUB_ADDRESSColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HYPERLINK_SUB_ADDRESSNull()
            Me(Me.tableResources.RES_HYPERLINK_SUB_ADDRESSColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_CODENull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_CODEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_CODENull()
            Me(Me.tableResources.RES_CODEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_GROUPNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_GROUPColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_GROUPNull()
            Me(Me.tableResources.RES_GROUPColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_EXTERNAL_IDNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_EXTERNAL_IDColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_EXTERNAL_IDNull()
            Me(Me.tableResources.RES_EXTERNAL_IDColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing this column writes DBNull into that single cell and leaves all other columns of
        ''' the row as they were.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_TIMESHEET_MGR_UIDNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_TIMESHEET_MGR_UIDColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_TIMESHEET_MGR_UIDNull()
            Me(Me.tableResources.RES_TIMESHEET_MGR_UIDColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_DEF_ASSN_OWNERNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_DEF_ASSN_OWNERColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_DEF_ASSN_OWNERNull()
            Me(Me.tableResources.RES_DEF_ASSN_OWNERColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The hire-date and termination-date pairs below keep no ordering rule between the two
        ''' dates; each can be cleared or set on its own.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HIRE_DATENull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_HIRE_DATEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HIRE_DATENull()
            Me(Me.tableResources.RES_HIRE_DATEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_TERMINATION_DATENull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_TERMINATION_DATEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_TERMINATION_DATENull()
            Me(Me.tableResources.RES_TERMINATION_DATEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_IS_TEAMNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_IS_TEAMColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_IS_TEAMNull()
            Me(Me.tableResources.RES_IS_TEAMColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_COST_CENTERNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_COST_CENTERColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_COST_CENTERNull()
            Me(Me.tableResources.RES_COST_CENTERColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_NOTESColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_NOTESNull()
            Me(Me.tableResources.RES_NOTESColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseCalendarUniqueIdNull() As Boolean
            Return Me.IsNull(Me.tableResources.BaseCalendarUniqueIdColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseCalendarUniqueIdNull()
            Me(Me.tableResources.BaseCalendarUniqueIdColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The created and modified date pairs are plain cell operations; nothing here updates
        ''' MOD_DATE when other columns change.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsCREATED_DATENull() As Boolean
            Return Me.IsNull(Me.tableResources.CREATED_DATEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCREATED_DATENull()
            Me(Me.tableResources.CREATED_DATEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsMOD_DATENull() As Boolean
            Return Me.IsNull(Me.tableResources.MOD_DATEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMOD_DATENull()
            Me(Me.tableResources.MOD_DATEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The child navigators all work the same way. Each looks up a relation on this row's table
        ''' by its fixed name and returns the child rows linked through it, cast to the typed row
        ''' array.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function GetResourceAvailabilitiesRows() As ResourceAvailabilitiesRow()
            ' DataRelationCollection returns Nothing for an unknown name, so a dataset built
            ' without this relation reaches the first branch instead of failing.
            If (Me.Table.ChildRelations("ResourcesResourceAvailabilities") Is Nothing) Then
                ' An upper bound of -1 gives a zero-length array, so callers can run a For Each
                ' over the result without checking for Nothing.
                Return New ResourceAvailabilitiesRow(-1) {}
            Else
                ' GetChildRows uses the default row version, so the result follows this row's
                ' current key values. The CType assumes the child table builds arrays of its own
                ' row type.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ResourcesResourceAvailabilities")),ResourceAvailabilitiesRow())
            End If
        End Function
        
        ''' <summary>
        ''' Same shape as GetResourceAvailabilitiesRows, using the "ResourcesResourceRates"
        ''' relation; an empty array means either no relation or no matching rates.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function GetResourceRatesRows() As ResourceRatesRow()
            If (Me.Table.ChildRelations("ResourcesResourceRates") Is Nothing) Then
                Return New ResourceRatesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ResourcesResourceRates")),ResourceRatesRow())
            End If
        End Function
        
        ''' <summary>
        ''' Returns CalendarExceptionsRow items, the class defined further down this file, linked
        ''' through "ResourcesCalendarExceptions".
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function GetCalendarExceptionsRows() As CalendarExceptionsRow()
            If (Me.Table.ChildRelations("ResourcesCalendarExceptions") Is Nothing) Then
                Return New CalendarExceptionsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ResourcesCalendarExceptions")),CalendarExceptionsRow())
            End If
        End Function
        
        ''' <summary>
        ''' Uses the relation name "ResourcesResourceCustomFields", which
        ''' ResourceCustomFieldsRow.ResourcesRow also uses. A custom-field row found here therefore
        ''' reports this row as its parent.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function GetResourceCustomFieldsRows() As ResourceCustomFieldsRow()
            If (Me.Table.ChildRelations("ResourcesResourceCustomFields") Is Nothing) Then
                Return New ResourceCustomFieldsRow(-1) {}
            Else
                ' The cast to ResourceCustomFieldsRow() gives callers the typed properties defined
                ' below without casting each element themselves.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ResourcesResourceCustomFields")),ResourceCustomFieldsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResourceCustomFieldsRow
        Inherits DataRow
        
        ''' <summary>
        ''' Set once in the constructor and only read afterwards. Every property uses it to reach
        ''' its column object without recasting Me.Table on each access.
        ''' </summary>
        Private tableResourceCustomFields As ResourceCustomFieldsDataTable
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create rows. The DataRowBuilder attaches the
        ''' row to its table before the base constructor returns.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Must follow MyBase.New, because Me.Table is only available once the builder has
            ' attached the row. The cast fails if the row belongs to a table of another type.
            Me.tableResourceCustomFields = CType(Me.Table,ResourceCustomFieldsDataTable)
        End Sub
        
        ''' <summary>
        ''' CUSTOM_FIELD_UID and RES_UID are the only columns with typed properties in this class
        ''' that have no IsNull/SetNull pair here. Their getters also have no catch, so a failed
        ''' cast reaches the caller as InvalidCastException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property CUSTOM_FIELD_UID() As System.Guid
            Get
                Dim value As Object
                ' Reads the current version of the cell as a boxed Object before any conversion.
                value = Me(Me.tableResourceCustomFields.CUSTOM_FIELD_UIDColumn)
                ' The indexer returns DBNull for an empty cell, and DBNull is not Nothing. An
                ' empty cell therefore skips this branch and reaches the cast.
                If (value Is Nothing) Then
                    Return New System.Guid
                Else
                    ' Unboxes the stored Guid; any other boxed type, DBNull included, fails here.
                    Return CType(value,System.Guid)
                End If
            End Get
            Set
                ' Boxes the Guid into the cell, with the same event and RowState effects as any
                ' indexer assignment.
                Me(Me.tableResourceCustomFields.CUSTOM_FIELD_UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads and writes RES_UID exactly as CUSTOM_FIELD_UID does, with the same lack of a
        ''' catch.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID() As System.Guid
            Get
                Dim value As Object
                value = Me(Me.tableResourceCustomFields.RES_UIDColumn)
                If (value Is Nothing) Then
                    Return New System.Guid
                Else
                    Return CType(value,System.Guid)
                End If
            End Get
            Set
                Me(Me.tableResourceCustomFields.RES_UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read path as CUSTOM_FIELD_UID, but the cast sits inside a Try. Test
        ''' IsMD_PROP_UIDNull before reading to avoid the exception raised for a DBNull cell.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_UID() As System.Guid
            Get
                ' Only InvalidCastException is caught. Other failures, such as reading a deleted
                ' row, pass through unwrapped.
                Try 
                    Dim value As Object
                    value = Me(Me.tableResourceCustomFields.MD_PROP_UIDColumn)
                    If (value Is Nothing) Then
                        Return New System.Guid
                    Else
                        Return CType(value,System.Guid)
                    End If
                Catch e As InvalidCastException
                    ' The German message states that the value for column MD_PROP_UID in table
                    ' ResourceCustomFields is DBNull. The original cast exception is kept as the
                    ' inner exception.
                    Throw New StrongTypingException("Der Wert für Spalte MD_PROP_UID in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.MD_PROP_UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Converts the boxed cell to Boolean at run time; a DBNull cell cannot be converted and
        ''' ends in StrongTypingException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property FLAG_VALUE() As Boolean
            Get
                Try 
                    ' Callers that may meet an empty flag should branch on IsFLAG_VALUENull rather
                    ' than catch the exception, since the catch only relabels the failure.
                    Return CType(Me(Me.tableResourceCustomFields.FLAG_VALUEColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte FLAG_VALUE in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.FLAG_VALUEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Integer range applies when writing: with Option Strict Off, assigning a Long such as
        ''' 3000000000 fails with OverflowException at the call site, before the cell changes.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResourceCustomFields.MD_PROP_IDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte MD_PROP_ID in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.MD_PROP_IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String cell that holds an empty string is not DBNull, so IsMD_PROP_NAMENull returns
        ''' False for it and this getter returns the empty string.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property MD_PROP_NAME() As String
            Get
                Try 
                    ' The run-time string conversion cannot turn DBNull into Nothing, so a DBNull
                    ' cell ends in StrongTypingException.
                    Return CType(Me(Me.tableResourceCustomFields.MD_PROP_NAMEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte MD_PROP_NAME in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.MD_PROP_NAMEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TEXT_VALUE has its own null pair, so a row can hold an empty TEXT_VALUE while its other
        ''' value columns are set.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property TEXT_VALUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableResourceCustomFields.TEXT_VALUEColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte TEXT_VALUE in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.TEXT_VALUEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Being Byte limits writes to 0 through 255. For example, assigning the Integer 300 raises
        ''' OverflowException during conversion, before the cell is touched.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property FIELD_TYPE_ENUM() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableResourceCustomFields.FIELD_TYPE_ENUMColumn),Byte)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte FIELD_TYPE_ENUM in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                ' The setter stores the Byte as given; no check here restricts it to particular
                ' values.
                Me(Me.tableResourceCustomFields.FIELD_TYPE_ENUMColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored Date as is, without any time-zone adjustment.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property DATE_VALUE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResourceCustomFields.DATE_VALUEColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte DATE_VALUE in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.DATE_VALUEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Combines both guards seen above: a Nothing check that returns a new Guid, and a catch
        ''' that turns the failed cast of a DBNull cell into StrongTypingException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property CODE_VALUE() As System.Guid
            Get
                Try 
                    Dim value As Object
                    value = Me(Me.tableResourceCustomFields.CODE_VALUEColumn)
                    ' As in the other Guid getters, DBNull does not take this branch, so the catch
                    ' below handles empty cells.
                    If (value Is Nothing) Then
                        Return New System.Guid
                    Else
                        Return CType(value,System.Guid)
                    End If
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte CODE_VALUE in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.CODE_VALUEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the stored Integer with no unit conversion; any scaling of the number is left to
        ''' the caller.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property DUR_VALUE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResourceCustomFields.DUR_VALUEColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte DUR_VALUE in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.DUR_VALUEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps the stored number exactly. The run-time conversion accepts a boxed Decimal
        ''' but throws for DBNull, which the catch relabels.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property NUM_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResourceCustomFields.NUM_VALUEColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte NUM_VALUE in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.NUM_VALUEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Byte range and conversion rules as FIELD_TYPE_ENUM, with its own message naming
        ''' DUR_FMT.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property DUR_FMT() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableResourceCustomFields.DUR_FMTColumn),Byte)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Der Wert für Spalte DUR_FMT in Tabelle ResourceCustomFields ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceCustomFields.DUR_FMTColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Navigates to the parent through the relation that
        ''' ResourcesRow.GetResourceCustomFieldsRows uses in the other direction, so the two stay
        ''' consistent.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property ResourcesRow() As ResourcesRow
            Get
                ' GetParentRow returns Nothing when no ResourcesRow matches this row's key values,
                ' so callers must test the result before using it.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ResourcesResourceCustomFields")),ResourcesRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's related columns.
                ' Reassigning it moves the row to another resource's child list.
                Me.SetParentRow(value, Me.Table.ParentRelations("ResourcesResourceCustomFields"))
            End Set
        End Property
        
        ''' <summary>
        ''' Call this before reading MD_PROP_UID; True means the getter would throw.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_UIDNull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.MD_PROP_UIDColumn)
        End Function
        
        ''' <summary>
        ''' After this, reading MD_PROP_UID throws StrongTypingException until a value is written
        ''' again.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_UIDNull()
            Me(Me.tableResourceCustomFields.MD_PROP_UIDColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only for DBNull; a stored False returns False here.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsFLAG_VALUENull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.FLAG_VALUEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFLAG_VALUENull()
            Me(Me.tableResourceCustomFields.FLAG_VALUEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_IDNull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.MD_PROP_IDColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_IDNull()
            Me(Me.tableResourceCustomFields.MD_PROP_IDColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsMD_PROP_NAMENull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.MD_PROP_NAMEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMD_PROP_NAMENull()
            Me(Me.tableResourceCustomFields.MD_PROP_NAMEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' An empty string in TEXT_VALUE returns False here; only DBNull counts as null.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsTEXT_VALUENull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.TEXT_VALUEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTEXT_VALUENull()
            Me(Me.tableResourceCustomFields.TEXT_VALUEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsFIELD_TYPE_ENUMNull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.FIELD_TYPE_ENUMColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFIELD_TYPE_ENUMNull()
            Me(Me.tableResourceCustomFields.FIELD_TYPE_ENUMColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guards DATE_VALUE reads: True means the Date getter would throw.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsDATE_VALUENull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.DATE_VALUEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDATE_VALUENull()
            Me(Me.tableResourceCustomFields.DATE_VALUEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' CODE_VALUE can be DBNull even though its getter also checks for Nothing; this test is
        ''' what detects the empty cell.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODE_VALUENull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.CODE_VALUEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODE_VALUENull()
            Me(Me.tableResourceCustomFields.CODE_VALUEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsDUR_VALUENull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.DUR_VALUEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDUR_VALUENull()
            Me(Me.tableResourceCustomFields.DUR_VALUEColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guards NUM_VALUE, whose Decimal getter throws on DBNull instead of returning zero.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsNUM_VALUENull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.NUM_VALUEColumn)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNUM_VALUENull()
            Me(Me.tableResourceCustomFields.NUM_VALUEColumn) = System.Convert.DBNull
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Function IsDUR_FMTNull() As Boolean
            Return Me.IsNull(Me.tableResourceCustomFields.DUR_FMTColumn)
        End Function
        
        ''' <summary>
        ''' Clears DUR_FMT independently of DUR_VALUE; the two columns are not kept in step by this
        ''' class.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDUR_FMTNull()
            Me(Me.tableResourceCustomFields.DUR_FMTColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CalendarExceptionsRow
        Inherits DataRow
        
        ''' <summary>
        ''' Same construction order as ResourceCustomFieldsRow: the base constructor attaches the
        ''' row, then the table is cast and cached.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableCalendarExceptions = CType(Me.Table,CalendarExceptionsDataTable)
        End Sub
        
        ''' <summary>
        ''' Same Guid read path as ResourceCustomFieldsRow.RES_UID: the Nothing branch does not
        ''' catch DBNull, and no catch wraps the cast.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID() As System.Guid
            Get
                Dim value As Object
                value = Me(Me.tableCalendarExceptions.RES_UIDColumn)
                If (value Is Nothing) Then
                    Return New System.Guid
                Else
                    Return CType(value,System.Guid)
                End If
            End Get
            Set
                Me(Me.tableCalendarExceptions.RES_UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No Try here, so a DBNull Name surfaces as the conversion's own InvalidCastException, not
        ''' StrongTypingException.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableCalendarExceptions.NameColumn),String)
            End Get
            Set
                Me(Me.tableCalendarExceptions.NameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores any Date as given; nothing in this class requires Start to come before
        ''' Finish.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Start() As Date
            Get
                Return CType(Me(Me.tableCalendarExceptions.StartColumn),Date)
            End Get
            Set
                Me(Me.tableCalendarExceptions.StartColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written independently of Start, so an exception row whose Finish precedes its
        ''' Start is accepted without error.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>  _
        Public Property Finish() As Date
            Get
                Return CType(Me(Me.tableCalendarExceptions.FinishColumn),Date)
            End Get
            Set
                Me(Me.tableCalendarExceptions.FinishColumn) = value
            End Set
        End Property
    End Class
    
End Class
