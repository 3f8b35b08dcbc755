' Holds the completion data for asynchronous calls to a statusing web service, and the fault
' contracts that service can return. Each CompletedEventArgs class is built by code in this
' assembly, because its constructor is Friend. It is built from the object array one operation
' returned, plus any error, the cancel flag and the caller's user state. A completion handler then
' reads Result, which rethrows a stored error or cancellation before it casts the first array
' element to that operation's return type. The SvcStatusing namespace holds a three-level fault
' hierarchy that a data contract serializer maps to and from fault XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Completion data for reading submitted status approvals. The payload is a StatusApprovalDataSet,
''' the same type the in-process approvals read returns, so code that consumes one can take the
''' other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadStatusApprovalsSubmittedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values of the call, in the order the operation returned them. Only index 0 is
    ''' ever read, so the array must be non-empty whenever Result is accessed.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The base constructor records the error, cancel flag and user state that
    ''' RaiseExceptionIfNecessary checks later. The array reference is stored as given, so later
    ''' changes to that array by its creator show through Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusApprovalDataSet
        Get
            ' Runs before any cast. If Error is set, it throws TargetInvocationException with that
            ' error as the inner exception. Otherwise, if the call was cancelled, it throws
            ' InvalidOperationException. A failed or cancelled call therefore never reaches
            ' results(0).
            Me.RaiseExceptionIfNecessary
            ' A Nothing element comes back as Nothing. An element of any other type raises
            ' InvalidCastException here, not inside the handler's own code.
            Return CType(Me.results(0),StatusApprovalDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for the transaction-details read. It shares its
''' StatusApprovalTransactionDetailsDataSet payload type with
''' ReadStatusApprovalDetailsCompletedEventArgs below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadTransactionDetailsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusApprovalTransactionDetailsDataSet
        Get
            ' Accessing Result on a faulted call throws on every read, so handlers should check
            ' Error or Cancelled first if they want to avoid exceptions.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusApprovalTransactionDetailsDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading the details of one or more status approvals. The payload type is
''' identical to the transaction-details read above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadStatusApprovalDetailsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusApprovalTransactionDetailsDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusApprovalTransactionDetailsDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for queuing the application of status approvals. The payload is a
''' StatusTransactionDataSet rather than an approval dataset, which is unlike the read operations
''' around it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueueApplyStatusApprovalsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusTransactionDataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Only the first returned value is exposed. Any further elements the operation placed
            ' in results stay unreachable through this class.
            Return CType(Me.results(0),StatusTransactionDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading approvals still in process. It returns the same
''' StatusApprovalDataSet as the submitted-approvals read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadStatusApprovalsInProcessCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusApprovalDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusApprovalDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for setting assignment work data. The operation's single return value is an
''' Integer rather than a dataset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SetAssignmentWorkDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' With a value type, CType(Nothing, Integer) yields 0. An element left as Nothing
            ' therefore reads as zero and cannot be told apart from a real zero returned by the
            ' service. A non-numeric element raises InvalidCastException.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading assignment dependencies. It shares
''' StatusingAssignmentDependenciesDataSet with the summary-task-path read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadAssignmentDependenciesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusingAssignmentDependenciesDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusingAssignmentDependenciesDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading a summary task path. The payload type matches the dependencies read
''' above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadSummaryTaskPathCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusingAssignmentDependenciesDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusingAssignmentDependenciesDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a status read. Its StatusingDataSet payload is also what the team status
''' read returns.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusingDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusingDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a team status read, which carries a StatusingDataSet like the single status
''' read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadTeamStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusingDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusingDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading timephased status data. The payload is a
''' StatusingTimephasedActualsDataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadStatusTimephasedDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusingTimephasedActualsDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusingTimephasedActualsDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading assignments, which carries a StatusingAssignmentsDataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadAssignmentsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As StatusingAssignmentsDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),StatusingAssignmentsDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading a published note for a task. The payload is a raw Byte array rather
''' than a dataset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadPublishedNoteForTaskCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Byte()
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast returns the stored array itself, not a copy. If one handler changes its
            ' bytes, every other reader of this same instance sees the change.
            Return CType(Me.results(0),Byte())
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading assignment history, which carries an AssnHistoryDataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadAssignmentHistoryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As AssnHistoryDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),AssnHistoryDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for a schedule read, which carries a ScheduleDataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadMyScheduleCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ScheduleDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ScheduleDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading assignments available for delegation, which carries a
''' DelegationDataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadAssignmentsForDelegationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DelegationDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DelegationDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for reading import timesheet data, which carries an ImportTimesheetDataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadImportTimesheetDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ImportTimesheetDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ImportTimesheetDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for fetching a new-task count. It returns an Integer, so the zero-for-Nothing
''' rule of the work-data result also applies here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNewTaskCountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

