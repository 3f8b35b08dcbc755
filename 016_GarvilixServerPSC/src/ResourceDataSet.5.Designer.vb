Partial Public Class ResourceDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResourceRatesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ResourceRatesRowDeleted As ResourceRatesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddResourceRatesRow(ByVal row As ResourceRatesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddResourceRatesRow(ByVal parentResourcesRowByResourcesResourceRates As ResourcesRow, ByVal RES_RATE_TABLE As Integer, ByVal RES_RATE_EFFECTIVE_DATE As Date, ByVal RES_STD_RATE As Double, ByVal RES_OVT_RATE As Double, ByVal RES_COST_PER_USE As Double) As ResourceRatesRow
            Dim rowResourceRatesRow As ResourceRatesRow = CType(Me.NewRow,ResourceRatesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RES_RATE_TABLE, RES_RATE_EFFECTIVE_DATE, RES_STD_RATE, RES_OVT_RATE, RES_COST_PER_USE}
            If (Not (parentResourcesRowByResourcesResourceRates) Is Nothing) Then
                columnValuesArray(0) = parentResourcesRowByResourcesResourceRates(0)
            End If
            rowResourceRatesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResourceRatesRow)
            Return rowResourceRatesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResourceRatesDataTable = CType(MyBase.Clone,ResourceRatesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResourceRatesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRES_UID = MyBase.Columns("RES_UID")
            Me.columnRES_RATE_TABLE = MyBase.Columns("RES_RATE_TABLE")
            Me.columnRES_RATE_EFFECTIVE_DATE = MyBase.Columns("RES_RATE_EFFECTIVE_DATE")
            Me.columnRES_STD_RATE = MyBase.Columns("RES_STD_RATE")
            Me.columnRES_OVT_RATE = MyBase.Columns("RES_OVT_RATE")
            Me.columnRES_COST_PER_USE = MyBase.Columns("RES_COST_PER_USE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRES_UID = New Global.System.Data.DataColumn("RES_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID)
            Me.columnRES_RATE_TABLE = New Global.System.Data.DataColumn("RES_RATE_TABLE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_RATE_TABLE)
            Me.columnRES_RATE_EFFECTIVE_DATE = New Global.System.Data.DataColumn("RES_RATE_EFFECTIVE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_RATE_EFFECTIVE_DATE)
            Me.columnRES_STD_RATE = New Global.System.Data.DataColumn("RES_STD_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_STD_RATE)
            Me.columnRES_OVT_RATE = New Global.System.Data.DataColumn("RES_OVT_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_OVT_RATE)
            Me.columnRES_COST_PER_USE = New Global.System.Data.DataColumn("RES_COST_PER_USE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_COST_PER_USE)
            Me.columnRES_UID.AllowDBNull = false
            Me.columnRES_RATE_TABLE.AllowDBNull = false
            Me.columnRES_RATE_TABLE.DefaultValue = CType(0,Integer)
            Me.columnRES_STD_RATE.DefaultValue = CType(0,Double)
            Me.columnRES_OVT_RATE.DefaultValue = CType(0,Double)
            Me.columnRES_COST_PER_USE.DefaultValue = CType(0,Double)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewResourceRatesRow() As ResourceRatesRow
            Return CType(Me.NewRow,ResourceRatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResourceRatesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResourceRatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResourceRatesRowChangedEvent) Is Nothing) Then
                RaiseEvent ResourceRatesRowChanged(Me, New ResourceRatesRowChangeEvent(CType(e.Row,ResourceRatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResourceRatesRowChangingEvent) Is Nothing) Then
                RaiseEvent ResourceRatesRowChanging(Me, New ResourceRatesRowChangeEvent(CType(e.Row,ResourceRatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResourceRatesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResourceRatesRowDeleted(Me, New ResourceRatesRowChangeEvent(CType(e.Row,ResourceRatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResourceRatesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResourceRatesRowDeleting(Me, New ResourceRatesRowChangeEvent(CType(e.Row,ResourceRatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResourceRatesRow(ByVal row As ResourceRatesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ResourceDataSet = New ResourceDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ResourceRatesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class ResourceAvailabilitiesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnRES_UID As Global.System.Data.DataColumn
        
        Private columnRES_AVAIL_FROM As Global.System.Data.DataColumn
        
        Private columnRES_AVAIL_TO As Global.System.Data.DataColumn
        
        Private columnRES_AVAIL_UNITS As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ResourceAvailabilities"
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
        Public ReadOnly Property RES_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_AVAIL_FROMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_AVAIL_FROM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_AVAIL_TOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_AVAIL_TO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RES_AVAIL_UNITSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRES_AVAIL_UNITS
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResourceAvailabilitiesRow
            Get
                Return CType(Me.Rows(index),ResourceAvailabilitiesRow)
            End Get
        End Property
        
        Public Event ResourceAvailabilitiesRowChanging As ResourceAvailabilitiesRowChangeEventHandler
        
        Public Event ResourceAvailabilitiesRowChanged As ResourceAvailabilitiesRowChangeEventHandler
        
        Public Event ResourceAvailabilitiesRowDeleting As ResourceAvailabilitiesRowChangeEventHandler
        
        Public Event ResourceAvailabilitiesRowDeleted As ResourceAvailabilitiesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddResourceAvailabilitiesRow(ByVal row As ResourceAvailabilitiesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddResourceAvailabilitiesRow(ByVal parentResourcesRowByResourcesResourceAvailabilities As ResourcesRow, ByVal RES_AVAIL_FROM As Date, ByVal RES_AVAIL_TO As Date, ByVal RES_AVAIL_UNITS As Double) As ResourceAvailabilitiesRow
            Dim rowResourceAvailabilitiesRow As ResourceAvailabilitiesRow = CType(Me.NewRow,ResourceAvailabilitiesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RES_AVAIL_FROM, RES_AVAIL_TO, RES_AVAIL_UNITS}
            If (Not (parentResourcesRowByResourcesResourceAvailabilities) Is Nothing) Then
                columnValuesArray(0) = parentResourcesRowByResourcesResourceAvailabilities(0)
            End If
            rowResourceAvailabilitiesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResourceAvailabilitiesRow)
            Return rowResourceAvailabilitiesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResourceAvailabilitiesDataTable = CType(MyBase.Clone,ResourceAvailabilitiesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResourceAvailabilitiesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRES_UID = MyBase.Columns("RES_UID")
            Me.columnRES_AVAIL_FROM = MyBase.Columns("RES_AVAIL_FROM")
            Me.columnRES_AVAIL_TO = MyBase.Columns("RES_AVAIL_TO")
            Me.columnRES_AVAIL_UNITS = MyBase.Columns("RES_AVAIL_UNITS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRES_UID = New Global.System.Data.DataColumn("RES_UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_UID)
            Me.columnRES_AVAIL_FROM = New Global.System.Data.DataColumn("RES_AVAIL_FROM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_AVAIL_FROM)
            Me.columnRES_AVAIL_TO = New Global.System.Data.DataColumn("RES_AVAIL_TO", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_AVAIL_TO)
            Me.columnRES_AVAIL_UNITS = New Global.System.Data.DataColumn("RES_AVAIL_UNITS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRES_AVAIL_UNITS)
            Me.columnRES_UID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewResourceAvailabilitiesRow() As ResourceAvailabilitiesRow
            Return CType(Me.NewRow,ResourceAvailabilitiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResourceAvailabilitiesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResourceAvailabilitiesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResourceAvailabilitiesRowChangedEvent) Is Nothing) Then
                RaiseEvent ResourceAvailabilitiesRowChanged(Me, New ResourceAvailabilitiesRowChangeEvent(CType(e.Row,ResourceAvailabilitiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResourceAvailabilitiesRowChangingEvent) Is Nothing) Then
                RaiseEvent ResourceAvailabilitiesRowChanging(Me, New ResourceAvailabilitiesRowChangeEvent(CType(e.Row,ResourceAvailabilitiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResourceAvailabilitiesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResourceAvailabilitiesRowDeleted(Me, New ResourceAvailabilitiesRowChangeEvent(CType(e.Row,ResourceAvailabilitiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResourceAvailabilitiesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResourceAvailabilitiesRowDeleting(Me, New ResourceAvailabilitiesRowChangeEvent(CType(e.Row,ResourceAvailabilitiesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResourceAvailabilitiesRow(ByVal row As ResourceAvailabilitiesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
