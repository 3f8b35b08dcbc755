' Holds the types that carry results and notifications for asynchronous SOAP web-service calls.
' Each CompletedEventArgs class keeps the object array that a finished call returns. Its Result
' property first rethrows any stored error or cancellation, then casts element 0 to the
' operation's return type. The delegates are the handler signatures for completion events.
' Handlers for operations that return nothing take the plain AsyncCompletedEventArgs, and the
' others take a matching args class. The enums give named integer values that XML serialization
' writes by member name, and several are bound to a service XML namespace through
' XmlTypeAttribute.
Imports System.ServiceModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel

Namespace ProjectWebSvc
  
  ''' <summary>
  ''' Completion data for a create-from-template call; its Result is a Guid unboxed from the first
  ''' slot of the returned array, so it only works if that slot holds a boxed Guid.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateProjectFromTemplateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values of the finished call, exactly as the creator passed them; Result reads
    ''' index 0 only, so a successful read needs at least one element.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend means only code in this assembly can build these args; the base constructor keeps the
    ''' error, cancel flag and user state that RaiseExceptionIfNecessary later checks.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' MyBase.New has to be the first statement in a VB constructor, so error and cancel state
        ' exist before the results array is stored.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference itself, not a copy, so a later change to that same array shows
        ' through Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Guid
        Get
            ' Throws before any unboxing: a TargetInvocationException wrapping Error when the call
            ' failed, or an InvalidOperationException when it was cancelled. Result therefore
            ' never returns a value from a failed call.
            Me.RaiseExceptionIfNecessary
            ' Unboxing fails with InvalidCastException if slot 0 holds something other than a
            ' Guid, and an empty array fails with IndexOutOfRangeException.
            Return CType(Me.results(0),System.Guid)
        End Get
    End Property
End Class

  ''' <summary>
  ''' Completion data for a single-project read; Result returns the ProjectDataSet held in slot 0 of
  ''' the call's result array.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadProjectCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as every args class here: slot 0 carries the one return value and any further
    ''' slots are never read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The three state values go to AsyncCompletedEventArgs unchanged, so Error, Cancelled and
    ''' UserState on this object are exactly what the completing code supplied.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ProjectDataSet
        Get
            ' Callers do not need to check Error first, because reading Result rethrows the
            ' failure. Wrap the read in a Try block when errors must be handled.
            Me.RaiseExceptionIfNecessary
            ' CType on a reference type returns the same object rather than a copy, and a Nothing
            ' slot casts to Nothing, so test the data set before using it.
            Return CType(Me.results(0),ProjectDataSet)
        End Get
    End Property
  End Class

  '''<remarks/>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadProjectEntitiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Result array for an entity read; the shape matches the single-project read, with one
    ''' ProjectDataSet expected at index 0.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Constructed with the call's outcome; a non-Nothing exception or a True cancelled flag makes
    ''' every later Result read throw instead of returning.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As ProjectDataSet
        Get
            ' Guards the cast below; after a failure slot 0 may be empty or missing, and this call
            ' stops the read before it is touched.
            Me.RaiseExceptionIfNecessary
            ' Returns Nothing when the service sent no data set, so an empty reply and a missing
            ' reply look the same to the caller.
            Return CType(Me.results(0),ProjectDataSet)
        End Get
    End Property
  End Class

  ''' <summary>
  ''' Completion data for a team read; unlike the project reads, Result is typed as
  ''' ProjectTeamDataSet, so a ProjectDataSet in slot 0 would fail the cast.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadProjectTeamCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the returned values; only the first is exposed, as a team data set.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Stores the outcome for later; nothing is validated here, so a wrong-typed or empty array
    ''' only shows up when Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    ''' <summary>
    ''' Typed accessor for the team data; each read repeats the error check, so a failed call throws
    ''' on every access, not just the first.
    ''' </summary>
    Public ReadOnly Property Result() As ProjectTeamDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ProjectTeamDataSet)
        End Get
    End Property
  End Class

  ''' <summary>
  ''' Completion data for a scheduling-context read; the payload type is ProjectContextDataSet,
  ''' which differs from the project and team data sets used elsewhere here.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
  System.Diagnostics.DebuggerStepThroughAttribute(),  _
  System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadSchedulingContextCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result slot for the context data set; index 0 is the only one read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same construction path as the sibling args classes: base state first, then the array
    ''' reference.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    ''' <summary>
    ''' Throws for failed or cancelled calls before casting, so a caller that catches nothing will
    ''' see the original fault wrapped in TargetInvocationException.
    ''' </summary>
    Public ReadOnly Property Result() As ProjectContextDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ProjectContextDataSet)
        End Get
    End Property
  End Class

  ''' <summary>
  ''' Completion data for a name lookup; Result is a String converted from slot 0.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetProjectNameFromProjectUidCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the returned values; slot 0 is expected to contain the name text.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Records the outcome of the lookup; the user state passed here lets a handler tell
    ''' overlapping lookups apart.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    ''' <summary>
    ''' CType to String goes through the VB runtime conversion rather than a plain unbox, so a
    ''' Nothing slot yields Nothing and some non-string values are turned into text instead of
    ''' throwing.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
  End Class

  '''<remarks/>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadServerListSeparatorCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Result array for a separator read; slot 0 should hold a single Char.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Stores the outcome; as with the others, bad content only surfaces when Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Char
        Get
            ' Stops the cast when the call failed or was cancelled, so no default character is
            ' handed back for a failed call.
            Me.RaiseExceptionIfNecessary
            ' CType to Char uses the VB runtime conversion, so a one-character String in slot 0
            ' converts to that character as well as a boxed Char does.
            Return CType(Me.results(0),Char)
        End Get
    End Property
  End Class

  '''<remarks/>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadProjectStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Completion data for a project status read; the payload is a ProjectDataSet, the same type
    ''' the project reads return.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Captures the call's outcome for the status read; construction never throws.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    ''' <summary>
    ''' Callers reading status get the whole data set and must pick the status columns from it
    ''' themselves.
    ''' </summary>
    Public ReadOnly Property Result() As ProjectDataSet
        Get
            ' Rethrows a stored error or cancellation before the data set is cast.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ProjectDataSet)
        End Get
    End Property
  End Class

  '''<remarks/>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueuePublishCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Result array for a publish request; note that the payload is a ProjectRelationsDataSet, not
    ''' a ProjectDataSet.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Same outcome handling as the sibling classes; the array reference is kept as given.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As ProjectRelationsDataSet
        Get
            ' Error and cancellation are raised here, so a handler that only reads Result still
            ' sees failures.
            Me.RaiseExceptionIfNecessary
            ' The cast targets ProjectRelationsDataSet, so changing the service's return type
            ' requires changing this line and the property type together.
            Return CType(Me.results(0),ProjectRelationsDataSet)
        End Get
    End Property
  End Class

  ''' <summary>
  ''' Completion data for creating work from a list; Result is a Guid, like the template-creation
  ''' args.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateOperationsWorkFromWssListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the returned values, with a boxed Guid expected at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Base state is set first so RaiseExceptionIfNecessary can act on it when Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Guid
        Get
            ' Prevents unboxing a missing value after a failure; without it a failed call would
            ' surface as a cast or index error instead of its real cause.
            Me.RaiseExceptionIfNecessary
            ' Unboxes slot 0 as a Guid; any other boxed type throws InvalidCastException.
            Return CType(Me.results(0),System.Guid)
        End Get
    End Property
  End Class

  ''' <summary>
  ''' Completion data for a project list read; Result is a ProjectDataSet holding the list.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
  System.Diagnostics.DebuggerStepThroughAttribute(),  _
  System.ComponentModel.DesignerCategoryAttribute("code")>  _
  Public Class ReadProjectListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Result slot for the list; only index 0 is used.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Stores the list call's outcome exactly as given; the user state is passed through untouched.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As ProjectDataSet
      Get
        ' Rethrows failures before the list is returned, so a cancelled list read cannot yield a
        ' partial data set through Result.
        Me.RaiseExceptionIfNecessary
        ' Returns the data set reference from slot 0, or Nothing if the slot is empty.
        Return CType(Me.results(0),ProjectDataSet)
      End Get
    End Property
  End Class