Namespace SvcStatusing
    
    ''' <summary>
    ''' Base fault contract. The KnownType attributes let the serializer accept a DefaultServerFault
    ''' or a ServerExecutionFault wherever a ServerFault is declared; without them, a derived fault
    ''' in the XML would fail to deserialize. The contract name and namespace fix the XML element
    ''' identity, so renaming the class does not change the wire format.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ServerFault", [Namespace]:="http://Microsoft.Office.Project.Interfaces/"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DefaultServerFault)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(ServerExecutionFault))>  _
    Public Class ServerFault
        Implements System.Runtime.Serialization.IExtensibleDataObject
        
        ''' <summary>
        ''' Holds any XML members the serializer received but this class does not declare. They are
        ''' written back out when the object is serialized again, so a round trip keeps data from
        ''' newer service versions.
        ''' </summary>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private ActorField As String
        
        ''' <summary>
        ''' The only non-string member. An absent value deserializes to 0.
        ''' </summary>
        Private LastErrorField As Integer
        
        Private MessageField As String
        
        Private SourceField As String
        
        Private StackTraceField As String
        
        Private TargetSiteField As String
        
        ''' <summary>
        ''' Implements IExtensibleDataObject for the serializer. Code outside serialization normally
        ''' has no reason to set it.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order given, the serializer writes these data members alphabetically by name:
        ''' Actor, LastError, Message, Source, StackTrace, TargetSite. Incoming XML must follow that
        ''' order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Actor() As String
            Get
                Return Me.ActorField
            End Get
            Set
                Me.ActorField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastError() As Integer
            Get
                Return Me.LastErrorField
            End Get
            Set
                Me.LastErrorField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Message() As String
            Get
                Return Me.MessageField
            End Get
            Set
                Me.MessageField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Source() As String
            Get
                Return Me.SourceField
            End Get
            Set
                Me.SourceField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StackTrace() As String
            Get
                Return Me.StackTraceField
            End Get
            Set
                Me.StackTraceField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TargetSite() As String
            Get
                Return Me.TargetSiteField
            End Get
            Set
                Me.TargetSiteField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds no members and exists as its own contract name in the fault hierarchy. Its KnownType
    ''' entry lets ServerExecutionFault appear where DefaultServerFault is declared.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DefaultServerFault", [Namespace]:="http://Microsoft.Office.Project.Interfaces/"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(ServerExecutionFault))>  _
    Public Class DefaultServerFault
        Inherits ServerFault
    End Class
    
    ''' <summary>
    ''' Most derived fault. It carries every ServerFault member plus free-form exception details.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ServerExecutionFault", [Namespace]:="http://Microsoft.Office.Project.Interfaces/")>  _
    Public Class ServerExecutionFault
        Inherits DefaultServerFault
        
        ''' <summary>
        ''' Kept as an untyped XmlElement, so the details pass through without a schema. Callers
        ''' must parse the element themselves.
        ''' </summary>
        Private ExceptionDetailsField As System.Xml.XmlElement
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ExceptionDetails() As System.Xml.XmlElement
            Get
                Return Me.ExceptionDetailsField
            End Get
            Set
                Me.ExceptionDetailsField = value
            End Set
        End Property
    End Class
End Namespace
