Option Strict Off
Option Explicit On

Partial Public Class StatusingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CalendarsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCalendarsRow(ByVal row As CalendarsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCalendarsRow(ByVal CAL_NAME As String, ByVal CAL_BASE_UID As Global.System.Guid, ByVal CAL_IS_BASE_CAL As Boolean, ByVal CAL_BINARY_DATA() As Byte, ByVal CAL_INFO() As Byte, ByVal CAL_UID As Global.System.Guid) As CalendarsRow
            Dim rowCalendarsRow As CalendarsRow = CType(Me.NewRow,CalendarsRow)
            Dim columnValuesArray() As Object = New Object() {CAL_NAME, CAL_BASE_UID, CAL_IS_BASE_CAL, CAL_BINARY_DATA, CAL_INFO, CAL_UID}
            rowCalendarsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCalendarsRow)
            Return rowCalendarsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCAL_UID(ByVal CAL_UID As Global.System.Guid) As CalendarsRow
            Return CType(Me.Rows.Find(New Object() {CAL_UID}),CalendarsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CalendarsDataTable = CType(MyBase.Clone,CalendarsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CalendarsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCAL_NAME = MyBase.Columns("CAL_NAME")
            Me.columnCAL_BASE_UID = MyBase.Columns("CAL_BASE_UID")
            Me.columnCAL_IS_BASE_CAL = MyBase.Columns("CAL_IS_BASE_CAL")
            Me.columnCAL_BINARY_DATA = MyBase.Columns("CAL_BINARY_DATA")
            Me.columnCAL_INFO = MyBase.Columns("CAL_INFO")
            Me.columnCAL_UID = MyBase.Columns("CAL_UID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCAL_NAME = New Global.System.Data.DataColumn("CAL_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_NAME)
            Me.columnCAL_BASE_UID = New Global.System.Data.DataColumn("CAL_BASE_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_BASE_UID)
            Me.columnCAL_IS_BASE_CAL = New Global.System.Data.DataColumn("CAL_IS_BASE_CAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_IS_BASE_CAL)
            Me.columnCAL_BINARY_DATA = New Global.System.Data.DataColumn("CAL_BINARY_DATA", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_BINARY_DATA)
            Me.columnCAL_INFO = New Global.System.Data.DataColumn("CAL_INFO", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_INFO)
            Me.columnCAL_UID = New Global.System.Data.DataColumn("CAL_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAL_UID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCAL_UID}, true))
            Me.columnCAL_NAME.MaxLength = 255
            Me.columnCAL_IS_BASE_CAL.AllowDBNull = false
            Me.columnCAL_UID.AllowDBNull = false
            Me.columnCAL_UID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCalendarsRow() As CalendarsRow
            Return CType(Me.NewRow,CalendarsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CalendarsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CalendarsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CalendarsRowChangedEvent) Is Nothing) Then
                RaiseEvent CalendarsRowChanged(Me, New CalendarsRowChangeEvent(CType(e.Row,CalendarsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CalendarsRowChangingEvent) Is Nothing) Then
                RaiseEvent CalendarsRowChanging(Me, New CalendarsRowChangeEvent(CType(e.Row,CalendarsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CalendarsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CalendarsRowDeleted(Me, New CalendarsRowChangeEvent(CType(e.Row,CalendarsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CalendarsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CalendarsRowDeleting(Me, New CalendarsRowChangeEvent(CType(e.Row,CalendarsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCalendarsRow(ByVal row As CalendarsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As StatusingDataSet = New StatusingDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CalendarsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LocalBaseCalendarsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCAL_NAME As Global.System.Data.DataColumn
        
        Private columnCAL_BASE_UID As Global.System.Data.DataColumn
        
        Private columnCAL_IS_BASE_CAL As Global.System.Data.DataColumn
        
        Private columnCAL_BINARY_DATA As Global.System.Data.DataColumn
        
        Private columnCAL_INFO As Global.System.Data.DataColumn
        
        Private columnCAL_UID As Global.System.Data.DataColumn
        
        Private columnPROJ_UID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LocalBaseCalendars"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_BASE_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_BASE_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_IS_BASE_CALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_IS_BASE_CAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_BINARY_DATAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_BINARY_DATA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_INFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_INFO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAL_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAL_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROJ_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROJ_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LocalBaseCalendarsRow
            Get
                Return CType(Me.Rows(index),LocalBaseCalendarsRow)
            End Get
        End Property
        
        Public Event LocalBaseCalendarsRowChanging As LocalBaseCalendarsRowChangeEventHandler
        
        Public Event LocalBaseCalendarsRowChanged As LocalBaseCalendarsRowChangeEventHandler
        
        Public Event LocalBaseCalendarsRowDeleting As LocalBaseCalendarsRowChangeEventHandler
        
        Public Event LocalBaseCalendarsRowDeleted As LocalBaseCalendarsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLocalBaseCalendarsRow(ByVal row As LocalBaseCalendarsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLocalBaseCalendarsRow(ByVal CAL_NAME As String, ByVal CAL_BASE_UID As Global.System.Guid, ByVal CAL_IS_BASE_CAL As Boolean, ByVal CAL_BINARY_DATA() As Byte, ByVal CAL_INFO() As Byte, ByVal CAL_UID As Global.System.Guid, ByVal PROJ_UID As Global.System.Guid) As LocalBaseCalendarsRow
            Dim rowLocalBaseCalendarsRow As LocalBaseCalendarsRow = CType(Me.NewRow,LocalBaseCalendarsRow)
            Dim columnValuesArray() As Object = New Object() {CAL_NAME, CAL_BASE_UID, CAL_IS_BASE_CAL, CAL_BINARY_DATA, CAL_INFO, CAL_UID, PROJ_UID}
            rowLocalBaseCalendarsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLocalBaseCalendarsRow)
            Return rowLocalBaseCalendarsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPROJ_UIDCAL_UID(ByVal PROJ_UID As Global.System.Guid, ByVal CAL_UID As Global.System.Guid) As LocalBaseCalendarsRow
            Return CType(Me.Rows.Find(New Object() {PROJ_UID, CAL_UID}),LocalBaseCalendarsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LocalBaseCalendarsDataTable = CType(MyBase.Clone,LocalBaseCalendarsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LocalBaseCalendarsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCAL_NAME = MyBase.Columns("CAL_NAME")
            Me.columnCAL_BASE_UID = MyBase.Columns("CAL_BASE_UID")
            Me.columnCAL_IS_BASE_CAL = MyBase.Columns("CAL_IS_BASE_CAL")
            Me.columnCAL_BINARY_DATA = MyBase.Columns("CAL_BINARY_DATA")
            Me.columnCAL_INFO = MyBase.Columns("CAL_INFO")
            Me.columnCAL_UID = MyBase.Columns("CAL_UID")
            Me.columnPROJ_UID = MyBase.Columns("PROJ_UID")
        End Sub
        
    End Class
    
End Class
