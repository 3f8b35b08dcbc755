'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LookupTableMultiLangDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class LookupTableMultiLangDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLookupTables As LookupTablesDataTable
    
    Private tableLookupTableMaskStructures As LookupTableMaskStructuresDataTable
    
    Private tableLookupTableMaskValues As LookupTableMaskValuesDataTable
    
    Private tableLookupTableStructures As LookupTableStructuresDataTable
    
    Private tableLookupTableValues As LookupTableValuesDataTable
    
    Private tableLookupTableLanguages As LookupTableLanguagesDataTable
    
    Private relationLookupTablesLookupTableMaskStructures As Global.System.Data.DataRelation
    
    Private relationLookupTableMaskStructuresLookupTableMaskValues As Global.System.Data.DataRelation
    
    Private relationLookupTableStructuresLookupTableStructures As Global.System.Data.DataRelation
    
    Private relationLookupTablesLookupTableStructures As Global.System.Data.DataRelation
    
    Private relationLookupTableStructuresLookupTableValues As Global.System.Data.DataRelation
    
    Private relationLookupTablesLookupTableLanguages As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("LookupTables")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTablesDataTable(ds.Tables("LookupTables")))
            End If
            If (Not (ds.Tables("LookupTableMaskStructures")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableMaskStructuresDataTable(ds.Tables("LookupTableMaskStructures")))
            End If
            If (Not (ds.Tables("LookupTableMaskValues")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableMaskValuesDataTable(ds.Tables("LookupTableMaskValues")))
            End If
            If (Not (ds.Tables("LookupTableStructures")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableStructuresDataTable(ds.Tables("LookupTableStructures")))
            End If
            If (Not (ds.Tables("LookupTableValues")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableValuesDataTable(ds.Tables("LookupTableValues")))
            End If
            If (Not (ds.Tables("LookupTableLanguages")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableLanguagesDataTable(ds.Tables("LookupTableLanguages")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTables() As LookupTablesDataTable
        Get
            Return Me.tableLookupTables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTableMaskStructures() As LookupTableMaskStructuresDataTable
        Get
            Return Me.tableLookupTableMaskStructures
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTableMaskValues() As LookupTableMaskValuesDataTable
        Get
            Return Me.tableLookupTableMaskValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTableStructures() As LookupTableStructuresDataTable
        Get
            Return Me.tableLookupTableStructures
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTableValues() As LookupTableValuesDataTable
        Get
            Return Me.tableLookupTableValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LookupTableLanguages() As LookupTableLanguagesDataTable
        Get
            Return Me.tableLookupTableLanguages
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As LookupTableMultiLangDataSet = CType(MyBase.Clone,LookupTableMultiLangDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("LookupTables")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTablesDataTable(ds.Tables("LookupTables")))
            End If
            If (Not (ds.Tables("LookupTableMaskStructures")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableMaskStructuresDataTable(ds.Tables("LookupTableMaskStructures")))
            End If
            If (Not (ds.Tables("LookupTableMaskValues")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableMaskValuesDataTable(ds.Tables("LookupTableMaskValues")))
            End If
            If (Not (ds.Tables("LookupTableStructures")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableStructuresDataTable(ds.Tables("LookupTableStructures")))
            End If
            If (Not (ds.Tables("LookupTableValues")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableValuesDataTable(ds.Tables("LookupTableValues")))
            End If
            If (Not (ds.Tables("LookupTableLanguages")) Is Nothing) Then
                MyBase.Tables.Add(New LookupTableLanguagesDataTable(ds.Tables("LookupTableLanguages")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableLookupTables = CType(MyBase.Tables("LookupTables"),LookupTablesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTables) Is Nothing) Then
                Me.tableLookupTables.InitVars
            End If
        End If
        Me.tableLookupTableMaskStructures = CType(MyBase.Tables("LookupTableMaskStructures"),LookupTableMaskStructuresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTableMaskStructures) Is Nothing) Then
                Me.tableLookupTableMaskStructures.InitVars
            End If
        End If
        Me.tableLookupTableMaskValues = CType(MyBase.Tables("LookupTableMaskValues"),LookupTableMaskValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTableMaskValues) Is Nothing) Then
                Me.tableLookupTableMaskValues.InitVars
            End If
        End If
        Me.tableLookupTableStructures = CType(MyBase.Tables("LookupTableStructures"),LookupTableStructuresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTableStructures) Is Nothing) Then
                Me.tableLookupTableStructures.InitVars
            End If
        End If
        Me.tableLookupTableValues = CType(MyBase.Tables("LookupTableValues"),LookupTableValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTableValues) Is Nothing) Then
                Me.tableLookupTableValues.InitVars
            End If
        End If
        Me.tableLookupTableLanguages = CType(MyBase.Tables("LookupTableLanguages"),LookupTableLanguagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLookupTableLanguages) Is Nothing) Then
                Me.tableLookupTableLanguages.InitVars
            End If
        End If
        Me.relationLookupTablesLookupTableMaskStructures = Me.Relations("LookupTablesLookupTableMaskStructures")
        Me.relationLookupTableMaskStructuresLookupTableMaskValues = Me.Relations("LookupTableMaskStructuresLookupTableMaskValues")
        Me.relationLookupTableStructuresLookupTableStructures = Me.Relations("LookupTableStructuresLookupTableStructures")
        Me.relationLookupTablesLookupTableStructures = Me.Relations("LookupTablesLookupTableStructures")
        Me.relationLookupTableStructuresLookupTableValues = Me.Relations("LookupTableStructuresLookupTableValues")
        Me.relationLookupTablesLookupTableLanguages = Me.Relations("LookupTablesLookupTableLanguages")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "LookupTableMultiLangDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/LookupTableMultiLan"& _ 
            "gDataSet/"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLookupTables = New LookupTablesDataTable()
        MyBase.Tables.Add(Me.tableLookupTables)
        Me.tableLookupTableMaskStructures = New LookupTableMaskStructuresDataTable()
        MyBase.Tables.Add(Me.tableLookupTableMaskStructures)
        Me.tableLookupTableMaskValues = New LookupTableMaskValuesDataTable()
        MyBase.Tables.Add(Me.tableLookupTableMaskValues)
        Me.tableLookupTableStructures = New LookupTableStructuresDataTable()
        MyBase.Tables.Add(Me.tableLookupTableStructures)
        Me.tableLookupTableValues = New LookupTableValuesDataTable()
        MyBase.Tables.Add(Me.tableLookupTableValues)
        Me.tableLookupTableLanguages = New LookupTableLanguagesDataTable()
        MyBase.Tables.Add(Me.tableLookupTableLanguages)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTablesLookupTableMaskStructures", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableMaskStructures.LT_UIDColumn})
        Me.tableLookupTableMaskStructures.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTableMaskStructuresLookupTableMaskValues", New Global.System.Data.DataColumn() {Me.tableLookupTableMaskStructures.LT_UIDColumn, Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LEVELColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableMaskValues.LT_UIDColumn, Me.tableLookupTableMaskValues.LT_MASK_STRUCT_LEVELColumn})
        Me.tableLookupTableMaskValues.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTableStructuresLookupTableStructures", New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_STRUCT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_PARENT_STRUCT_UIDColumn})
        Me.tableLookupTableStructures.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTablesLookupTableStructures", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_UIDColumn})
        Me.tableLookupTableStructures.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTableStructuresLookupTableValues", New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_STRUCT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableValues.LT_STRUCT_UIDColumn})
        Me.tableLookupTableValues.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("LookupTablesLookupTableLanguages", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableLanguages.LT_UIDColumn})
        Me.tableLookupTableLanguages.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationLookupTablesLookupTableMaskStructures = New Global.System.Data.DataRelation("LookupTablesLookupTableMaskStructures", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableMaskStructures.LT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTablesLookupTableMaskStructures)
        Me.relationLookupTableMaskStructuresLookupTableMaskValues = New Global.System.Data.DataRelation("LookupTableMaskStructuresLookupTableMaskValues", New Global.System.Data.DataColumn() {Me.tableLookupTableMaskStructures.LT_UIDColumn, Me.tableLookupTableMaskStructures.LT_MASK_STRUCT_LEVELColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableMaskValues.LT_UIDColumn, Me.tableLookupTableMaskValues.LT_MASK_STRUCT_LEVELColumn}, false)
        Me.Relations.Add(Me.relationLookupTableMaskStructuresLookupTableMaskValues)
        Me.relationLookupTableStructuresLookupTableStructures = New Global.System.Data.DataRelation("LookupTableStructuresLookupTableStructures", New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_STRUCT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_PARENT_STRUCT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTableStructuresLookupTableStructures)
        Me.relationLookupTablesLookupTableStructures = New Global.System.Data.DataRelation("LookupTablesLookupTableStructures", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTablesLookupTableStructures)
        Me.relationLookupTableStructuresLookupTableValues = New Global.System.Data.DataRelation("LookupTableStructuresLookupTableValues", New Global.System.Data.DataColumn() {Me.tableLookupTableStructures.LT_STRUCT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableValues.LT_STRUCT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTableStructuresLookupTableValues)
        Me.relationLookupTablesLookupTableLanguages = New Global.System.Data.DataRelation("LookupTablesLookupTableLanguages", New Global.System.Data.DataColumn() {Me.tableLookupTables.LT_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableLookupTableLanguages.LT_UIDColumn}, false)
        Me.Relations.Add(Me.relationLookupTablesLookupTableLanguages)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTableMaskStructures() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTableMaskValues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTableStructures() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTableValues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLookupTableLanguages() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As LookupTableMultiLangDataSet = New LookupTableMultiLangDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LookupTablesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLT_UID As Global.System.Data.DataColumn
        
        Private columnLT_NAME As Global.System.Data.DataColumn
        
        Private columnLT_SORT_ORDER_ENUM As Global.System.Data.DataColumn
        
        Private columnLT_PRIMARY_LCID As Global.System.Data.DataColumn
        
        Private columnLT_FILL_ALL_LEVELS As Global.System.Data.DataColumn
        
        Private columnLT_CHECKOUTBY As Global.System.Data.DataColumn
        
        Private columnLT_CHECKOUTDATE As Global.System.Data.DataColumn
        
        Private columnMOD_DATE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LookupTables"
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
        Public ReadOnly Property LT_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_SORT_ORDER_ENUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_SORT_ORDER_ENUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_PRIMARY_LCIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_PRIMARY_LCID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_FILL_ALL_LEVELSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_FILL_ALL_LEVELS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_CHECKOUTBYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_CHECKOUTBY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_CHECKOUTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_CHECKOUTDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MOD_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOD_DATE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LookupTablesRow
            Get
                Return CType(Me.Rows(index),LookupTablesRow)
            End Get
        End Property
        
        Public Event LookupTablesRowChanging As LookupTablesRowChangeEventHandler
        
    End Class
    
End Class
