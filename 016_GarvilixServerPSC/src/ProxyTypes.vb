Option Strict Off
Option Explicit On

' Types of the PSI web-service proxies that the generated proxy files name but do not hold:
' enumerations, DataSets of operations Garvilix does not call, completion delegates and event
' arguments.

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/")>  _
Public Enum SortColumn
    '''<remarks/>
    QueueCompletedTime
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/")>  _
Public Enum SortOrder
    '''<remarks/>
    Descending
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Resource/")>  _
Public Enum ResourceActiveFilter
    '''<remarks/>
    All
End Enum

'''<summary>
''' Typed DataSet of PSI operations that Garvilix does not call; it holds no table.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ResourceAuthorizationDataSet")>  _
Public Class ResourceAuthorizationDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Non-user code for the debugger, so Just My Code steps over it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' The plain DataSet constructor. No tables, relations or constraints are added, so the
        ' object stays empty.
        MyBase.New
        ' DataSetName is the root element of WriteXml and GetXml output and matches the XmlRoot
        ' name given on the class.
        Me.DataSetName = "ResourceAuthorizationDataSet"
        ' Elements and the schema's target namespace written by this DataSet use this namespace,
        ' which ends in the DataSet's name.
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ResourceAuthorizationDataSet/"
    End Sub
End Class

'''<summary>
''' Typed DataSet of PSI operations that Garvilix does not call; it holds no table.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ResourceAssignmentDataSet")>  _
Public Class ResourceAssignmentDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' The debugger steps over this constructor under Just My Code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' Only the base constructor runs, so ResourceAssignmentDataSet starts with Tables.Count at
        ' zero.
        MyBase.New
        ' This must match the XmlRoot name so that DataSet and XmlSerializer output share one root
        ' element.
        Me.DataSetName = "ResourceAssignmentDataSet"
        ' Namespace of every element this DataSet writes. Changing it changes the XML on both
        ' write and read.
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ResourceAssignmentDataSet/"
    End Sub
End Class

'''<summary>
''' Typed DataSet of PSI operations that Garvilix does not call; it holds no table.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ScheduleDataSet")>  _
Public Class ScheduleDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Hidden from Just My Code stepping.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' Creates an empty DataSet. Nothing adds tables here.
        MyBase.New
        ' The same name as the ScheduleDataSet XmlRoot attribute, used as the root element by
        ' WriteXml.
        Me.DataSetName = "ScheduleDataSet"
        ' Sets the namespace of written elements and the target namespace of the schema.
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ScheduleDataSet/"
    End Sub
End Class

'''<summary>
''' Typed DataSet of PSI operations that Garvilix does not call; it holds no table.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("SummaryTaskPathDataSet")>  _
Public Class SummaryTaskPathDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Non-user code, so the debugger steps over it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' The base constructor alone, so SummaryTaskPathDataSet has no tables after construction.
        MyBase.New
        ' This is kept equal to the XmlRoot name, so both serialization routes write the same root
        ' element.
        Me.DataSetName = "SummaryTaskPathDataSet"
        ' Namespace for elements and schema, ending in the DataSet's own name like the other
        ' DataSets in this file.
        Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/SummaryTaskPathDataSet/"
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadCustomFieldsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The return values of the asynchronous call. Result reads element 0 as the
    ''' CustomFieldDataSet.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code of this assembly creates these arguments. exception, cancelled and
    ''' userState go to AsyncCompletedEventArgs, which exposes them as Error, Cancelled and
    ''' UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference itself, so Result reads whatever the array holds when it is
        ' accessed.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CustomFieldDataSet
        Get
            ' Throws before any cast. Error not Nothing raises TargetInvocationException wrapping
            ' it, and Cancelled raises InvalidOperationException, so a failed or cancelled call
            ' never yields a Result.
            Me.RaiseExceptionIfNecessary
            ' CType converts element 0. A null results array or an empty one throws here. A
            ' Nothing element returns Nothing, and an element of another type raises
            ' InvalidCastException.
            Return CType(Me.results(0),CustomFieldDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadCustomFieldsByMdPropUidsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the call's return values. Result reads only index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Reachable only inside this assembly. The base class keeps exception, cancelled and userState
    ''' for Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is stored by reference, not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CustomFieldDataSet
        Get
            ' Checks Error and then Cancelled, and throws for either one, so reading Result after
            ' a failed call raises instead of returning data.
            Me.RaiseExceptionIfNecessary
            ' Index 0 must hold a CustomFieldDataSet or Nothing. A missing array or element fails
            ' here with an exception.
            Return CType(Me.results(0),CustomFieldDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadCustomFieldsByEntityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values in call order. This class reads only the first one.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor. The three trailing arguments are handed unchanged to
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the reference given, as the other event argument classes here do.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CustomFieldDataSet
        Get
            ' Raises TargetInvocationException when Error is set, or InvalidOperationException
            ' when cancelled, before touching results.
            Me.RaiseExceptionIfNecessary
            ' The same cast as the other CustomField results. An empty or null array throws, and a
            ' wrong type raises InvalidCastException.
            Return CType(Me.results(0),CustomFieldDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub ReadStatusTimephasedDataCompletedEventHandler(ByVal sender As Object, ByVal e As ReadStatusTimephasedDataCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub ReadSummaryTaskPathCompletedEventHandler(ByVal sender As Object, ByVal e As ReadSummaryTaskPathCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub ReadTeamStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ReadTeamStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub ReadTransactionDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadTransactionDetailsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub ReadUserListCompletedEventHandler(ByVal sender As Object, ByVal e As ReadUserListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub RetryCorrelationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub RetryJobCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub SetAssignmentWorkDataCompletedEventHandler(ByVal sender As Object, ByVal e As SetAssignmentWorkDataCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub SetQueueConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub SetResourceAuthorizationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub SubmitStatusCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub UnblockCorrelationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub UpdateCustomFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub UpdateLookupTablesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub UpdateLookupTablesMultiLangCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub UpdateResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateResourcesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub UpdateStatusApprovalsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
Public Delegate Sub UpdateStatusCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