End Namespace

''' <summary>
''' Handler signature for a completion that carries no result; handlers get only the base args and
''' should check e.Error and e.Cancelled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
 Public Delegate Sub ActivateResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Kinds of assignment history entries. Without explicit values, members number from 0 in order:
''' Assignment 0, SingleTransaction 1, Task 2. XML serialization writes the member name, so renaming
''' a member changes the wire text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
  System.SerializableAttribute(), _
  System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/")> _
Public Enum AssnHistoryItemType
  Assignment
  SingleTransaction
  Task
End Enum

  ''' <summary>
  ''' Completion handler with no result payload; success is only the absence of e.Error and
  ''' e.Cancelled.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub CancelCorrelationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub CancelJobCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub CancelJobSimpleCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  ''' <summary>
  ''' Kinds of change, numbered in order from Cost 0 to OutlineCode 9. Date is bracketed because it
  ''' is a VB keyword; it still serializes as the plain name.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432"), _
  System.SerializableAttribute()> Public Enum ChangeType
    Cost
    [Date]
    StartDate
    FinishDate
    Duration
    Flag
    None
    Number
    Text
    OutlineCode
End Enum

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub CheckInCustomFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub CheckInLookupTablesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")> _
  Public Delegate Sub CheckInResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub CheckOutCustomFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub CheckOutLookupTablesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")> _
  Public Delegate Sub CheckOutResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub CreateCustomFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub CreateLookupTablesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub CreateLookupTablesMultiLangCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub CreateNewAssignmentCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  ''' <summary>
  ''' Unlike the no-result handlers around it, this one takes a dedicated args type, so handlers can
  ''' read a typed Result.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")> _
  Public Delegate Sub CreateResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As CreateResourcesCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")> _
  Public Delegate Sub DeactivateResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub DelegateAssignmentsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Filters for delegation queries: SingleAssignment 0, Project 1, TeamResource 2, MyAssignments 3.
