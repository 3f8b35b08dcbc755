Partial Public Class ResourceDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CalendarExceptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCalendarExceptions As CalendarExceptionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift1Start() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift1StartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift1Start in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift1StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift1Finish() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift1FinishColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift1Finish in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift1FinishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift2Start() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift2StartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift2Start in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift2StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift2Finish() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift2FinishColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift2Finish in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift2FinishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift3Start() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift3StartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift3Start in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift3StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift3Finish() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift3FinishColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift3Finish in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift3FinishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift4Start() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift4StartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift4Start in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift4StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift4Finish() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift4FinishColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift4Finish in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift4FinishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift5Start() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift5StartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift5Start in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift5StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift5Finish() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.Shift5FinishColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Shift5Finish in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.Shift5FinishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecurrenceType() As Integer
            Get
                Return CType(Me(Me.tableCalendarExceptions.RecurrenceTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableCalendarExceptions.RecurrenceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecurrenceFrequency() As Integer
            Get
                Return CType(Me(Me.tableCalendarExceptions.RecurrenceFrequencyColumn),Integer)
            End Get
            Set
                Me(Me.tableCalendarExceptions.RecurrenceFrequencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecurrenceDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.RecurrenceDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RecurrenceDays in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.RecurrenceDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecurrenceMonthDay() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.RecurrenceMonthDayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RecurrenceMonthDay in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.RecurrenceMonthDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecurrenceMonth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.RecurrenceMonthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RecurrenceMonth in Tabelle CalendarExceptions ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.RecurrenceMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecurrencePosition() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendarExceptions.RecurrencePositionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RecurrencePosition in Tabelle CalendarExceptions ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendarExceptions.RecurrencePositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourcesRow() As ResourcesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ResourcesCalendarExceptions")),ResourcesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ResourcesCalendarExceptions"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift1StartNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift1StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift1StartNull()
            Me(Me.tableCalendarExceptions.Shift1StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift1FinishNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift1FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift1FinishNull()
            Me(Me.tableCalendarExceptions.Shift1FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift2StartNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift2StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift2StartNull()
            Me(Me.tableCalendarExceptions.Shift2StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift2FinishNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift2FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift2FinishNull()
            Me(Me.tableCalendarExceptions.Shift2FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift3StartNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift3StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift3StartNull()
            Me(Me.tableCalendarExceptions.Shift3StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift3FinishNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift3FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift3FinishNull()
            Me(Me.tableCalendarExceptions.Shift3FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift4StartNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift4StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift4StartNull()
            Me(Me.tableCalendarExceptions.Shift4StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift4FinishNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift4FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift4FinishNull()
            Me(Me.tableCalendarExceptions.Shift4FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift5StartNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift5StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift5StartNull()
            Me(Me.tableCalendarExceptions.Shift5StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShift5FinishNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.Shift5FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShift5FinishNull()
            Me(Me.tableCalendarExceptions.Shift5FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecurrenceDaysNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.RecurrenceDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecurrenceDaysNull()
            Me(Me.tableCalendarExceptions.RecurrenceDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecurrenceMonthDayNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.RecurrenceMonthDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecurrenceMonthDayNull()
            Me(Me.tableCalendarExceptions.RecurrenceMonthDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecurrenceMonthNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.RecurrenceMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecurrenceMonthNull()
            Me(Me.tableCalendarExceptions.RecurrenceMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecurrencePositionNull() As Boolean
            Return Me.IsNull(Me.tableCalendarExceptions.RecurrencePositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecurrencePositionNull()
            Me(Me.tableCalendarExceptions.RecurrencePositionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResourceRatesRow
        Inherits Global.System.Data.DataRow
        
        Private tableResourceRates As ResourceRatesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResourceRates = CType(Me.Table,ResourceRatesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableResourceRates.RES_UIDColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableResourceRates.RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_RATE_TABLE() As Integer
            Get
                Return CType(Me(Me.tableResourceRates.RES_RATE_TABLEColumn),Integer)
            End Get
            Set
                Me(Me.tableResourceRates.RES_RATE_TABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_RATE_EFFECTIVE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResourceRates.RES_RATE_EFFECTIVE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_RATE_EFFECTIVE_DATE in Tabelle ResourceRates ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceRates.RES_RATE_EFFECTIVE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_STD_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResourceRates.RES_STD_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_STD_RATE in Tabelle ResourceRates ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceRates.RES_STD_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_OVT_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResourceRates.RES_OVT_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_OVT_RATE in Tabelle ResourceRates ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceRates.RES_OVT_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_COST_PER_USE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResourceRates.RES_COST_PER_USEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_COST_PER_USE in Tabelle ResourceRates ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceRates.RES_COST_PER_USEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourcesRow() As ResourcesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ResourcesResourceRates")),ResourcesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ResourcesResourceRates"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_RATE_EFFECTIVE_DATENull() As Boolean
            Return Me.IsNull(Me.tableResourceRates.RES_RATE_EFFECTIVE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_RATE_EFFECTIVE_DATENull()
            Me(Me.tableResourceRates.RES_RATE_EFFECTIVE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_STD_RATENull() As Boolean
            Return Me.IsNull(Me.tableResourceRates.RES_STD_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_STD_RATENull()
            Me(Me.tableResourceRates.RES_STD_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_OVT_RATENull() As Boolean
            Return Me.IsNull(Me.tableResourceRates.RES_OVT_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_OVT_RATENull()
            Me(Me.tableResourceRates.RES_OVT_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_COST_PER_USENull() As Boolean
            Return Me.IsNull(Me.tableResourceRates.RES_COST_PER_USEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_COST_PER_USENull()
            Me(Me.tableResourceRates.RES_COST_PER_USEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResourceAvailabilitiesRow
        Inherits Global.System.Data.DataRow
        
        Private tableResourceAvailabilities As ResourceAvailabilitiesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResourceAvailabilities = CType(Me.Table,ResourceAvailabilitiesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableResourceAvailabilities.RES_UIDColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableResourceAvailabilities.RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_AVAIL_FROM() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResourceAvailabilities.RES_AVAIL_FROMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_AVAIL_FROM in Tabelle ResourceAvailabilities ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceAvailabilities.RES_AVAIL_FROMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_AVAIL_TO() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResourceAvailabilities.RES_AVAIL_TOColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_AVAIL_TO in Tabelle ResourceAvailabilities ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceAvailabilities.RES_AVAIL_TOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_AVAIL_UNITS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResourceAvailabilities.RES_AVAIL_UNITSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_AVAIL_UNITS in Tabelle ResourceAvailabilities ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResourceAvailabilities.RES_AVAIL_UNITSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourcesRow() As ResourcesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ResourcesResourceAvailabilities")),ResourcesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ResourcesResourceAvailabilities"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_AVAIL_FROMNull() As Boolean
            Return Me.IsNull(Me.tableResourceAvailabilities.RES_AVAIL_FROMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_AVAIL_FROMNull()
            Me(Me.tableResourceAvailabilities.RES_AVAIL_FROMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_AVAIL_TONull() As Boolean
            Return Me.IsNull(Me.tableResourceAvailabilities.RES_AVAIL_TOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_AVAIL_TONull()
            Me(Me.tableResourceAvailabilities.RES_AVAIL_TOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_AVAIL_UNITSNull() As Boolean
            Return Me.IsNull(Me.tableResourceAvailabilities.RES_AVAIL_UNITSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_AVAIL_UNITSNull()
            Me(Me.tableResourceAvailabilities.RES_AVAIL_UNITSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResourcesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResourceDataSet.ResourcesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ResourceDataSet.ResourcesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ResourceDataSet.ResourcesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResourceCustomFieldsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResourceDataSet.ResourceCustomFieldsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ResourceDataSet.ResourceCustomFieldsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ResourceDataSet.ResourceCustomFieldsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
    End Class
    
End Class
