Partial Public Class ResourceDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResourceAvailabilitiesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ResourceDataSet = New ResourceDataSet()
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
            attribute2.FixedValue = "ResourceAvailabilitiesDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResourcesRow
        Inherits Global.System.Data.DataRow
        
        Private tableResources As ResourcesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResources = CType(Me.Table,ResourcesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_UID() As Global.System.Guid
            Get
                Dim r As Object = Me(Me.tableResources.RES_UIDColumn)
                If (r Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(r,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableResources.RES_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ID() As Integer
            Get
                Return CType(Me(Me.tableResources.RES_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableResources.RES_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_TYPE() As Integer
            Get
                Return CType(Me(Me.tableResources.RES_TYPEColumn),Integer)
            End Get
            Set
                Me(Me.tableResources.RES_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HAS_NOTES() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_HAS_NOTESColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_HAS_NOTES in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_HAS_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_CAN_LEVEL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_CAN_LEVELColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_CAN_LEVEL in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_CAN_LEVELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_ACCRUE_AT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_ACCRUE_ATColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_ACCRUE_AT in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_ACCRUE_ATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_BOOKING_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_BOOKING_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_BOOKING_TYPE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_BOOKING_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_NAME() As String
            Get
                Return CType(Me(Me.tableResources.RES_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableResources.RES_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_INITIALS() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_INITIALSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_INITIALS in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_INITIALSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_PHONETICS() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_PHONETICSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_PHONETICS in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_PHONETICSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_MATERIAL_LABEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_MATERIAL_LABELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_MATERIAL_LABEL in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_MATERIAL_LABELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_RTF_NOTES() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_RTF_NOTESColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_RTF_NOTES in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_RTF_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WRES_ACCOUNT() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.WRES_ACCOUNTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte WRES_ACCOUNT in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.WRES_ACCOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_IS_WINDOWS_USER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_IS_WINDOWS_USERColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_IS_WINDOWS_USER in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_IS_WINDOWS_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WRES_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.WRES_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte WRES_EMAIL in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.WRES_EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WRES_EMAIL_LANGUAGE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResources.WRES_EMAIL_LANGUAGEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte WRES_EMAIL_LANGUAGE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.WRES_EMAIL_LANGUAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_CHECKOUTBY() As Global.System.Guid
            Get
                Try 
                    Dim r As Object = Me(Me.tableResources.RES_CHECKOUTBYColumn)
                    If (r Is Nothing) Then
                        Return New Global.System.Guid()
                    Else
                        Return CType(r,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_CHECKOUTBY in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_CHECKOUTBYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_CHECKOUTDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_CHECKOUTDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_CHECKOUTDATE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_CHECKOUTDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HYPERLINK_FRIENDLY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_HYPERLINK_FRIENDLY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_HYPERLINK_FRIENDLY_NAME in Tabelle Resources ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_HYPERLINK_FRIENDLY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HYPERLINK_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_HYPERLINK_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_HYPERLINK_ADDRESS in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_HYPERLINK_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HYPERLINK_SUB_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_HYPERLINK_SUB_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_HYPERLINK_SUB_ADDRESS in Tabelle Resources ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_HYPERLINK_SUB_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_CODE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_GROUP() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_GROUPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_GROUP in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_GROUPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_EXTERNAL_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_EXTERNAL_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_EXTERNAL_ID in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_EXTERNAL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_TIMESHEET_MGR_UID() As Global.System.Guid
            Get
                Try 
                    Dim r As Object = Me(Me.tableResources.RES_TIMESHEET_MGR_UIDColumn)
                    If (r Is Nothing) Then
                        Return New Global.System.Guid()
                    Else
                        Return CType(r,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_TIMESHEET_MGR_UID in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_TIMESHEET_MGR_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_DEF_ASSN_OWNER() As Global.System.Guid
            Get
                Try 
                    Dim r As Object = Me(Me.tableResources.RES_DEF_ASSN_OWNERColumn)
                    If (r Is Nothing) Then
                        Return New Global.System.Guid()
                    Else
                        Return CType(r,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_DEF_ASSN_OWNER in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_DEF_ASSN_OWNERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_HIRE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_HIRE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_HIRE_DATE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_HIRE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_TERMINATION_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_TERMINATION_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_TERMINATION_DATE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_TERMINATION_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_IS_TEAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_IS_TEAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_IS_TEAM in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_IS_TEAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_COST_CENTER() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_COST_CENTERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_COST_CENTER in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_COST_CENTERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RES_NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tableResources.RES_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RES_NOTES in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.RES_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaseCalendarUniqueId() As Global.System.Guid
            Get
                Try 
                    Dim r As Object = Me(Me.tableResources.BaseCalendarUniqueIdColumn)
                    If (r Is Nothing) Then
                        Return New Global.System.Guid()
                    Else
                        Return CType(r,Global.System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BaseCalendarUniqueId in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.BaseCalendarUniqueIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CREATED_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResources.CREATED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CREATED_DATE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.CREATED_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MOD_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResources.MOD_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte MOD_DATE in Tabelle Resources ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResources.MOD_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_HAS_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_HAS_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_HAS_NOTESNull()
            Me(Me.tableResources.RES_HAS_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_CAN_LEVELNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_CAN_LEVELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_CAN_LEVELNull()
            Me(Me.tableResources.RES_CAN_LEVELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_ACCRUE_ATNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_ACCRUE_ATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_ACCRUE_ATNull()
            Me(Me.tableResources.RES_ACCRUE_ATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_BOOKING_TYPENull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_BOOKING_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_BOOKING_TYPENull()
            Me(Me.tableResources.RES_BOOKING_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_INITIALSNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_INITIALSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_INITIALSNull()
            Me(Me.tableResources.RES_INITIALSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_PHONETICSNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_PHONETICSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_PHONETICSNull()
            Me(Me.tableResources.RES_PHONETICSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRES_MATERIAL_LABELNull() As Boolean
            Return Me.IsNull(Me.tableResources.RES_MATERIAL_LABELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRES_MATERIAL_LABELNull()
            Me(Me.tableResources.RES_MATERIAL_LABELColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