''' The XML namespace binding must match the service's schema for values to deserialize.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/")> _
Public Enum DelegationFilterType
  SingleAssignment
  Project
  TeamResource
  MyAssignments
End Enum

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub DeleteCustomFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub DeleteLookupTablesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")> _
  Public Delegate Sub DeleteResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub DeleteStatusApprovalHistoriesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub DeleteStatusingInformationForProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

  ''' <summary>
  ''' Handler whose args type carries a typed Result; reading it rethrows errors just as the args
  ''' classes above do.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")> _
  Public Delegate Sub GetCurrentUserUidCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrentUserUidCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
  Public Delegate Sub GetJobCompletionStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobCompletionStateCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
  Public Delegate Sub GetJobCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobCountCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
  Public Delegate Sub GetJobGroupWaitTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobGroupWaitTimeCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
  Public Delegate Sub GetJobGroupWaitTimeSimpleCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobGroupWaitTimeSimpleCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
  Public Delegate Sub GetJobWaitTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobWaitTimeCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
  Public Delegate Sub GetMyJobCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetMyJobCountCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub GetNewTaskCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetNewTaskCountCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
  Public Delegate Sub GetProposedJobWaitTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetProposedJobWaitTimeCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")> _
  Public Delegate Sub GetResourceUidsCompletedEventHandler(ByVal sender As Object, ByVal e As GetResourceUidsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
  Public Delegate Sub ImportTimesheetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Job states in declared order. For example, Success is 4 and Failed is 5, and LastState is 13,
''' one past ReadyForLaunch at 12. Inserting a member shifts every later integer value, though the
''' serialized names stay the same.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/")> _
Public Enum JobState
  Unknown
  ReadyForProcessing
  SendIncomplete
  Processing
  Success
  Failed
  FailedNotBlocking
  ProcessingDeferred
  CorrelationBlocked
  Canceled
  OnHold
  Sleeping
  ReadyForLaunch
  LastState
End Enum

''' <summary>
''' Data formats with implicit values from Date 0 to None 9. No XmlType namespace is set here,
''' unlike the service-bound enums in this file.
''' </summary>
Public Enum ProjDataFormat
  [Date]
  Duration
  Work
  Percentage
  Text
  YesNo
  Count
  CustomField
  Cost
  None
End Enum


<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")> _
Public Delegate Sub PurgeQueueStatisticsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Handler for a queued status approval; its args carry a typed Result rather than only completion
''' state.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
Public Delegate Sub QueueApplyStatusApprovalsCompletedEventHandler(ByVal sender As Object, ByVal e As QueueApplyStatusApprovalsCompletedEventArgs)

''' <summary>
''' Queue identifiers: UnknownQ 0, ProjectQ 1, TimesheetQ 2 and EndQList 3, with the last member
''' sitting one past the real queues.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/")> _
 Public Enum QueueID
  UnknownQ
  ProjectQ
  TimesheetQ
  EndQList
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")> _
Public Delegate Sub QueueLockDownTasksCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Queue message types numbered in declaration order, not by name. For example, Unknown is 0,
''' Timer1 is 65, Timer10 is 66 and Timer2 is 67, so the timer suffixes do not match the ordering.
''' LastMessage is 121.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/")> _
 Public Enum QueueMsgType
  Unknown
  ACProjectSave
  AdSyncERP
  AdSyncGroup
  ArchiveCategories
  ArchiveCustomFields
  ArchiveGlobalProject
  ArchiveResources
  ArchiveSystemSettings
  ArchiveViews
  BumpPriority
  CBSProjRendezvous
  CBSRequest
  CBSTsRendezvous
  CreateProposalProject
  CreateWssSite
  DeleteWssSite
  LWPUpgradeToProject
  NotificationMessage
  ProjectArchive
  ProjectArchiveRetentionDelete
  ProjectCheckIn
  ProjectCreate
  ProjectDelete
  ProjectPublish
  ProjectRename
  ProjectRestore
  ProjectReversePublish
  ProjectUpdate
  ProjectUpdateTeam
  PublishNotifications
  QueueCleanup
  ReportingAttributeCubeSettingsSync
  ReportingBaseCalendarSync
  ReportingCustomFieldMetadataSync
  ReportingEntityUserViewRefresh
  ReportingFiscalPeriodsSync
  ReportingLookupTableSync
  ReportingProjectDelete
  ReportingProjectPublish
  ReportingResourcesCapacityRangeSync
  ReportingResourceSync
  ReportingTimesheetAdjust
  ReportingTimesheetClassSync
  ReportingTimesheetDelete
  ReportingTimesheetPeriodDelete
  ReportingTimesheetPeriodSync
  ReportingTimesheetSave
  ReportingTimesheetStatusSync
  ReportingWSSSync
  ResourcePlanCheckIn
  ResourcePlanDelete
  ResourcePlanPublish
  ResourcePlanSave
  RestoreCategories
  RestoreCustomFields
  RestoreGlobalProject
  RestoreResources
  RestoreSystemSettings
  RestoreViews
  RulesProcessAll
  RulesProcessAllAutoForManager
  RulesProcessAllForManager
  RulesProcessSingleForManager
  StatusApproval
  Timer1
  Timer10
  Timer2
  Timer3
  Timer4
  Timer5
  Timer6
  Timer7
  Timer8
  Timer9
  TimerMessage
  TimerRzNotify
  TimerRzProj
  TimerRzTS
  TimesheetMessage
  TimesheetDelete
  TimesheetRecall
  TimesheetReview
  TimesheetSubmit
  TimesheetUpdate
  ReportingSyncGlobalData
  SynchronizeMembershipForWssSite
  SynchronizeSingleUserMembershipInWss
  ReportingRefresh
  UpdateScheduledProject
  WorkflowStartWorkflow
  AnalysisDelete
  AnalysisCreate
  AnalysisUpdate
  PlannerSolutionCreate
  PlannerSolutionDelete
  OptimizerSolutionCreate
  OptimizerSolutionDelete
  TimesheetLineApproval
  PeriodicTasks
  PDPUpdateProjectImpacts
  ExchangeSyncTasks
  ReportingAttributeCubeDepartmentSync
  ReportingTimesheetProjectAggregation
  ReportingTimesheetAssignmentsUpgrade
  WorkflowCheckinNotify
  WorkflowChangeWorkflow
  ProjectPublishSummary
  ReportingOlapDatabaseSettingsSync
  ReportingWorkflowMetadataSync
  ReportWorkflowProjectDataSync
  ReportEptSync
  ReportingSummaryPublish
  ReportingSolutionCommitedDecisionSync
  WorkflowCommitNotify
  ReportingTimesheetAssignmentsRefresh
  UpdateProjectSitePath
  AddSingleUserMembershipInWss
  DeleteSingleUserMembershipInWss
  TimeSheetUpdateResourceNonWorkingTime
  SyncProjectEnterpriseEntities
  LastMessage
End Enum

''' <summary>
''' Completion handler with no payload; check e.Error to learn whether the purge succeeded.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub QueuePurgeArchivedJobsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
  ''' <summary>
  ''' Handler taking a typed args class for a job status read; Result on those args follows the same
  ''' rethrow-then-cast pattern.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub ReadAllJobStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ReadAllJobStatusCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub ReadAllJobStatusSimpleCompletedEventHandler(ByVal sender As Object, ByVal e As ReadAllJobStatusSimpleCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadAssignmentDependenciesCompletedEventHandler(ByVal sender As Object, ByVal e As ReadAssignmentDependenciesCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadAssignmentHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As ReadAssignmentHistoryCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadAssignmentsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadAssignmentsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadAssignmentsForDelegationCompletedEventHandler(ByVal sender As Object, ByVal e As ReadAssignmentsForDelegationCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadCustomFieldsByEntityCompletedEventHandler(ByVal sender As Object, ByVal e As ReadCustomFieldsByEntityCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
   Public Delegate Sub ReadCustomFieldsByMdPropUidsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadCustomFieldsByMdPropUidsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadCustomFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadCustomFieldsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadImportTimesheetDataCompletedEventHandler(ByVal sender As Object, ByVal e As ReadImportTimesheetDataCompletedEventArgs)

  ''' <summary>
  ''' Handlers in this group take result-bearing args. Swapping one to the base
  ''' AsyncCompletedEventArgs would hide the Result property from subscribers.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub ReadJobStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ReadJobStatusCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub ReadJobStatusSimpleCompletedEventHandler(ByVal sender As Object, ByVal e As ReadJobStatusSimpleCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadLookupTablesByUidsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadLookupTablesByUidsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadLookupTablesCompletedEventHandler(ByVal sender As Object, ByVal e As ReadLookupTablesCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
   Public Delegate Sub ReadLookupTablesMultiLangByUidsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadLookupTablesMultiLangByUidsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadLookupTablesMultiLangCompletedEventHandler(ByVal sender As Object, ByVal e As ReadLookupTablesMultiLangCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub ReadMyJobStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ReadMyJobStatusCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadMyScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As ReadMyScheduleCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub ReadProjectJobStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ReadProjectJobStatusCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadPublishedNoteForTaskCompletedEventHandler(ByVal sender As Object, ByVal e As ReadPublishedNoteForTaskCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
  Public Delegate Sub ReadQueueConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As ReadQueueConfigurationCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
  Public Delegate Sub ReadResourceAssignmentsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadResourceAssignmentsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
  Public Delegate Sub ReadResourceAuthorizationCompletedEventHandler(ByVal sender As Object, ByVal e As ReadResourceAuthorizationCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
   Public Delegate Sub ReadResourceAvailabilityForGridCompletedEventHandler(ByVal sender As Object, ByVal e As ReadResourceAvailabilityForGridCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
  Public Delegate Sub ReadResourceCompletedEventHandler(ByVal sender As Object, ByVal e As ReadResourceCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
  Public Delegate Sub ReadResourcesCompletedEventHandler(ByVal sender As Object, ByVal e As ReadResourcesCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadStatusApprovalDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As ReadStatusApprovalDetailsCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadStatusApprovalsInProcessCompletedEventHandler(ByVal sender As Object, ByVal e As ReadStatusApprovalsInProcessCompletedEventArgs)

  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadStatusApprovalsSubmittedCompletedEventHandler(ByVal sender As Object, ByVal e As ReadStatusApprovalsSubmittedCompletedEventArgs)

  ''' <summary>
  ''' Handler for a status read; its args type supplies the typed Result, and reading it after a
  ''' failed call throws.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
  Public Delegate Sub ReadStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ReadStatusCompletedEventArgs)
