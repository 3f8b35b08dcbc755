Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Client proxy for the queue service. Each operation comes in four forms that share one wire
''' format: a blocking call, a Begin/End pair, and an ...Async method with a matching Completed
''' event. DebuggerStepThrough makes the debugger step over these members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="QueueSystemSoap", [Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/")>  _
Public Class QueueSystem
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each ...OperationCompleted field holds the callback given to InvokeAsync for one
    ''' operation. It stays Nothing until that operation's ...Async method first runs.
    ''' </summary>
    Private CancelJobOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for CancelJobSimpleAsync. Only the ...Async path assigns it, so a proxy
    ''' used solely through blocking or Begin calls keeps it Nothing for its whole life.
    ''' </summary>
    Private CancelJobSimpleOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Points at OnCancelCorrelationOperationCompleted after the first CancelCorrelationAsync call.
    ''' Overlapping calls share this one delegate and are told apart only by the userState each
    ''' carried.
    ''' </summary>
    Private CancelCorrelationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The callback stored here forwards the whole Results array rather than just the outcome. That
    ''' is the only way the error string of GetJobCompletionState reaches an event.
    ''' </summary>
    Private GetJobCompletionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Paired with UnblockCorrelationAsync. The callback it comes to hold forwards no result,
    ''' because that operation is a Sub.
    ''' </summary>
    Private UnblockCorrelationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Paired with RetryJobAsync and assigned there on first use. It is then reused for every later
    ''' retry started through that method.
    ''' </summary>
    Private RetryJobOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Paired with RetryCorrelationAsync. Like the other Sub operations, its callback reports only
    ''' Error, Cancelled and UserState.
    ''' </summary>
    Private RetryCorrelationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Paired with QueuePurgeArchivedJobsAsync. The callback it holds reports only the outcome of
    ''' the purge, since that operation returns nothing.
    ''' </summary>
    Private QueuePurgeArchivedJobsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for GetProposedJobWaitTimeAsync. This is the first of the
    ''' Integer-returning operations whose callback passes Results on to a custom args type.
    ''' </summary>
    Private GetProposedJobWaitTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for GetJobGroupWaitTimeAsync. The Simple variant below has its own field,
    ''' so the two operations never share a delegate or an event.
    ''' </summary>
    Private GetJobGroupWaitTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Kept apart from the field above, even though both operations return an Integer, because each
    ''' field belongs to exactly one operation and its one handler.
    ''' </summary>
    Private GetJobGroupWaitTimeSimpleOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for GetJobWaitTimeAsync. It is keyed by operation, not by job, so one
    ''' delegate serves every job id queried through that method.
    ''' </summary>
    Private GetJobWaitTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for ReadAllJobStatusSimpleAsync. The data set it carries back arrives
    ''' inside Results, not as a separate argument.
    ''' </summary>
    Private ReadAllJobStatusSimpleOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for ReadAllJobStatusAsync, the filtered form of the all-jobs read, whose
    ''' result also travels inside Results.
    ''' </summary>
    Private ReadAllJobStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for ReadProjectJobStatusAsync, assigned the first time that method runs
    ''' on this instance.
    ''' </summary>
    Private ReadProjectJobStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for ReadMyJobStatusAsync, assigned the first time that method runs on
    ''' this instance.
    ''' </summary>
    Private ReadMyJobStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for GetMyJobCountAsync, which forwards the Integer count inside Results.
    ''' </summary>
    Private GetMyJobCountOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for ReadJobStatusAsync, the read driven by a request data set instead of
    ''' scalar filters.
    ''' </summary>
    Private ReadJobStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for ReadJobStatusSimpleAsync, the read driven by an array of job ids.
    ''' </summary>
    Private ReadJobStatusSimpleOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for GetJobCountAsync, which forwards the Integer count inside Results.
    ''' </summary>
    Private GetJobCountOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for ReadQueueConfigurationAsync, whose String result travels in Results.
    ''' </summary>
    Private ReadQueueConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for SetQueueConfigurationAsync. Nothing is returned by that operation, so
    ''' only the outcome is forwarded.
    ''' </summary>
    Private SetQueueConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for PurgeQueueStatisticsAsync. Each of the operations in this class has
    ''' exactly one such field, paired with one handler and one event.
    ''' </summary>
    Private PurgeQueueStatisticsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Only Url is set here. Credentials, timeout and the other connection settings stay at the
    ''' base class defaults until the caller assigns them, and this one instance serves every
    ''' operation below.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs first, so its defaults are in place before this constructor
        ' overwrites Url.
        MyBase.New
        ' This is only the default endpoint. Each call goes to Url as it stands when the call
        ' starts, so callers must assign the real server address before the first request.
        Me.Url = "http://projectserver.example/pwa/_vti_bin/psi/QueueSystem.asmx"
    End Sub
    
    ''' <summary>
    ''' Completed events fire only for calls started through the ...Async methods. Blocking
    ''' calls and Begin/End calls never raise them.
    ''' </summary>
    Public Event CancelJobCompleted As CancelJobCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs, because CancelJobSimple has no return value to
    ''' carry.
    ''' </summary>
    Public Event CancelJobSimpleCompleted As CancelJobSimpleCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs. A fault from CancelCorrelation shows up only in
    ''' the Error property, never as a thrown exception.
    ''' </summary>
    Public Event CancelCorrelationCompleted As CancelCorrelationCompletedEventHandler
    
    ''' <summary>
    ''' Raised with GetJobCompletionStateCompletedEventArgs, built from the full two-slot Results
    ''' array of the response.
    ''' </summary>
    Public Event GetJobCompletionStateCompleted As GetJobCompletionStateCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs for calls started through UnblockCorrelationAsync.
    ''' </summary>
    Public Event UnblockCorrelationCompleted As UnblockCorrelationCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs for RetryJobAsync calls. UserState is the only
    ''' field that can tell overlapping retries apart, and only if the caller set it.
    ''' </summary>
    Public Event RetryJobCompleted As RetryJobCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs for calls started through RetryCorrelationAsync.
    ''' </summary>
    Public Event RetryCorrelationCompleted As RetryCorrelationCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs once a QueuePurgeArchivedJobsAsync request has
    ''' finished, failed or been cancelled.
    ''' </summary>
    Public Event QueuePurgeArchivedJobsCompleted As QueuePurgeArchivedJobsCompletedEventHandler
    
    ''' <summary>
    ''' Raised with GetProposedJobWaitTimeCompletedEventArgs, built from Results, whose slot 0 holds
    ''' the Integer.
    ''' </summary>
    Public Event GetProposedJobWaitTimeCompleted As GetProposedJobWaitTimeCompletedEventHandler
    
    ''' <summary>
    ''' Raised with GetJobGroupWaitTimeCompletedEventArgs for calls that sent both a tracking id and
    ''' a message type.
    ''' </summary>
    Public Event GetJobGroupWaitTimeCompleted As GetJobGroupWaitTimeCompletedEventHandler
    
    ''' <summary>
    ''' Has its own event args type and is separate from GetJobGroupWaitTimeCompleted, so a handler
    ''' on one never sees completions of the other.
    ''' </summary>
    Public Event GetJobGroupWaitTimeSimpleCompleted As GetJobGroupWaitTimeSimpleCompletedEventHandler
    
    ''' <summary>
    ''' Raised with GetJobWaitTimeCompletedEventArgs, built from the Integer result in Results.
    ''' </summary>
    Public Event GetJobWaitTimeCompleted As GetJobWaitTimeCompletedEventHandler
    
    ''' <summary>
    ''' Raised with ReadAllJobStatusSimpleCompletedEventArgs, which receives the returned data set
    ''' through Results.
    ''' </summary>
    Public Event ReadAllJobStatusSimpleCompleted As ReadAllJobStatusSimpleCompletedEventHandler
    
    ''' <summary>
    ''' Raised with ReadAllJobStatusCompletedEventArgs for the filtered form of the all-jobs read.
    ''' </summary>
    Public Event ReadAllJobStatusCompleted As ReadAllJobStatusCompletedEventHandler
    
    ''' <summary>
    ''' Raised with ReadProjectJobStatusCompletedEventArgs for reads filtered by project ids.
    ''' </summary>
    Public Event ReadProjectJobStatusCompleted As ReadProjectJobStatusCompletedEventHandler
    
    ''' <summary>
    ''' Raised with ReadMyJobStatusCompletedEventArgs, carrying the data set returned by
    ''' ReadMyJobStatus.
    ''' </summary>
    Public Event ReadMyJobStatusCompleted As ReadMyJobStatusCompletedEventHandler
    
    ''' <summary>
    ''' Raised with GetMyJobCountCompletedEventArgs. The count sits in slot 0 of the forwarded
    ''' Results.
    ''' </summary>
    Public Event GetMyJobCountCompleted As GetMyJobCountCompletedEventHandler
    
    ''' <summary>
    ''' Raised with ReadJobStatusCompletedEventArgs for reads driven by a request data set.
    ''' </summary>
    Public Event ReadJobStatusCompleted As ReadJobStatusCompletedEventHandler
    
    ''' <summary>
    ''' Raised with ReadJobStatusSimpleCompletedEventArgs for reads driven by an array of job ids.
    ''' </summary>
    Public Event ReadJobStatusSimpleCompleted As ReadJobStatusSimpleCompletedEventHandler
    
    ''' <summary>
    ''' Raised with GetJobCountCompletedEventArgs, carrying the Integer count in Results.
    ''' </summary>
    Public Event GetJobCountCompleted As GetJobCountCompletedEventHandler
    
    ''' <summary>
    ''' Raised with ReadQueueConfigurationCompletedEventArgs, carrying the configuration String in
    ''' Results.
    ''' </summary>
    Public Event ReadQueueConfigurationCompleted As ReadQueueConfigurationCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs. A server fault on the update appears only as
    ''' Error.
    ''' </summary>
    Public Event SetQueueConfigurationCompleted As SetQueueConfigurationCompletedEventHandler
    
    ''' <summary>
    ''' Raised with plain AsyncCompletedEventArgs for calls started through
    ''' PurgeQueueStatisticsAsync.
    ''' </summary>
    Public Event PurgeQueueStatisticsCompleted As PurgeQueueStatisticsCompletedEventHandler
    
    ''' <summary>
    ''' The action string is split across two lines only to keep them short. The joined text is
    ''' sent as the SOAPAction header and must match the service's action exactly. With Wrapped
    ''' parameters, each argument travels as a child element named after the VB parameter, so
    ''' renaming a parameter of this method changes the request the server receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/CancelJo"& _ 
        "b", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CancelJob(ByVal jobUID As System.Guid, ByVal cancelCorrelationJobs As Boolean, ByVal cancelSendIncompleteJobs As Boolean)
        ' Invoke finds this method by the name passed here and reads its attributes and
        ' parameter list, so the string must equal the VB method name exactly. The array must
        ' list the arguments in parameter order, because values are matched to element names
        ' by position. Swapping the two Booleans would still compile, but each flag would then
        ' be sent under the other's element name.
        Me.Invoke("CancelJob", New Object() {jobUID, cancelCorrelationJobs, cancelSendIncompleteJobs})
    End Sub
    
    ''' <summary>
    ''' This method needs no attributes of its own, because it takes the wire format of
    ''' CancelJob through the name "CancelJob". It returns once the request is started. A server
    ''' fault or transport error does not surface here; it surfaces from EndCancelJob.
    ''' </summary>
    Public Function BeginCancelJob(ByVal jobUID As System.Guid, ByVal cancelCorrelationJobs As Boolean, ByVal cancelSendIncompleteJobs As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The arguments are boxed into a new array when Begin runs. Guid and Boolean are value
        ' types, so changing the caller's variables afterwards does not alter this request.
        ' asyncState comes back unchanged as the AsyncState of the returned IAsyncResult.
        Return Me.BeginInvoke("CancelJob", New Object() {jobUID, cancelCorrelationJobs, cancelSendIncompleteJobs}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pass the IAsyncResult that BeginCancelJob returned. This call waits while the request is
    ''' still running and rethrows any fault it ended with. If it is never called, a failed
    ''' cancel goes unnoticed.
    ''' </summary>
    Public Sub EndCancelJob(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke hands back the response array, but CancelJob has no return value, so the array
        ' is discarded. Only a possible exception matters here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' This overload passes Nothing as userState, so the Completed event then reports Nothing
    ''' in UserState.
    ''' </summary>
    Public Overloads Sub CancelJobAsync(ByVal jobUID As System.Guid, ByVal cancelCorrelationJobs As Boolean, ByVal cancelSendIncompleteJobs As Boolean)
        ' Forwards to the four-argument overload, which does the callback setup. Logic added here
        ' would be skipped by callers that pass their own userState.
        Me.CancelJobAsync(jobUID, cancelCorrelationJobs, cancelSendIncompleteJobs, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is the key CancelAsync uses to find this call. A value meant for cancelling should
    ''' therefore be unique among the calls still pending on this proxy.
    ''' </summary>
    Public Overloads Sub CancelJobAsync(ByVal jobUID As System.Guid, ByVal cancelCorrelationJobs As Boolean, ByVal cancelSendIncompleteJobs As Boolean, ByVal userState As Object)
        ' The delegate is created on the first async call and kept, so every later
        ' CancelJobAsync call reuses the same callback object.
        If (Me.CancelJobOperationCompleted Is Nothing) Then
            ' AddressOf binds the handler to this instance, so completions are raised through this
            ' proxy's own CancelJobCompleted event and not through another proxy's.
            Me.CancelJobOperationCompleted = AddressOf Me.OnCancelJobOperationCompleted
        End If
        ' InvokeAsync returns at once. The base class captures the current
        ' SynchronizationContext when the call starts and posts the callback to it. On a UI
        ' thread, the Completed event is therefore raised back on that thread.
        Me.InvokeAsync("CancelJob", New Object() {jobUID, cancelCorrelationJobs, cancelSendIncompleteJobs}, Me.CancelJobOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once for each completed CancelJobAsync call. arg carries the error, the cancel flag and
    ''' the user state of that one call only.
    ''' </summary>
    Private Sub OnCancelJobOperationCompleted(ByVal arg As Object)
        ' CancelJobCompletedEvent is the hidden backing field of the CancelJobCompleted event,
        ' and it is Nothing while no handler is attached. In that case the outcome is
        ' discarded, including any error carried in arg.
        If (Not (Me.CancelJobCompletedEvent) Is Nothing) Then
            ' The base class passes InvokeCompletedEventArgs to this callback, and the cast
            ' relies on that.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' CancelJob has no return value, so only Error, Cancelled and UserState are passed
            ' on. No exception is thrown on this path; handlers must check Error themselves.
            RaiseEvent CancelJobCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only the job id is sent. The two flags that CancelJob carries are not part of this
    ''' request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/CancelJo"& _ 
        "bSimple", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CancelJobSimple(ByVal jobUID As System.Guid)
        ' The array has one slot because one element goes out. CancelJobSimple and CancelJob are
        ' separate server operations, not overloads of each other.
        Me.Invoke("CancelJobSimple", New Object() {jobUID})
    End Sub
    
    ''' <summary>
    ''' Starts the same request as CancelJobSimple without blocking. A fault from the server waits
    ''' until EndCancelJobSimple is called.
    ''' </summary>
    Public Function BeginCancelJobSimple(ByVal jobUID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CancelJobSimple", New Object() {jobUID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult from BeginCancelJobSimple. It blocks if that request is still
    ''' in flight.
    ''' </summary>
    Public Sub EndCancelJobSimple(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub CancelJobSimpleAsync(ByVal jobUID As System.Guid)
        ' Passes Nothing, which then comes back as UserState in CancelJobSimpleCompleted.
        Me.CancelJobSimpleAsync(jobUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the same lazy setup as CancelJobAsync, but with its own field and handler, so
    ''' completions of the two cancel forms go to different events.
    ''' </summary>
    Public Overloads Sub CancelJobSimpleAsync(ByVal jobUID As System.Guid, ByVal userState As Object)
        If (Me.CancelJobSimpleOperationCompleted Is Nothing) Then
            Me.CancelJobSimpleOperationCompleted = AddressOf Me.OnCancelJobSimpleOperationCompleted
        End If
        Me.InvokeAsync("CancelJobSimple", New Object() {jobUID}, Me.CancelJobSimpleOperationCompleted, userState)
    End Sub
    
    Private Sub OnCancelJobSimpleOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completion is dropped silently, and any error with it.
        If (Not (Me.CancelJobSimpleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the outcome is forwarded, since CancelJobSimple returns nothing.
            RaiseEvent CancelJobSimpleCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This call acts on a correlation id rather than a job id, and carries only the
    ''' cancelSendIncompleteJobs flag.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/CancelCo"& _ 
        "rrelation", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CancelCorrelation(ByVal correlationUID As System.Guid, ByVal cancelSendIncompleteJobs As Boolean)
        ' This blocking call holds the thread until the server answers, or until the base class
        ' Timeout ends the wait with an exception.
        Me.Invoke("CancelCorrelation", New Object() {correlationUID, cancelSendIncompleteJobs})
    End Sub
    
    Public Function BeginCancelCorrelation(ByVal correlationUID As System.Guid, ByVal cancelSendIncompleteJobs As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts CancelCorrelation without waiting. If callback is Nothing, the caller must still
        ' call EndCancelCorrelation to learn the outcome, and that call blocks until completion.
        Return Me.BeginInvoke("CancelCorrelation", New Object() {correlationUID, cancelSendIncompleteJobs}, callback, asyncState)
    End Function
    
    Public Sub EndCancelCorrelation(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows any SOAP fault or transport error from the request begun by
        ' BeginCancelCorrelation.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub CancelCorrelationAsync(ByVal correlationUID As System.Guid, ByVal cancelSendIncompleteJobs As Boolean)
        ' Uses Nothing as userState, so the Completed event cannot tell this call apart from other
        ' Nothing-state calls.
        Me.CancelCorrelationAsync(correlationUID, cancelSendIncompleteJobs, Nothing)
    End Sub
    
    ''' <summary>
    ''' Both arguments go unchanged to InvokeAsync under the name CancelCorrelation, and every such
    ''' call shares the one stored delegate.
    ''' </summary>
    Public Overloads Sub CancelCorrelationAsync(ByVal correlationUID As System.Guid, ByVal cancelSendIncompleteJobs As Boolean, ByVal userState As Object)
        If (Me.CancelCorrelationOperationCompleted Is Nothing) Then
            Me.CancelCorrelationOperationCompleted = AddressOf Me.OnCancelCorrelationOperationCompleted
        End If
        Me.InvokeAsync("CancelCorrelation", New Object() {correlationUID, cancelSendIncompleteJobs}, Me.CancelCorrelationOperationCompleted, userState)
    End Sub
    
    Private Sub OnCancelCorrelationOperationCompleted(ByVal arg As Object)
        ' With no listener, the outcome is thrown away, including any error.
        If (Not (Me.CancelCorrelationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs are enough here, as nothing is returned.
            RaiseEvent CancelCorrelationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only jobUID goes out in the request. errorString is output only, so whatever the caller's
    ''' variable holds going in is never transmitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/GetJobCo"& _ 
        "mpletionState", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetJobCompletionState(ByVal jobUID As System.Guid, ByRef errorString As String) As JobState
        ' The response holds the return value first and the ByRef output after it: results(0)
        ' is the JobState and results(1) is the error string. Reordering these reads would
        ' cast the wrong slot.
        Dim results() As Object = Me.Invoke("GetJobCompletionState", New Object() {jobUID})
        ' errorString is assigned before the return, so the caller's variable is set on every
        ' normal return. If Invoke throws, the variable keeps whatever it held before.
        errorString = CType(results(1),String)
        ' The JobState at index 0 is returned only after errorString has been set.
        Return CType(results(0),JobState)
    End Function
    
    Public Function BeginGetJobCompletionState(ByVal jobUID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request has no slot for errorString, because that value exists only in the response.
        Return Me.BeginInvoke("GetJobCompletionState", New Object() {jobUID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' errorString is not part of the Begin call. It only comes back here, read from the same
    ''' two-slot result as the blocking form.
    ''' </summary>
    Public Function EndGetJobCompletionState(ByVal asyncResult As System.IAsyncResult, ByRef errorString As String) As JobState
        ' EndInvoke throws on a fault before either slot is read. In that case errorString keeps
        ' its previous value.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Uses the same slot order as the blocking form: index 1 holds the error string.
        errorString = CType(results(1),String)
        Return CType(results(0),JobState)
    End Function
    
    Public Overloads Sub GetJobCompletionStateAsync(ByVal jobUID As System.Guid)
        ' Passes Nothing as userState.
        Me.GetJobCompletionStateAsync(jobUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Has no ByRef parameter. The error string comes back only through the Completed event args.
    ''' </summary>
    Public Overloads Sub GetJobCompletionStateAsync(ByVal jobUID As System.Guid, ByVal userState As Object)
        If (Me.GetJobCompletionStateOperationCompleted Is Nothing) Then
            Me.GetJobCompletionStateOperationCompleted = AddressOf Me.OnGetJobCompletionStateOperationCompleted
        End If
        ' The request carries only jobUID, as in the blocking and Begin forms.
        Me.InvokeAsync("GetJobCompletionState", New Object() {jobUID}, Me.GetJobCompletionStateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetJobCompletionStateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetJobCompletionStateCompletedEvent) Is Nothing) Then
            ' Unlike the Sub operations, this handler needs a custom args type so that it can
            ' expose a result.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is handed over, so the event args can read both the
            ' state at index 0 and the error string at index 1.
            RaiseEvent GetJobCompletionStateCompleted(Me, New GetJobCompletionStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' correlationGUID is sent as the element name. It differs from correlationUID in
    ''' CancelCorrelation, and neither may be renamed to match the other.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/Unblock"& _ 
        "Correlation", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UnblockCorrelation(ByVal correlationGUID As System.Guid)
        ' Blocks until the server replies. A fault surfaces here as an exception, and nothing is
        ' returned on success.
        Me.Invoke("UnblockCorrelation", New Object() {correlationGUID})
    End Sub
    
    Public Function BeginUnblockCorrelation(ByVal correlationGUID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' asyncState travels only in the returned IAsyncResult and plays no part in the request
        ' body.
        Return Me.BeginInvoke("UnblockCorrelation", New Object() {correlationGUID}, callback, asyncState)
    End Function
    
    Public Sub EndUnblockCorrelation(ByVal asyncResult As System.IAsyncResult)
        ' Waits for the request begun by BeginUnblockCorrelation and rethrows any failure it ended
        ' with.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UnblockCorrelationAsync(ByVal correlationGUID As System.Guid)
        ' Passes Nothing as userState.
        Me.UnblockCorrelationAsync(correlationGUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' correlationGUID is the element name in this form too, because InvokeAsync also maps values
    ''' to the parameters of the blocking method.
    ''' </summary>
    Public Overloads Sub UnblockCorrelationAsync(ByVal correlationGUID As System.Guid, ByVal userState As Object)
        If (Me.UnblockCorrelationOperationCompleted Is Nothing) Then
            Me.UnblockCorrelationOperationCompleted = AddressOf Me.OnUnblockCorrelationOperationCompleted
        End If
        ' The request starts here and finishes in OnUnblockCorrelationOperationCompleted.
        Me.InvokeAsync("UnblockCorrelation", New Object() {correlationGUID}, Me.UnblockCorrelationOperationCompleted, userState)
    End Sub
    
    Private Sub OnUnblockCorrelationOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler is attached.
        If (Not (Me.UnblockCorrelationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The args carry Error, Cancelled and UserState, because no result exists.
            RaiseEvent UnblockCorrelationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The empty second half of the action joins to the plain operation name. The parameter is
    ''' spelled JobGUID, and that spelling is the element name on the wire. It must not be
    ''' aligned with jobUID in CancelJob.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/RetryJob"& _ 
        "", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub RetryJob(ByVal JobGUID As System.Guid)
        ' The single value JobGUID is the whole request body.
        Me.Invoke("RetryJob", New Object() {JobGUID})
    End Sub
    
    Public Function BeginRetryJob(ByVal JobGUID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts RetryJob without blocking. A callback, if given, is invoked by the base class
        ' when the response or error is ready, not through the captured context used by
        ' RetryJobAsync.
        Return Me.BeginInvoke("RetryJob", New Object() {JobGUID}, callback, asyncState)
    End Function
    
    Public Sub EndRetryJob(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a failure of the started request. Without this call, that failure goes
        ' unnoticed.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub RetryJobAsync(ByVal JobGUID As System.Guid)
        ' Passes Nothing as userState, so concurrent retries started through this overload cannot
        ' be told apart in RetryJobCompleted.
        Me.RetryJobAsync(JobGUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Passing JobGUID as userState would let a handler, or CancelAsync, tell concurrent retries
    ''' apart. The method does not do this itself.
    ''' </summary>
    Public Overloads Sub RetryJobAsync(ByVal JobGUID As System.Guid, ByVal userState As Object)
        If (Me.RetryJobOperationCompleted Is Nothing) Then
            ' This runs on the first call only; later calls find the field already set.
            Me.RetryJobOperationCompleted = AddressOf Me.OnRetryJobOperationCompleted
        End If
        ' Returns at once. The outcome arrives through RetryJobCompleted.
        Me.InvokeAsync("RetryJob", New Object() {JobGUID}, Me.RetryJobOperationCompleted, userState)
    End Sub
    
    Private Sub OnRetryJobOperationCompleted(ByVal arg As Object)
        ' The completion is dropped if nothing is listening.
        If (Not (Me.RetryJobCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args are used, because RetryJob returns nothing.
            RaiseEvent RetryJobCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Uses the correlationGUID element spelling, as UnblockCorrelation does, which differs from
    ''' the correlationUID spelling of CancelCorrelation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/RetryCor"& _ 
        "relation", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub RetryCorrelation(ByVal correlationGUID As System.Guid)
        ' Blocks the thread until the server answers or the call fails.
        Me.Invoke("RetryCorrelation", New Object() {correlationGUID})
    End Sub
    
    Public Function BeginRetryCorrelation(ByVal correlationGUID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Either pass a callback or keep the IAsyncResult, because EndRetryCorrelation needs it.
        Return Me.BeginInvoke("RetryCorrelation", New Object() {correlationGUID}, callback, asyncState)
    End Function
    
    Public Sub EndRetryCorrelation(ByVal asyncResult As System.IAsyncResult)
        ' Throws any fault from the request begun by BeginRetryCorrelation.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub RetryCorrelationAsync(ByVal correlationGUID As System.Guid)
        ' Passes Nothing as userState.
        Me.RetryCorrelationAsync(correlationGUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Builds the callback on first use, then starts the request.
    ''' </summary>
    Public Overloads Sub RetryCorrelationAsync(ByVal correlationGUID As System.Guid, ByVal userState As Object)
        If (Me.RetryCorrelationOperationCompleted Is Nothing) Then
            Me.RetryCorrelationOperationCompleted = AddressOf Me.OnRetryCorrelationOperationCompleted
        End If
        ' Sends the same one-item array as the blocking form.
        Me.InvokeAsync("RetryCorrelation", New Object() {correlationGUID}, Me.RetryCorrelationOperationCompleted, userState)
    End Sub
    
    Private Sub OnRetryCorrelationOperationCompleted(ByVal arg As Object)
        ' No listener means no event is raised.
        If (Not (Me.RetryCorrelationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args, because there is no result.
            RaiseEvent RetryCorrelationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable:=true on the three Nullable parameters makes Nothing go out as an element
    ''' marked xsi:nil instead of being left out. jobUid and queueId are plain values and are
    ''' always sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/QueuePur"& _ 
        "geArchivedJobs", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub QueuePurgeArchivedJobs(ByVal jobUid As System.Guid, ByVal queueId As QueueID, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal correlationUID As System.Nullable(Of System.Guid), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal messageType As System.Nullable(Of QueueMsgType), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal hoursHistory As System.Nullable(Of Integer))
        ' hoursHistory is passed through unchecked. Any range rule, including what zero or a
        ' negative count means, is left to the server.
        Me.Invoke("QueuePurgeArchivedJobs", New Object() {jobUid, queueId, correlationUID, messageType, hoursHistory})
    End Sub
    
    ''' <summary>
    ''' These parameters carry no XmlElement attributes, yet nil handling is the same as in the
    ''' blocking form, because the wire format comes from QueuePurgeArchivedJobs through its
    ''' name.
    ''' </summary>
    Public Function BeginQueuePurgeArchivedJobs(ByVal jobUid As System.Guid, ByVal queueId As QueueID, ByVal correlationUID As System.Nullable(Of System.Guid), ByVal messageType As System.Nullable(Of QueueMsgType), ByVal hoursHistory As System.Nullable(Of Integer), ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' A Nullable with no value boxes to Nothing, which is what lets the serializer write the
        ' nil element for it.
        Return Me.BeginInvoke("QueuePurgeArchivedJobs", New Object() {jobUid, queueId, correlationUID, messageType, hoursHistory}, callback, asyncState)
    End Function
    
    Public Sub EndQueuePurgeArchivedJobs(ByVal asyncResult As System.IAsyncResult)
        ' Rethrows a fault from the purge request.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub QueuePurgeArchivedJobsAsync(ByVal jobUid As System.Guid, ByVal queueId As QueueID, ByVal correlationUID As System.Nullable(Of System.Guid), ByVal messageType As System.Nullable(Of QueueMsgType), ByVal hoursHistory As System.Nullable(Of Integer))
        ' Passes the three Nullable values through unchanged, including Nothing, with userState
        ' Nothing.
        Me.QueuePurgeArchivedJobsAsync(jobUid, queueId, correlationUID, messageType, hoursHistory, Nothing)
    End Sub
    
    ''' <summary>
    ''' The five arguments must stay in the order jobUid, queueId, correlationUID, messageType,
    ''' hoursHistory, which is the parameter order of the blocking method.
    ''' </summary>
    Public Overloads Sub QueuePurgeArchivedJobsAsync(ByVal jobUid As System.Guid, ByVal queueId As QueueID, ByVal correlationUID As System.Nullable(Of System.Guid), ByVal messageType As System.Nullable(Of QueueMsgType), ByVal hoursHistory As System.Nullable(Of Integer), ByVal userState As Object)
        If (Me.QueuePurgeArchivedJobsOperationCompleted Is Nothing) Then
            Me.QueuePurgeArchivedJobsOperationCompleted = AddressOf Me.OnQueuePurgeArchivedJobsOperationCompleted
        End If
        ' Returns at once. QueuePurgeArchivedJobsCompleted reports the outcome.
        Me.InvokeAsync("QueuePurgeArchivedJobs", New Object() {jobUid, queueId, correlationUID, messageType, hoursHistory}, Me.QueuePurgeArchivedJobsOperationCompleted, userState)
    End Sub
    
    Private Sub OnQueuePurgeArchivedJobsOperationCompleted(ByVal arg As Object)
        ' With no handler attached, no event is raised.
        If (Not (Me.QueuePurgeArchivedJobsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args are used, since the purge returns nothing.
            RaiseEvent QueuePurgeArchivedJobsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns an Integer computed by the server for a correlation id and a message type. No unit
    ''' or range is imposed on it on this side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/GetProposed"& _ 
        "JobWaitTime", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProposedJobWaitTime(ByVal correlationUID As System.Guid, ByVal messageType As QueueMsgType) As Integer
        ' Two values are sent: the Guid first, then the message type.
        Dim results() As Object = Me.Invoke("GetProposedJobWaitTime", New Object() {correlationUID, messageType})
        ' results(0) is the single return element, converted here to Integer.
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetProposedJobWaitTime(ByVal correlationUID As System.Guid, ByVal messageType As QueueMsgType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes the same two arguments. The Integer is read later by EndGetProposedJobWaitTime.
        Return Me.BeginInvoke("GetProposedJobWaitTime", New Object() {correlationUID, messageType}, callback, asyncState)
    End Function
    
    Public Function EndGetProposedJobWaitTime(ByVal asyncResult As System.IAsyncResult) As Integer
        ' A fault is thrown here, before slot 0 is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' In VB, CType of Nothing to Integer yields 0, so an absent value would read as zero
        ' rather than raise an error.
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetProposedJobWaitTimeAsync(ByVal correlationUID As System.Guid, ByVal messageType As QueueMsgType)
        ' Passes Nothing as userState.
        Me.GetProposedJobWaitTimeAsync(correlationUID, messageType, Nothing)
    End Sub
    
    ''' <summary>
    ''' Stores the callback on first use, then starts the request with both arguments.
    ''' </summary>
    Public Overloads Sub GetProposedJobWaitTimeAsync(ByVal correlationUID As System.Guid, ByVal messageType As QueueMsgType, ByVal userState As Object)
        If (Me.GetProposedJobWaitTimeOperationCompleted Is Nothing) Then
            Me.GetProposedJobWaitTimeOperationCompleted = AddressOf Me.OnGetProposedJobWaitTimeOperationCompleted
        End If
        ' Returns before the server answers.
        Me.InvokeAsync("GetProposedJobWaitTime", New Object() {correlationUID, messageType}, Me.GetProposedJobWaitTimeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetProposedJobWaitTimeOperationCompleted(ByVal arg As Object)
        ' With no handler attached, no event is raised.
        If (Not (Me.GetProposedJobWaitTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the Integer at index 0, and the event args read it from there.
            RaiseEvent GetProposedJobWaitTimeCompleted(Me, New GetProposedJobWaitTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' trackingID is the element name sent on the wire, so it must keep this spelling.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/GetJobGro"& _ 
        "upWaitTime", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetJobGroupWaitTime(ByVal trackingID As System.Guid, ByVal messageType As QueueMsgType) As Integer
        ' Sends trackingID, then messageType, and waits for the Integer in the response.
        Dim results() As Object = Me.Invoke("GetJobGroupWaitTime", New Object() {trackingID, messageType})
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetJobGroupWaitTime(ByVal trackingID As System.Guid, ByVal messageType As QueueMsgType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking.
        Return Me.BeginInvoke("GetJobGroupWaitTime", New Object() {trackingID, messageType}, callback, asyncState)
    End Function
    
    Public Function EndGetJobGroupWaitTime(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Throws any fault. Otherwise slot 0 holds the Integer.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetJobGroupWaitTimeAsync(ByVal trackingID As System.Guid, ByVal messageType As QueueMsgType)
        ' Passes Nothing as userState.
        Me.GetJobGroupWaitTimeAsync(trackingID, messageType, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts GetJobGroupWaitTime asynchronously, using a different field and event from the Simple
    ''' variant.
    ''' </summary>
    Public Overloads Sub GetJobGroupWaitTimeAsync(ByVal trackingID As System.Guid, ByVal messageType As QueueMsgType, ByVal userState As Object)
        If (Me.GetJobGroupWaitTimeOperationCompleted Is Nothing) Then
            Me.GetJobGroupWaitTimeOperationCompleted = AddressOf Me.OnGetJobGroupWaitTimeOperationCompleted
        End If
        ' Completion arrives through GetJobGroupWaitTimeCompleted.
        Me.InvokeAsync("GetJobGroupWaitTime", New Object() {trackingID, messageType}, Me.GetJobGroupWaitTimeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetJobGroupWaitTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetJobGroupWaitTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded so that the args can expose the Integer.
            RaiseEvent GetJobGroupWaitTimeCompleted(Me, New GetJobGroupWaitTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same tracking id as GetJobGroupWaitTime but sends no message type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/GetJobG"& _ 
        "roupWaitTimeSimple", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetJobGroupWaitTimeSimple(ByVal trackingID As System.Guid) As Integer
        ' Only trackingID is sent; no message type goes with it.
        Dim results() As Object = Me.Invoke("GetJobGroupWaitTimeSimple", New Object() {trackingID})
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetJobGroupWaitTimeSimple(ByVal trackingID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the one-argument request without blocking.
        Return Me.BeginInvoke("GetJobGroupWaitTimeSimple", New Object() {trackingID}, callback, asyncState)
    End Function
    
    Public Function EndGetJobGroupWaitTimeSimple(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Reads the Integer from slot 0 once EndInvoke has succeeded.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetJobGroupWaitTimeSimpleAsync(ByVal trackingID As System.Guid)
        ' Passes Nothing as userState.
        Me.GetJobGroupWaitTimeSimpleAsync(trackingID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Separate from GetJobGroupWaitTimeAsync, so a handler on that event does not see these
    ''' completions.
    ''' </summary>
    Public Overloads Sub GetJobGroupWaitTimeSimpleAsync(ByVal trackingID As System.Guid, ByVal userState As Object)
        If (Me.GetJobGroupWaitTimeSimpleOperationCompleted Is Nothing) Then
            Me.GetJobGroupWaitTimeSimpleOperationCompleted = AddressOf Me.OnGetJobGroupWaitTimeSimpleOperationCompleted
        End If
        Me.InvokeAsync("GetJobGroupWaitTimeSimple", New Object() {trackingID}, Me.GetJobGroupWaitTimeSimpleOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetJobGroupWaitTimeSimpleOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetJobGroupWaitTimeSimpleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are passed on whole.
            RaiseEvent GetJobGroupWaitTimeSimpleCompleted(Me, New GetJobGroupWaitTimeSimpleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' jobID is the element name sent on the wire. It is spelled differently from jobUID in
    ''' CancelJob and must stay so.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/GetJobWa"& _ 
        "itTime", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetJobWaitTime(ByVal jobID As System.Guid) As Integer
        ' jobID is the only input, and the Integer result is taken from slot 0.
        Dim results() As Object = Me.Invoke("GetJobWaitTime", New Object() {jobID})
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetJobWaitTime(ByVal jobID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the request for one job id.
        Return Me.BeginInvoke("GetJobWaitTime", New Object() {jobID}, callback, asyncState)
    End Function
    
    Public Function EndGetJobWaitTime(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Reads slot 0 after a successful EndInvoke.
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetJobWaitTimeAsync(ByVal jobID As System.Guid)
        ' Passes Nothing as userState.
        Me.GetJobWaitTimeAsync(jobID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Runs the same request asynchronously and reports through GetJobWaitTimeCompleted.
    ''' </summary>
    Public Overloads Sub GetJobWaitTimeAsync(ByVal jobID As System.Guid, ByVal userState As Object)
        If (Me.GetJobWaitTimeOperationCompleted Is Nothing) Then
            Me.GetJobWaitTimeOperationCompleted = AddressOf Me.OnGetJobWaitTimeOperationCompleted
        End If
        Me.InvokeAsync("GetJobWaitTime", New Object() {jobID}, Me.GetJobWaitTimeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetJobWaitTimeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetJobWaitTimeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results on so the args can expose the Integer.
            RaiseEvent GetJobWaitTimeCompleted(Me, New GetJobWaitTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' fromDate and toDate are sent as xsd:dateTime. A Date's Kind decides whether a time zone
    ''' offset is written, so Local, Utc and Unspecified values showing the same clock time can
    ''' reach the server as different instants.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/ReadAllJo"& _ 
        "bStatusSimple", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadAllJobStatusSimple(ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder) As QueueStatusDataSet
        ' maxRows, the dates and the sort choices are passed unchanged; no bound or ordering
        ' of fromDate against toDate is checked on this side.
        Dim results() As Object = Me.Invoke("ReadAllJobStatusSimple", New Object() {fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder})
        ' CType of a Nothing slot to QueueStatusDataSet yields Nothing, so callers may receive
        ' Nothing rather than an empty data set.
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Function BeginReadAllJobStatusSimple(ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes six arguments, in the same order as the blocking form.
        Return Me.BeginInvoke("ReadAllJobStatusSimple", New Object() {fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, callback, asyncState)
    End Function
    
    Public Function EndReadAllJobStatusSimple(ByVal asyncResult As System.IAsyncResult) As QueueStatusDataSet
        ' Throws any fault; otherwise it casts slot 0 to the data set.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Overloads Sub ReadAllJobStatusSimpleAsync(ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder)
        ' Passes Nothing as userState.
        Me.ReadAllJobStatusSimpleAsync(fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the read. The data set returns through ReadAllJobStatusSimpleCompleted.
    ''' </summary>
    Public Overloads Sub ReadAllJobStatusSimpleAsync(ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal userState As Object)
        If (Me.ReadAllJobStatusSimpleOperationCompleted Is Nothing) Then
            Me.ReadAllJobStatusSimpleOperationCompleted = AddressOf Me.OnReadAllJobStatusSimpleOperationCompleted
        End If
        Me.InvokeAsync("ReadAllJobStatusSimple", New Object() {fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, Me.ReadAllJobStatusSimpleOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadAllJobStatusSimpleOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadAllJobStatusSimpleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carry the data set to the args.
            RaiseEvent ReadAllJobStatusSimpleCompleted(Me, New ReadAllJobStatusSimpleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Here the arrays come in the order jobStates, then messageTypes. ReadProjectJobStatus and
    ''' ReadMyJobStatus put messageTypes first, so argument lists cannot be copied between these
    ''' calls unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/ReadAllJo"& _ 
        "bStatus", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadAllJobStatus(ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder) As QueueStatusDataSet
        ' With XmlSerializer, a Nothing jobStates or messageTypes leaves that element out of the
        ' request, whereas an empty array sends the element with no children. The server may read
        ' these two cases differently.
        Dim results() As Object = Me.Invoke("ReadAllJobStatus", New Object() {jobStates, messageTypes, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder})
        ' Slot 0 holds the data set; a Nothing slot casts to Nothing.
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Function BeginReadAllJobStatus(ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes eight arguments: jobStates, then messageTypes, then the scalars.
        Return Me.BeginInvoke("ReadAllJobStatus", New Object() {jobStates, messageTypes, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, callback, asyncState)
    End Function
    
    Public Function EndReadAllJobStatus(ByVal asyncResult As System.IAsyncResult) As QueueStatusDataSet
        ' Throws any fault before slot 0 is read.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Overloads Sub ReadAllJobStatusAsync(ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder)
        ' Passes Nothing as userState.
        Me.ReadAllJobStatusAsync(jobStates, messageTypes, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder, Nothing)
    End Sub
    
    ''' <summary>
    ''' All eight filters go to InvokeAsync unchanged.
    ''' </summary>
    Public Overloads Sub ReadAllJobStatusAsync(ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal userState As Object)
        If (Me.ReadAllJobStatusOperationCompleted Is Nothing) Then
            Me.ReadAllJobStatusOperationCompleted = AddressOf Me.OnReadAllJobStatusOperationCompleted
        End If
        Me.InvokeAsync("ReadAllJobStatus", New Object() {jobStates, messageTypes, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, Me.ReadAllJobStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadAllJobStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadAllJobStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carry the returned data set to the args.
            RaiseEvent ReadAllJobStatusCompleted(Me, New ReadAllJobStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' projectGUIDs selects the projects. The remaining inputs mirror ReadAllJobStatus, except
    ''' that messageTypes comes before the job states.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/ReadProjec"& _ 
        "tJobStatus", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadProjectJobStatus(ByVal projectGUIDs() As System.Guid, ByVal messageTypes() As QueueMsgType, ByVal JobCompletionStates() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder) As QueueStatusDataSet
        ' The three arrays come first, in the order projectGUIDs, messageTypes,
        ' JobCompletionStates. Each follows the same Nothing-versus-empty rule as the arrays of
        ' ReadAllJobStatus.
        Dim results() As Object = Me.Invoke("ReadProjectJobStatus", New Object() {projectGUIDs, messageTypes, JobCompletionStates, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder})
        ' Casts slot 0 to the data set; a Nothing slot stays Nothing.
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Function BeginReadProjectJobStatus(ByVal projectGUIDs() As System.Guid, ByVal messageTypes() As QueueMsgType, ByVal JobCompletionStates() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Takes nine arguments, in the same order as the blocking form.
        Return Me.BeginInvoke("ReadProjectJobStatus", New Object() {projectGUIDs, messageTypes, JobCompletionStates, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, callback, asyncState)
    End Function
    
    Public Function EndReadProjectJobStatus(ByVal asyncResult As System.IAsyncResult) As QueueStatusDataSet
        ' Throws any fault, then reads slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Overloads Sub ReadProjectJobStatusAsync(ByVal projectGUIDs() As System.Guid, ByVal messageTypes() As QueueMsgType, ByVal JobCompletionStates() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder)
        ' Passes Nothing as userState.
        Me.ReadProjectJobStatusAsync(projectGUIDs, messageTypes, JobCompletionStates, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder, Nothing)
    End Sub
    
    ''' <summary>
    ''' Takes the nine filters plus userState.
    ''' </summary>
    Public Overloads Sub ReadProjectJobStatusAsync(ByVal projectGUIDs() As System.Guid, ByVal messageTypes() As QueueMsgType, ByVal JobCompletionStates() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal userState As Object)
        If (Me.ReadProjectJobStatusOperationCompleted Is Nothing) Then
            Me.ReadProjectJobStatusOperationCompleted = AddressOf Me.OnReadProjectJobStatusOperationCompleted
        End If
        Me.InvokeAsync("ReadProjectJobStatus", New Object() {projectGUIDs, messageTypes, JobCompletionStates, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, Me.ReadProjectJobStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadProjectJobStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadProjectJobStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded to the args.
            RaiseEvent ReadProjectJobStatusCompleted(Me, New ReadProjectJobStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' No user is named in the request; only the type and state filters, the date range,
    ''' maxRows, the wait time flag and the sort choices are sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/ReadMyJob"& _ 
        "Status", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadMyJobStatus(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder) As QueueStatusDataSet
        ' JobCompletionState is singular here but is still an array. Its name, not the
        ' JobCompletionStates of ReadProjectJobStatus, is the element sent.
        Dim results() As Object = Me.Invoke("ReadMyJobStatus", New Object() {messageTypes, JobCompletionState, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder})
        ' Casts slot 0 to the data set.
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Function BeginReadMyJobStatus(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same argument order as the blocking form.
        Return Me.BeginInvoke("ReadMyJobStatus", New Object() {messageTypes, JobCompletionState, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, callback, asyncState)
    End Function
    
    Public Function EndReadMyJobStatus(ByVal asyncResult As System.IAsyncResult) As QueueStatusDataSet
        ' Throws any fault, then reads slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Overloads Sub ReadMyJobStatusAsync(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder)
        ' Passes Nothing as userState.
        Me.ReadMyJobStatusAsync(messageTypes, JobCompletionState, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts ReadMyJobStatus asynchronously.
    ''' </summary>
    Public Overloads Sub ReadMyJobStatusAsync(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal userState As Object)
        If (Me.ReadMyJobStatusOperationCompleted Is Nothing) Then
            Me.ReadMyJobStatusOperationCompleted = AddressOf Me.OnReadMyJobStatusOperationCompleted
        End If
        Me.InvokeAsync("ReadMyJobStatus", New Object() {messageTypes, JobCompletionState, fromDate, toDate, maxRows, includeWaitTime, sortColumn, sortOrder}, Me.ReadMyJobStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadMyJobStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadMyJobStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded to the args.
            RaiseEvent ReadMyJobStatusCompleted(Me, New ReadMyJobStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same filters as ReadMyJobStatus, without includeWaitTime or sorting, and
    ''' returns only a count. maxRows is still sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/GetMyJob"& _ 
        "Count", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMyJobCount(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer) As Integer
        ' Five values are sent; the count is read from slot 0 and converted to Integer.
        Dim results() As Object = Me.Invoke("GetMyJobCount", New Object() {messageTypes, JobCompletionState, fromDate, toDate, maxRows})
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetMyJobCount(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same five values.
        Return Me.BeginInvoke("GetMyJobCount", New Object() {messageTypes, JobCompletionState, fromDate, toDate, maxRows}, callback, asyncState)
    End Function
    
    Public Function EndGetMyJobCount(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Throws any fault, then reads the count.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetMyJobCountAsync(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer)
        ' Passes Nothing as userState.
        Me.GetMyJobCountAsync(messageTypes, JobCompletionState, fromDate, toDate, maxRows, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts GetMyJobCount asynchronously.
    ''' </summary>
    Public Overloads Sub GetMyJobCountAsync(ByVal messageTypes() As QueueMsgType, ByVal JobCompletionState() As JobState, ByVal fromDate As Date, ByVal toDate As Date, ByVal maxRows As Integer, ByVal userState As Object)
        If (Me.GetMyJobCountOperationCompleted Is Nothing) Then
            Me.GetMyJobCountOperationCompleted = AddressOf Me.OnGetMyJobCountOperationCompleted
        End If
        Me.InvokeAsync("GetMyJobCount", New Object() {messageTypes, JobCompletionState, fromDate, toDate, maxRows}, Me.GetMyJobCountOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetMyJobCountOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetMyJobCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded for the count.
            RaiseEvent GetMyJobCountCompleted(Me, New GetMyJobCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' qsrDS is serialized whole as a DataSet. Its tables and rows define which jobs are read,
    ''' and this method passes it through untouched.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/ReadJobSt"& _ 
        "atus", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadJobStatus(ByVal qsrDS As QueueStatusRequestDataSet, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder) As QueueStatusDataSet
        ' qsrDS goes first. If it is Nothing, its element is left out of the request.
        Dim results() As Object = Me.Invoke("ReadJobStatus", New Object() {qsrDS, includeWaitTime, sortColumn, sortOrder})
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Function BeginReadJobStatus(ByVal qsrDS As QueueStatusRequestDataSet, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins ReadJobStatus with the request data set and three scalar options.
        Return Me.BeginInvoke("ReadJobStatus", New Object() {qsrDS, includeWaitTime, sortColumn, sortOrder}, callback, asyncState)
    End Function
    
    Public Function EndReadJobStatus(ByVal asyncResult As System.IAsyncResult) As QueueStatusDataSet
        ' Throws any fault, then casts slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Overloads Sub ReadJobStatusAsync(ByVal qsrDS As QueueStatusRequestDataSet, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder)
        ' Passes Nothing as userState.
        Me.ReadJobStatusAsync(qsrDS, includeWaitTime, sortColumn, sortOrder, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts ReadJobStatus asynchronously with the request data set.
    ''' </summary>
    Public Overloads Sub ReadJobStatusAsync(ByVal qsrDS As QueueStatusRequestDataSet, ByVal includeWaitTime As Boolean, ByVal sortColumn As SortColumn, ByVal sortOrder As SortOrder, ByVal userState As Object)
        If (Me.ReadJobStatusOperationCompleted Is Nothing) Then
            Me.ReadJobStatusOperationCompleted = AddressOf Me.OnReadJobStatusOperationCompleted
        End If
        Me.InvokeAsync("ReadJobStatus", New Object() {qsrDS, includeWaitTime, sortColumn, sortOrder}, Me.ReadJobStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadJobStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadJobStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded to the args.
            RaiseEvent ReadJobStatusCompleted(Me, New ReadJobStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The job ids go out as one element holding a child per id. includeWaitTime is the only
    ''' other input.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/ReadJobSt"& _ 
        "atusSimple", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadJobStatusSimple(ByVal jobUIDs() As System.Guid, ByVal includeWaitTime As Boolean) As QueueStatusDataSet
        ' An empty jobUIDs array still sends its wrapping element with no children, while Nothing
        ' leaves the element out.
        Dim results() As Object = Me.Invoke("ReadJobStatusSimple", New Object() {jobUIDs, includeWaitTime})
        ' Casts slot 0 to the data set.
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Function BeginReadJobStatusSimple(ByVal jobUIDs() As System.Guid, ByVal includeWaitTime As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same two arguments.
        Return Me.BeginInvoke("ReadJobStatusSimple", New Object() {jobUIDs, includeWaitTime}, callback, asyncState)
    End Function
    
    Public Function EndReadJobStatusSimple(ByVal asyncResult As System.IAsyncResult) As QueueStatusDataSet
        ' Throws any fault, then reads slot 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),QueueStatusDataSet)
    End Function
    
    Public Overloads Sub ReadJobStatusSimpleAsync(ByVal jobUIDs() As System.Guid, ByVal includeWaitTime As Boolean)
        ' Passes Nothing as userState.
        Me.ReadJobStatusSimpleAsync(jobUIDs, includeWaitTime, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts ReadJobStatusSimple asynchronously.
    ''' </summary>
    Public Overloads Sub ReadJobStatusSimpleAsync(ByVal jobUIDs() As System.Guid, ByVal includeWaitTime As Boolean, ByVal userState As Object)
        If (Me.ReadJobStatusSimpleOperationCompleted Is Nothing) Then
            Me.ReadJobStatusSimpleOperationCompleted = AddressOf Me.OnReadJobStatusSimpleOperationCompleted
        End If
        Me.InvokeAsync("ReadJobStatusSimple", New Object() {jobUIDs, includeWaitTime}, Me.ReadJobStatusSimpleOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadJobStatusSimpleOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadJobStatusSimpleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded to the args.
            RaiseEvent ReadJobStatusSimpleCompleted(Me, New ReadJobStatusSimpleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' All three arrays are filters and are sent exactly as given, in the order
    ''' CorrelationGUIDs, jobStates, messageTypes.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/GetJobCo"& _ 
        "unt", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetJobCount(ByVal CorrelationGUIDs() As System.Guid, ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType) As Integer
        ' The count comes from slot 0. Any of the three arrays may be Nothing, which omits its
        ' element from the request.
        Dim results() As Object = Me.Invoke("GetJobCount", New Object() {CorrelationGUIDs, jobStates, messageTypes})
        Return CType(results(0),Integer)
    End Function
    
    Public Function BeginGetJobCount(ByVal CorrelationGUIDs() As System.Guid, ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same three arrays.
        Return Me.BeginInvoke("GetJobCount", New Object() {CorrelationGUIDs, jobStates, messageTypes}, callback, asyncState)
    End Function
    
    Public Function EndGetJobCount(ByVal asyncResult As System.IAsyncResult) As Integer
        ' Throws any fault, then reads the count.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub GetJobCountAsync(ByVal CorrelationGUIDs() As System.Guid, ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType)
        ' Passes Nothing as userState.
        Me.GetJobCountAsync(CorrelationGUIDs, jobStates, messageTypes, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts GetJobCount asynchronously.
    ''' </summary>
    Public Overloads Sub GetJobCountAsync(ByVal CorrelationGUIDs() As System.Guid, ByVal jobStates() As JobState, ByVal messageTypes() As QueueMsgType, ByVal userState As Object)
        If (Me.GetJobCountOperationCompleted Is Nothing) Then
            Me.GetJobCountOperationCompleted = AddressOf Me.OnGetJobCountOperationCompleted
        End If
        Me.InvokeAsync("GetJobCount", New Object() {CorrelationGUIDs, jobStates, messageTypes}, Me.GetJobCountOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetJobCountOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetJobCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded for the count.
            RaiseEvent GetJobCountCompleted(Me, New GetJobCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The configuration comes back as a single String. Any structure inside it is for the
    ''' caller to parse.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/ReadQueue"& _ 
        "Configuration", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadQueueConfiguration(ByVal queueId As QueueID) As String
        ' The String in slot 0 is returned as it is; Nothing stays Nothing.
        Dim results() As Object = Me.Invoke("ReadQueueConfiguration", New Object() {queueId})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginReadQueueConfiguration(ByVal queueId As QueueID, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Only the queue id goes out.
        Return Me.BeginInvoke("ReadQueueConfiguration", New Object() {queueId}, callback, asyncState)
    End Function
    
    Public Function EndReadQueueConfiguration(ByVal asyncResult As System.IAsyncResult) As String
        ' Throws any fault, then reads the String.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub ReadQueueConfigurationAsync(ByVal queueId As QueueID)
        ' Passes Nothing as userState.
        Me.ReadQueueConfigurationAsync(queueId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts ReadQueueConfiguration asynchronously.
    ''' </summary>
    Public Overloads Sub ReadQueueConfigurationAsync(ByVal queueId As QueueID, ByVal userState As Object)
        If (Me.ReadQueueConfigurationOperationCompleted Is Nothing) Then
            Me.ReadQueueConfigurationOperationCompleted = AddressOf Me.OnReadQueueConfigurationOperationCompleted
        End If
        Me.InvokeAsync("ReadQueueConfiguration", New Object() {queueId}, Me.ReadQueueConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadQueueConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadQueueConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded for the String.
            RaiseEvent ReadQueueConfigurationCompleted(Me, New ReadQueueConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' name and value are sent as plain strings with no check on this side. Which names are
    ''' accepted is decided by the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/SetQueueC"& _ 
        "onfiguration", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetQueueConfiguration(ByVal queueId As QueueID, ByVal name As String, ByVal value As String)
        ' A Nothing name or value is left out of the request, while an empty string is sent as an
        ' empty element.
        Me.Invoke("SetQueueConfiguration", New Object() {queueId, name, value})
    End Sub
    
    Public Function BeginSetQueueConfiguration(ByVal queueId As QueueID, ByVal name As String, ByVal value As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Sends the same three values.
        Return Me.BeginInvoke("SetQueueConfiguration", New Object() {queueId, name, value}, callback, asyncState)
    End Function
    
    Public Sub EndSetQueueConfiguration(ByVal asyncResult As System.IAsyncResult)
        ' Throws any fault from the update.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub SetQueueConfigurationAsync(ByVal queueId As QueueID, ByVal name As String, ByVal value As String)
        ' Passes Nothing as userState.
        Me.SetQueueConfigurationAsync(queueId, name, value, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts SetQueueConfiguration asynchronously.
    ''' </summary>
    Public Overloads Sub SetQueueConfigurationAsync(ByVal queueId As QueueID, ByVal name As String, ByVal value As String, ByVal userState As Object)
        If (Me.SetQueueConfigurationOperationCompleted Is Nothing) Then
            Me.SetQueueConfigurationOperationCompleted = AddressOf Me.OnSetQueueConfigurationOperationCompleted
        End If
        Me.InvokeAsync("SetQueueConfiguration", New Object() {queueId, name, value}, Me.SetQueueConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnSetQueueConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetQueueConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args are used, because nothing is returned.
            RaiseEvent SetQueueConfigurationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only message types are sent; there is no queue id or date range.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/PurgeQue"& _ 
        "ueStatistics", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/QueueSystem/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub PurgeQueueStatistics(ByVal messageTypes() As QueueMsgType)
        ' A Nothing array omits the element, while an empty array sends it with no children.
        Me.Invoke("PurgeQueueStatistics", New Object() {messageTypes})
    End Sub
    
    Public Function BeginPurgeQueueStatistics(ByVal messageTypes() As QueueMsgType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the purge request without blocking.
        Return Me.BeginInvoke("PurgeQueueStatistics", New Object() {messageTypes}, callback, asyncState)
    End Function
    
    Public Sub EndPurgeQueueStatistics(ByVal asyncResult As System.IAsyncResult)
        ' Throws any fault from the purge.
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub PurgeQueueStatisticsAsync(ByVal messageTypes() As QueueMsgType)
        ' Passes Nothing as userState.
        Me.PurgeQueueStatisticsAsync(messageTypes, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts PurgeQueueStatistics asynchronously.
    ''' </summary>
    Public Overloads Sub PurgeQueueStatisticsAsync(ByVal messageTypes() As QueueMsgType, ByVal userState As Object)
        If (Me.PurgeQueueStatisticsOperationCompleted Is Nothing) Then
            Me.PurgeQueueStatisticsOperationCompleted = AddressOf Me.OnPurgeQueueStatisticsOperationCompleted
        End If
        Me.InvokeAsync("PurgeQueueStatistics", New Object() {messageTypes}, Me.PurgeQueueStatisticsOperationCompleted, userState)
    End Sub
    
    Private Sub OnPurgeQueueStatisticsOperationCompleted(ByVal arg As Object)
        If (Not (Me.PurgeQueueStatisticsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args are used, because nothing is returned.
            RaiseEvent PurgeQueueStatisticsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The base method is Protected; declaring it Public with Shadows lets callers cancel a
    ''' pending ...Async call. userState must be the same object that was given to that call,
    ''' because pending calls are looked up by it. Calls started with Begin or with the blocking
    ''' form are not reached this way.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Forwards to the base class, which looks up the pending call by userState and aborts it.
        MyBase.CancelAsync(userState)
    End Sub
End Class
