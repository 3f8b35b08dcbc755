Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Client for the Statusing SOAP service. Each operation comes in four forms: a blocking
''' method, a Begin/End pair, an XxxAsync method that raises an XxxCompleted event, and a
''' private On...OperationCompleted handler that raises that event. All four forms for one
''' operation must pass the same arguments in the same order. DesignerCategory("code") makes the
''' IDE open this Component subclass as code rather than in a designer. DebuggerStepThrough
''' makes the debugger step over these methods.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="StatusingSoap", [Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/")>  _
Public Class Statusing
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' One completion delegate per operation, used only by the XxxAsync methods. Each stays
    ''' Nothing until that operation's XxxAsync method is first called. The blocking and
    ''' Begin/End forms never touch these fields.
    ''' </summary>
    Private DeleteStatusingInformationForProjectOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Keeps the callback that ReadStatusApprovalsSubmittedAsync builds the first time it runs, so
    ''' later calls pass InvokeAsync the same delegate to
    ''' OnReadStatusApprovalsSubmittedOperationCompleted instead of a new one.
    ''' </summary>
    Private ReadStatusApprovalsSubmittedOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound on first use to OnReadTransactionDetailsOperationCompleted, which wraps the call's
    ''' Results in ReadTransactionDetailsCompletedEventArgs before raising the event.
    ''' </summary>
    Private ReadTransactionDetailsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound on first use to OnReadStatusApprovalDetailsOperationCompleted. It is kept apart from
    ''' the ReadTransactionDetails delegate even though both operations return the same dataset
    ''' type, so each result reaches its own event.
    ''' </summary>
    Private ReadStatusApprovalDetailsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnUpdateStatusApprovalsOperationCompleted, which raises plain
    ''' AsyncCompletedEventArgs because the update returns nothing.
    ''' </summary>
    Private UpdateStatusApprovalsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnQueueApplyStatusApprovalsOperationCompleted, which passes the returned
    ''' StatusTransactionDataSet on through Results.
    ''' </summary>
    Private QueueApplyStatusApprovalsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadStatusApprovalsInProcessOperationCompleted on the first
    ''' ReadStatusApprovalsInProcessAsync call.
    ''' </summary>
    Private ReadStatusApprovalsInProcessOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnDeleteStatusApprovalHistoriesOperationCompleted. That handler carries no result,
    ''' only the error, cancel flag and user state.
    ''' </summary>
    Private DeleteStatusApprovalHistoriesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnUpdateStatusOperationCompleted on the first UpdateStatusAsync call.
    ''' </summary>
    Private UpdateStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnSubmitStatusOperationCompleted on the first SubmitStatusAsync call.
    ''' </summary>
    Private SubmitStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnSetAssignmentWorkDataOperationCompleted, which passes on the Integer the server
    ''' returns.
    ''' </summary>
    Private SetAssignmentWorkDataOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnCreateNewAssignmentOperationCompleted on the first CreateNewAssignmentAsync call.
    ''' </summary>
    Private CreateNewAssignmentOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadAssignmentDependenciesOperationCompleted. ReadSummaryTaskPath has its own
    ''' field even though it returns the same dataset type.
    ''' </summary>
    Private ReadAssignmentDependenciesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadSummaryTaskPathOperationCompleted on the first ReadSummaryTaskPathAsync call.
    ''' </summary>
    Private ReadSummaryTaskPathOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadStatusOperationCompleted. ReadTeamStatus has its own field although it
    ''' returns the same StatusingDataSet type.
    ''' </summary>
    Private ReadStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadTeamStatusOperationCompleted on the first ReadTeamStatusAsync call.
    ''' </summary>
    Private ReadTeamStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadStatusTimephasedDataOperationCompleted on the first
    ''' ReadStatusTimephasedDataAsync call.
    ''' </summary>
    Private ReadStatusTimephasedDataOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnDelegateAssignmentsOperationCompleted on the first DelegateAssignmentsAsync call.
    ''' </summary>
    Private DelegateAssignmentsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnImportTimesheetOperationCompleted on the first ImportTimesheetAsync call.
    ''' </summary>
    Private ImportTimesheetOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnQueueLockDownTasksOperationCompleted on the first QueueLockDownTasksAsync call.
    ''' </summary>
    Private QueueLockDownTasksOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadAssignmentsOperationCompleted on the first ReadAssignmentsAsync call.
    ''' </summary>
    Private ReadAssignmentsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadPublishedNoteForTaskOperationCompleted. That handler passes on the byte array
    ''' the service returns.
    ''' </summary>
    Private ReadPublishedNoteForTaskOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadAssignmentHistoryOperationCompleted on the first ReadAssignmentHistoryAsync
    ''' call.
    ''' </summary>
    Private ReadAssignmentHistoryOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadMyScheduleOperationCompleted on the first ReadMyScheduleAsync call.
    ''' </summary>
    Private ReadMyScheduleOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadAssignmentsForDelegationOperationCompleted on the first
    ''' ReadAssignmentsForDelegationAsync call.
    ''' </summary>
    Private ReadAssignmentsForDelegationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnReadImportTimesheetDataOperationCompleted on the first
    ''' ReadImportTimesheetDataAsync call.
    ''' </summary>
    Private ReadImportTimesheetDataOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound to OnGetNewTaskCountOperationCompleted on the first GetNewTaskCountAsync call.
    ''' </summary>
    Private GetNewTaskCountOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' MyBase.New must run before Url is assigned, because the base constructor sets up the
    ''' protocol state that Url belongs to.
    ''' </summary>
    Public Sub New()
        ' Each call form below reads Url when it builds its request. Changing Url later therefore
        ' redirects only the calls started after the change.
        MyBase.New
        ' This is only a default endpoint, and callers set Url to their own server before
        ' calling. No credentials are set here, so requests carry none unless the caller sets
        ' Credentials or UseDefaultCredentials. Timeout keeps the base default of 100 seconds,
        ' and a call that runs longer fails with a WebException.
        Me.Url = "http://psserver.example/_vti_bin/psi/statusing.asmx"
    End Sub
    
    ''' <summary>
    ''' Raised only for calls started with the matching XxxAsync method, never for the blocking
    ''' or Begin/End forms. The same holds for every Completed event below.
    ''' </summary>
    Public Event DeleteStatusingInformationForProjectCompleted As DeleteStatusingInformationForProjectCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadStatusApprovalsSubmittedCompletedEventArgs built from the Results
    ''' array, so the StatusApprovalDataSet is read from those args and not from a return value.
    ''' </summary>
    Public Event ReadStatusApprovalsSubmittedCompleted As ReadStatusApprovalsSubmittedCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadTransactionDetailsCompletedEventArgs holding the Results array of the
    ''' call.
    ''' </summary>
    Public Event ReadTransactionDetailsCompleted As ReadTransactionDetailsCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadStatusApprovalDetailsCompletedEventArgs. The payload type matches
    ''' ReadTransactionDetails, so userState is the way to tell the two apart when one handler
    ''' serves both.
    ''' </summary>
    Public Event ReadStatusApprovalDetailsCompleted As ReadStatusApprovalDetailsCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. A Nothing Error together with a False Cancelled is the
    ''' only sign that the approvals update went through.
    ''' </summary>
    Public Event UpdateStatusApprovalsCompleted As UpdateStatusApprovalsCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive QueueApplyStatusApprovalsCompletedEventArgs carrying the
    ''' StatusTransactionDataSet through Results.
    ''' </summary>
    Public Event QueueApplyStatusApprovalsCompleted As QueueApplyStatusApprovalsCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadStatusApprovalsInProcessCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadStatusApprovalsInProcessCompleted As ReadStatusApprovalsInProcessCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. They get only the error, cancel flag and user state.
    ''' </summary>
    Public Event DeleteStatusApprovalHistoriesCompleted As DeleteStatusApprovalHistoriesCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. A Nothing Error is the only success signal for
    ''' UpdateStatus.
    ''' </summary>
    Public Event UpdateStatusCompleted As UpdateStatusCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. A Nothing Error is the only success signal for
    ''' SubmitStatus.
    ''' </summary>
    Public Event SubmitStatusCompleted As SubmitStatusCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive SetAssignmentWorkDataCompletedEventArgs, and the Integer the server returns
    ''' travels in Results.
    ''' </summary>
    Public Event SetAssignmentWorkDataCompleted As SetAssignmentWorkDataCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. A Nothing Error is the only success signal for
    ''' CreateNewAssignment.
    ''' </summary>
    Public Event CreateNewAssignmentCompleted As CreateNewAssignmentCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadAssignmentDependenciesCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadAssignmentDependenciesCompleted As ReadAssignmentDependenciesCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadSummaryTaskPathCompletedEventArgs. The payload type matches
    ''' ReadAssignmentDependencies, so keep the events apart when one handler serves both.
    ''' </summary>
    Public Event ReadSummaryTaskPathCompleted As ReadSummaryTaskPathCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadStatusCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadStatusCompleted As ReadStatusCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadTeamStatusCompletedEventArgs, whose payload type matches
    ''' ReadStatusCompleted's.
    ''' </summary>
    Public Event ReadTeamStatusCompleted As ReadTeamStatusCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadStatusTimephasedDataCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadStatusTimephasedDataCompleted As ReadStatusTimephasedDataCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. A Nothing Error is the only success signal for
    ''' DelegateAssignments.
    ''' </summary>
    Public Event DelegateAssignmentsCompleted As DelegateAssignmentsCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. A Nothing Error is the only success signal for
    ''' ImportTimesheet.
    ''' </summary>
    Public Event ImportTimesheetCompleted As ImportTimesheetCompletedEventHandler
    
    ''' <summary>
    ''' No result reaches these handlers. Since no job id comes back either, the caller must keep
    ''' the jobUid it passed in.
    ''' </summary>
    Public Event QueueLockDownTasksCompleted As QueueLockDownTasksCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadAssignmentsCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadAssignmentsCompleted As ReadAssignmentsCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadPublishedNoteForTaskCompletedEventArgs, with the note bytes carried in
    ''' Results.
    ''' </summary>
    Public Event ReadPublishedNoteForTaskCompleted As ReadPublishedNoteForTaskCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadAssignmentHistoryCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadAssignmentHistoryCompleted As ReadAssignmentHistoryCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadMyScheduleCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadMyScheduleCompleted As ReadMyScheduleCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadAssignmentsForDelegationCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadAssignmentsForDelegationCompleted As ReadAssignmentsForDelegationCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive ReadImportTimesheetDataCompletedEventArgs built from Results.
    ''' </summary>
    Public Event ReadImportTimesheetDataCompleted As ReadImportTimesheetDataCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive GetNewTaskCountCompletedEventArgs, with the Integer count carried in
    ''' Results.
    ''' </summary>
    Public Event GetNewTaskCountCompleted As GetNewTaskCountCompletedEventHandler
    
    ''' <summary>
    ''' The action is split across two literals only to wrap the line. The joined value is sent
    ''' as the SOAPAction header. With Wrapped style, the arguments travel inside one element
    ''' named after the operation, and each parameter name becomes its child element name.
    ''' Renaming a parameter therefore changes the request the server reads.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/DeleteStatus"& _ 
        "ingInformationForProject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteStatusingInformationForProject(ByVal projectID() As System.Guid, ByVal minDate As Date, ByVal maxDate As Date)
        ' Invoke looks up the attributed method by this name string, so the string must match
        ' the method name exactly. If the method is renamed and the string is not, the call
        ' fails at run time. Arguments are matched by position to the parameter list, so the
        ' array must follow the signature's order. A SOAP fault is thrown here as a
        ' SoapException, and a transport failure as a WebException. The call blocks until the
        ' response arrives or Timeout elapses.
        Me.Invoke("DeleteStatusingInformationForProject", New Object() {projectID, minDate, maxDate})
    End Sub
    
    ''' <summary>
    ''' Begin/End form for IAsyncResult callers. The callback runs on a background thread and is
    ''' not marshalled to the caller's context, unlike the XxxAsync form. asyncState comes back
    ''' as IAsyncResult.AsyncState. Every Begin needs a matching End with the returned
    ''' IAsyncResult, because End is where the call's error is thrown.
    ''' </summary>
    Public Function BeginDeleteStatusingInformationForProject(ByVal projectID() As System.Guid, ByVal minDate As Date, ByVal maxDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array matches the blocking form, so the server sees the same request. asyncState is
        ' only handed back and is not checked for uniqueness the way an XxxAsync userState is, so
        ' several Begin calls can be outstanding on one instance.
        Return Me.BeginInvoke("DeleteStatusingInformationForProject", New Object() {projectID, minDate, maxDate}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the call has finished. A fault or transport error from the call is rethrown
    ''' here, even though Begin returned without one.
    ''' </summary>
    Public Sub EndDeleteStatusingInformationForProject(ByVal asyncResult As System.IAsyncResult)
        ' A Sub operation has no return element, so the array EndInvoke returns is dropped. The
        ' call is still needed, because it waits for completion and rethrows the call's error.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' This overload passes Nothing as userState. The base class tracks pending calls by
    ''' userState across every operation of this instance. As a result, only one call started
    ''' without a state can be pending at a time, and a second one is refused until the first
    ''' ends.
    ''' </summary>
    Public Overloads Sub DeleteStatusingInformationForProjectAsync(ByVal projectID() As System.Guid, ByVal minDate As Date, ByVal maxDate As Date)
        ' Forwarding with Nothing keeps a single code path. A change to the argument list then has
        ' to be made only in the four-argument overload and in the blocking and Begin forms.
        Me.DeleteStatusingInformationForProjectAsync(projectID, minDate, maxDate, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form. The call runs in the background, and
    ''' DeleteStatusingInformationForProjectCompleted fires afterwards on the synchronization
    ''' context that was current here. In a UI application, handlers therefore run on the UI
    ''' thread. A userState that is still pending from another call on this instance is refused.
    ''' </summary>
    Public Overloads Sub DeleteStatusingInformationForProjectAsync(ByVal projectID() As System.Guid, ByVal minDate As Date, ByVal maxDate As Date, ByVal userState As Object)
        ' The completion delegate is created on first use and reused by later calls. If two
        ' threads race here, each assigns a delegate to the same method.
        If (Me.DeleteStatusingInformationForProjectOperationCompleted Is Nothing) Then
            ' The delegate is bound to Me, so completion raises the event on this instance only.
            ' Another proxy instance keeps its own delegate and its own handlers.
            Me.DeleteStatusingInformationForProjectOperationCompleted = AddressOf Me.OnDeleteStatusingInformationForProjectOperationCompleted
        End If
        ' The argument array must match the one in the blocking and Begin forms, with the same
        ' order and the same count.
        Me.InvokeAsync("DeleteStatusingInformationForProject", New Object() {projectID, minDate, maxDate}, Me.DeleteStatusingInformationForProjectOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the call ends, whether it succeeded, faulted or was cancelled. arg is the
    ''' InvokeCompletedEventArgs passed by the base class.
    ''' </summary>
    Private Sub OnDeleteStatusingInformationForProjectOperationCompleted(ByVal arg As Object)
        ' DeleteStatusingInformationForProjectCompletedEvent is the hidden backing field VB
        ' creates for the event. It is Nothing while no handler is attached, and then nothing
        ' is raised. In that case, an error from a call started with the Async method is never
        ' seen.
        If (Not (Me.DeleteStatusingInformationForProjectCompletedEvent) Is Nothing) Then
            ' The cast cannot fail for arg supplied by the base class. A different argument
            ' type passed in directly would throw InvalidCastException here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation has no return value, so plain AsyncCompletedEventArgs carries
            ' only Error, Cancelled and UserState. Handlers must check Error and Cancelled
            ' before treating the delete as done.
            RaiseEvent DeleteStatusingInformationForProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads the submitted status approvals into one StatusApprovalDataSet. includeTasks travels as
    ''' an xsd:boolean element named includeTasks, written as true or false, and the server decides
    ''' what it changes in the returned data.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusAp"& _ 
        "provalsSubmitted", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadStatusApprovalsSubmitted(ByVal includeTasks As Boolean) As StatusApprovalDataSet
        ' results(0) holds the return value. A Nothing there stays Nothing through CType, so
        ' callers must test the dataset before using it.
        Dim results() As Object = Me.Invoke("ReadStatusApprovalsSubmitted", New Object() {includeTasks})
        ' For a dataset type, CType is a cast and not a conversion. A response that deserialized
        ' to some other type would throw InvalidCastException here instead of returning Nothing.
        Return CType(results(0),StatusApprovalDataSet)
    End Function
    
    ''' <summary>
    ''' The dataset is only available by passing the returned IAsyncResult to
    ''' EndReadStatusApprovalsSubmitted.
    ''' </summary>
    Public Function BeginReadStatusApprovalsSubmitted(ByVal includeTasks As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This is the same one-element array the blocking form sends.
        Return Me.BeginInvoke("ReadStatusApprovalsSubmitted", New Object() {includeTasks}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns what the blocking form would return. It rethrows the call's error instead of
    ''' returning.
    ''' </summary>
    Public Function EndReadStatusApprovalsSubmitted(ByVal asyncResult As System.IAsyncResult) As StatusApprovalDataSet
        ' EndInvoke blocks if the call is still running. It then returns the array Invoke would
        ' have returned, or throws that call's fault or transport error.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 is the return element, since this operation declares no out parameters that
        ' would follow it.
        Return CType(results(0),StatusApprovalDataSet)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so the rule on DeleteStatusingInformationForProjectAsync about
    ''' a single pending call started without a state applies here too.
    ''' </summary>
    Public Overloads Sub ReadStatusApprovalsSubmittedAsync(ByVal includeTasks As Boolean)
        Me.ReadStatusApprovalsSubmittedAsync(includeTasks, Nothing)
    End Sub
    
    ''' <summary>
    ''' The StatusApprovalDataSet comes back through ReadStatusApprovalsSubmittedCompleted, which
    ''' runs on the synchronization context current when this method was called.
    ''' </summary>
    Public Overloads Sub ReadStatusApprovalsSubmittedAsync(ByVal includeTasks As Boolean, ByVal userState As Object)
        If (Me.ReadStatusApprovalsSubmittedOperationCompleted Is Nothing) Then
            Me.ReadStatusApprovalsSubmittedOperationCompleted = AddressOf Me.OnReadStatusApprovalsSubmittedOperationCompleted
        End If
        ' includeTasks is a value type and is boxed into the array, so the request carries the
        ' value it had here. Changing the caller's variable later does not affect this call.
        Me.InvokeAsync("ReadStatusApprovalsSubmitted", New Object() {includeTasks}, Me.ReadStatusApprovalsSubmittedOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' InvokeAsync posts this method through the captured context once the read has finished,
    ''' failed or been cancelled.
    ''' </summary>
    Private Sub OnReadStatusApprovalsSubmittedOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the cast and the args allocation are skipped. RaiseEvent
        ' would not call anything in that case anyway.
        If (Not (Me.ReadStatusApprovalsSubmittedCompletedEvent) Is Nothing) Then
            ' The cast succeeds because InvokeAsync always hands its own InvokeCompletedEventArgs
            ' to this callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the Sub operations, Results is passed on so the handler can read the
            ' returned value. When Error is set or the call was cancelled, Results holds no
            ' usable value.
            RaiseEvent ReadStatusApprovalsSubmittedCompleted(Me, New ReadStatusApprovalsSubmittedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The updateID is the only input. The result type is shared with
    ''' ReadStatusApprovalDetails, which is keyed by an assignment id instead.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadTransac"& _ 
        "tionDetails", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadTransactionDetails(ByVal updateID As System.Guid) As StatusApprovalTransactionDetailsDataSet
        ' updateID is written as the text form of the Guid inside an updateID element, in the
        ' request namespace given on the attribute above.
        Dim results() As Object = Me.Invoke("ReadTransactionDetails", New Object() {updateID})
        ' A Nothing result is passed straight to the caller. No empty dataset is substituted for
        ' it.
        Return CType(results(0),StatusApprovalTransactionDetailsDataSet)
    End Function
    
    ''' <summary>
    ''' The Begin form sends the same single updateID argument. The dataset comes back only through
    ''' EndReadTransactionDetails.
    ''' </summary>
    Public Function BeginReadTransactionDetails(ByVal updateID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadTransactionDetails", New Object() {updateID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the call finishes. It returns the dataset or rethrows the call's error.
    ''' </summary>
    Public Function EndReadTransactionDetails(ByVal asyncResult As System.IAsyncResult) As StatusApprovalTransactionDetailsDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusApprovalTransactionDetailsDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState, so only one such stateless call can be pending at a
    ''' time.
    ''' </summary>
    Public Overloads Sub ReadTransactionDetailsAsync(ByVal updateID As System.Guid)
        Me.ReadTransactionDetailsAsync(updateID, Nothing)
    End Sub
    
    ''' <summary>
    ''' To run several detail reads at once, give each a distinct userState. A repeated one is
    ''' refused while its call is still pending.
    ''' </summary>
    Public Overloads Sub ReadTransactionDetailsAsync(ByVal updateID As System.Guid, ByVal userState As Object)
        If (Me.ReadTransactionDetailsOperationCompleted Is Nothing) Then
            Me.ReadTransactionDetailsOperationCompleted = AddressOf Me.OnReadTransactionDetailsOperationCompleted
        End If
        ' The single-element array must stay the same as in the blocking and Begin forms.
        Me.InvokeAsync("ReadTransactionDetails", New Object() {updateID}, Me.ReadTransactionDetailsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises ReadTransactionDetailsCompleted on the captured context with the Results array
    ''' wrapped in typed args.
    ''' </summary>
    Private Sub OnReadTransactionDetailsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadTransactionDetailsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed in that order. The typed args
            ' class relies on this order to expose the dataset.
            RaiseEvent ReadTransactionDetailsCompleted(Me, New ReadTransactionDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This takes an assignmentID, while ReadTransactionDetails takes an updateID, and both
    ''' return the same dataset type. Both ids are Guids, so passing one kind where the other is
    ''' expected still compiles.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusAp"& _ 
        "provalDetails", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadStatusApprovalDetails(ByVal assignmentID As System.Guid) As StatusApprovalTransactionDetailsDataSet
        ' assignmentID goes in an element of that exact name. An update id passed here by mistake
        ' is still sent, and only the server can reject it.
        Dim results() As Object = Me.Invoke("ReadStatusApprovalDetails", New Object() {assignmentID})
        ' A result of another type would throw InvalidCastException here, while Nothing passes
        ' through unchanged.
        Return CType(results(0),StatusApprovalTransactionDetailsDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form for ReadStatusApprovalDetails, sending the same one-argument array.
    ''' </summary>
    Public Function BeginReadStatusApprovalDetails(ByVal assignmentID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadStatusApprovalDetails", New Object() {assignmentID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the shared StatusApprovalTransactionDetailsDataSet, or rethrows the error from the
    ''' call.
    ''' </summary>
    Public Function EndReadStatusApprovalDetails(ByVal asyncResult As System.IAsyncResult) As StatusApprovalTransactionDetailsDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusApprovalTransactionDetailsDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState, which is shared by every stateless XxxAsync call on this
    ''' instance.
    ''' </summary>
    Public Overloads Sub ReadStatusApprovalDetailsAsync(ByVal assignmentID As System.Guid)
        Me.ReadStatusApprovalDetailsAsync(assignmentID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The details arrive through ReadStatusApprovalDetailsCompleted and not through
    ''' ReadTransactionDetailsCompleted, even though the payload type is the same.
    ''' </summary>
    Public Overloads Sub ReadStatusApprovalDetailsAsync(ByVal assignmentID As System.Guid, ByVal userState As Object)
        If (Me.ReadStatusApprovalDetailsOperationCompleted Is Nothing) Then
            Me.ReadStatusApprovalDetailsOperationCompleted = AddressOf Me.OnReadStatusApprovalDetailsOperationCompleted
        End If
        ' The assignmentID Guid is boxed, so later changes to the caller's variable do not alter
        ' this request.
        Me.InvokeAsync("ReadStatusApprovalDetails", New Object() {assignmentID}, Me.ReadStatusApprovalDetailsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs through the captured context once the call ends, and forwards the outcome to
    ''' ReadStatusApprovalDetailsCompleted.
    ''' </summary>
    Private Sub OnReadStatusApprovalDetailsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadStatusApprovalDetailsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation returns a result, so Results is forwarded here. The Sub operations
            ' build only plain AsyncCompletedEventArgs.
            RaiseEvent ReadStatusApprovalDetailsCompleted(Me, New ReadStatusApprovalDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The whole dataset is serialized into the request, so its size sets the request size.
    ''' Nothing comes back, and success means only that no exception was raised.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/UpdateStatus"& _ 
        "Approvals", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateStatusApprovals(ByVal dataSet As StatusApprovalDataSet)
        ' The dataset is serialized as it stands when Invoke runs. Changes made to it after the
        ' call returns are not sent.
        Me.Invoke("UpdateStatusApprovals", New Object() {dataSet})
    End Sub
    
    ''' <summary>
    ''' The dataset is serialized on the request path, so it should not be changed until
    ''' EndUpdateStatusApprovals has returned.
    ''' </summary>
    Public Function BeginUpdateStatusApprovals(ByVal dataSet As StatusApprovalDataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateStatusApprovals", New Object() {dataSet}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The only value of this End call is that it waits for the call and rethrows its error.
    ''' </summary>
    Public Sub EndUpdateStatusApprovals(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState, so a second stateless call is refused while this one is
    ''' pending.
    ''' </summary>
    Public Overloads Sub UpdateStatusApprovalsAsync(ByVal dataSet As StatusApprovalDataSet)
        Me.UpdateStatusApprovalsAsync(dataSet, Nothing)
    End Sub
    
    ''' <summary>
    ''' The dataset reference is placed in the array and serialized later on the background request.
    ''' Changing it before the Completed event fires can change what is sent.
    ''' </summary>
    Public Overloads Sub UpdateStatusApprovalsAsync(ByVal dataSet As StatusApprovalDataSet, ByVal userState As Object)
        If (Me.UpdateStatusApprovalsOperationCompleted Is Nothing) Then
            Me.UpdateStatusApprovalsOperationCompleted = AddressOf Me.OnUpdateStatusApprovalsOperationCompleted
        End If
        ' The single-element argument array matches the other two forms.
        Me.InvokeAsync("UpdateStatusApprovals", New Object() {dataSet}, Me.UpdateStatusApprovalsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateStatusApprovalsCompleted without a result, since the operation returns none.
    ''' </summary>
    Private Sub OnUpdateStatusApprovalsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStatusApprovalsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error, Cancelled and UserState are copied out of invokeArgs, and Results is ignored
            ' because this operation has no return value.
            RaiseEvent UpdateStatusApprovalsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The caller supplies jobID. The returned StatusTransactionDataSet is the only other
    ''' output. comment is sent as given, including when it is Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/QueueApply"& _ 
        "StatusApprovals", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function QueueApplyStatusApprovals(ByVal jobID As System.Guid, ByVal comment As String) As StatusTransactionDataSet
        ' Both arguments go by position: jobID first, then comment. A String comment of Nothing is
        ' still placed in the array and sent.
        Dim results() As Object = Me.Invoke("QueueApplyStatusApprovals", New Object() {jobID, comment})
        ' The returned StatusTransactionDataSet is cast as it is, so Nothing stays Nothing.
        Return CType(results(0),StatusTransactionDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form with the same jobID and comment order as the blocking call.
    ''' </summary>
    Public Function BeginQueueApplyStatusApprovals(ByVal jobID As System.Guid, ByVal comment As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("QueueApplyStatusApprovals", New Object() {jobID, comment}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Yields the StatusTransactionDataSet, or rethrows the call's error.
    ''' </summary>
    Public Function EndQueueApplyStatusApprovals(ByVal asyncResult As System.IAsyncResult) As StatusTransactionDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusTransactionDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState, which allows only one pending stateless call on this
    ''' instance.
    ''' </summary>
    Public Overloads Sub QueueApplyStatusApprovalsAsync(ByVal jobID As System.Guid, ByVal comment As String)
        Me.QueueApplyStatusApprovalsAsync(jobID, comment, Nothing)
    End Sub
    
    ''' <summary>
    ''' Passing the jobID itself as userState gives each queued call a distinct state, and
    ''' CancelAsync can then find it by that value.
    ''' </summary>
    Public Overloads Sub QueueApplyStatusApprovalsAsync(ByVal jobID As System.Guid, ByVal comment As String, ByVal userState As Object)
        If (Me.QueueApplyStatusApprovalsOperationCompleted Is Nothing) Then
            Me.QueueApplyStatusApprovalsOperationCompleted = AddressOf Me.OnQueueApplyStatusApprovalsOperationCompleted
        End If
        ' jobID and comment must keep the same order as in the blocking and Begin forms.
        Me.InvokeAsync("QueueApplyStatusApprovals", New Object() {jobID, comment}, Me.QueueApplyStatusApprovalsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback that wraps Results in QueueApplyStatusApprovalsCompletedEventArgs.
    ''' </summary>
    Private Sub OnQueueApplyStatusApprovalsOperationCompleted(ByVal arg As Object)
        If (Not (Me.QueueApplyStatusApprovalsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the StatusTransactionDataSet only when Error is Nothing and Cancelled
            ' is False.
            RaiseEvent QueueApplyStatusApprovalsCompleted(Me, New QueueApplyStatusApprovalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Reads one user's in-process approvals. userID is the only argument, sent as its Guid text,
    ''' and the result has the same type as ReadStatusApprovalsSubmitted returns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusAp"& _ 
        "provalsInProcess", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadStatusApprovalsInProcess(ByVal userID As System.Guid) As StatusApprovalDataSet
        ' The one-element array carries userID to an element of the same name.
        Dim results() As Object = Me.Invoke("ReadStatusApprovalsInProcess", New Object() {userID})
        ' A Nothing dataset is returned unchanged, so callers test it before reading tables.
        Return CType(results(0),StatusApprovalDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form for ReadStatusApprovalsInProcess with the same argument array.
    ''' </summary>
    Public Function BeginReadStatusApprovalsInProcess(ByVal userID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadStatusApprovalsInProcess", New Object() {userID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the call ends and returns its dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadStatusApprovalsInProcess(ByVal asyncResult As System.IAsyncResult) As StatusApprovalDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusApprovalDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadStatusApprovalsInProcessAsync(ByVal userID As System.Guid)
        Me.ReadStatusApprovalsInProcessAsync(userID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Give each concurrent read for a different user a distinct userState, because a repeated one
    ''' is refused while still pending.
    ''' </summary>
    Public Overloads Sub ReadStatusApprovalsInProcessAsync(ByVal userID As System.Guid, ByVal userState As Object)
        If (Me.ReadStatusApprovalsInProcessOperationCompleted Is Nothing) Then
            Me.ReadStatusApprovalsInProcessOperationCompleted = AddressOf Me.OnReadStatusApprovalsInProcessOperationCompleted
        End If
        ' userID is boxed, so this call keeps the value it had here.
        Me.InvokeAsync("ReadStatusApprovalsInProcess", New Object() {userID}, Me.ReadStatusApprovalsInProcessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadStatusApprovalsInProcessAsync.
    ''' </summary>
    Private Sub OnReadStatusApprovalsInProcessOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadStatusApprovalsInProcessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so the handler can read the dataset once Error and Cancelled
            ' are clear.
            RaiseEvent ReadStatusApprovalsInProcessCompleted(Me, New ReadStatusApprovalsInProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' All ids go in one request. There is no result, so success means only that no exception
    ''' was raised.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/DeleteStatus"& _ 
        "ApprovalHistories", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteStatusApprovalHistories(ByVal historyUids() As System.Guid)
        ' The whole Guid array is one argument, placed inside the outer object array, so it
        ' travels as a single historyUids element with one child per id.
        Me.Invoke("DeleteStatusApprovalHistories", New Object() {historyUids})
    End Sub
    
    ''' <summary>
    ''' Begin form with the same array-in-array argument layout.
    ''' </summary>
    Public Function BeginDeleteStatusApprovalHistories(ByVal historyUids() As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteStatusApprovalHistories", New Object() {historyUids}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the delete and rethrows its error. There is nothing to return.
    ''' </summary>
    Public Sub EndDeleteStatusApprovalHistories(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteStatusApprovalHistoriesAsync(ByVal historyUids() As System.Guid)
        Me.DeleteStatusApprovalHistoriesAsync(historyUids, Nothing)
    End Sub
    
    ''' <summary>
    ''' The historyUids array is passed by reference into the argument list. Changing its elements
    ''' before the request is written can change which ids are sent.
    ''' </summary>
    Public Overloads Sub DeleteStatusApprovalHistoriesAsync(ByVal historyUids() As System.Guid, ByVal userState As Object)
        If (Me.DeleteStatusApprovalHistoriesOperationCompleted Is Nothing) Then
            Me.DeleteStatusApprovalHistoriesOperationCompleted = AddressOf Me.OnDeleteStatusApprovalHistoriesOperationCompleted
        End If
        ' The array must stay wrapped in the outer Object array. Passing it directly would spread
        ' the Guids out as separate arguments.
        Me.InvokeAsync("DeleteStatusApprovalHistories", New Object() {historyUids}, Me.DeleteStatusApprovalHistoriesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteStatusApprovalHistoriesCompleted with no result.
    ''' </summary>
    Private Sub OnDeleteStatusApprovalHistoriesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteStatusApprovalHistoriesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only Error, Cancelled and UserState are forwarded, because this operation returns
            ' nothing.
            RaiseEvent DeleteStatusApprovalHistoriesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' changexml is a String, so any markup in it is escaped as text on the wire rather than
    ''' sent as XML nodes. The element name follows this exact lower-case spelling.
    ''' SetAssignmentWorkData spells its parameter changeXML, and each must keep its own case.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/UpdateStatus"& _ 
        "", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateStatus(ByVal changexml As String)
        ' changexml is one String argument. Whatever the caller built is sent as text inside the
        ' changexml element.
        Me.Invoke("UpdateStatus", New Object() {changexml})
    End Sub
    
    ''' <summary>
    ''' Begin form that sends the same single changexml string.
    ''' </summary>
    Public Function BeginUpdateStatus(ByVal changexml As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateStatus", New Object() {changexml}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the update and rethrows its error. The response has nothing to return.
    ''' </summary>
    Public Sub EndUpdateStatus(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub UpdateStatusAsync(ByVal changexml As String)
        Me.UpdateStatusAsync(changexml, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the update in the background. The outcome reaches UpdateStatusCompleted on the
    ''' captured context.
    ''' </summary>
    Public Overloads Sub UpdateStatusAsync(ByVal changexml As String, ByVal userState As Object)
        If (Me.UpdateStatusOperationCompleted Is Nothing) Then
            Me.UpdateStatusOperationCompleted = AddressOf Me.OnUpdateStatusOperationCompleted
        End If
        ' The String reference is stored in the array. Strings cannot be changed, so the text sent
        ' is the text passed here.
        Me.InvokeAsync("UpdateStatus", New Object() {changexml}, Me.UpdateStatusOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for UpdateStatusAsync.
    ''' </summary>
    Private Sub OnUpdateStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result exists, so the handler must read Error to know whether the update was
            ' accepted.
            RaiseEvent UpdateStatusCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' updateGuids and comment are sent in this order. There is no result, so success means
    ''' only that no exception was raised.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/SubmitStatu"& _ 
        "s", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SubmitStatus(ByVal updateGuids() As System.Guid, ByVal comment As String)
        ' updateGuids and comment go by position. The Guid array is one argument, sent as a single
        ' element with one child per id.
        Me.Invoke("SubmitStatus", New Object() {updateGuids, comment})
    End Sub
    
    ''' <summary>
    ''' Begin form with the same updateGuids and comment order.
    ''' </summary>
    Public Function BeginSubmitStatus(ByVal updateGuids() As System.Guid, ByVal comment As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SubmitStatus", New Object() {updateGuids, comment}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the submit and rethrows its error.
    ''' </summary>
    Public Sub EndSubmitStatus(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub SubmitStatusAsync(ByVal updateGuids() As System.Guid, ByVal comment As String)
        Me.SubmitStatusAsync(updateGuids, comment, Nothing)
    End Sub
    
    ''' <summary>
    ''' Give each parallel submit its own userState, because a repeated userState is refused while
    ''' pending.
    ''' </summary>
    Public Overloads Sub SubmitStatusAsync(ByVal updateGuids() As System.Guid, ByVal comment As String, ByVal userState As Object)
        If (Me.SubmitStatusOperationCompleted Is Nothing) Then
            Me.SubmitStatusOperationCompleted = AddressOf Me.OnSubmitStatusOperationCompleted
        End If
        ' The array order must stay updateGuids, comment, as in the other two forms.
        Me.InvokeAsync("SubmitStatus", New Object() {updateGuids, comment}, Me.SubmitStatusOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for SubmitStatusAsync.
    ''' </summary>
    Private Sub OnSubmitStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.SubmitStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises SubmitStatusCompleted with the error, cancel flag and user state only.
            RaiseEvent SubmitStatusCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The parameter is spelled changeXML here but changexml in UpdateStatus. Each element name
    ''' is case sensitive, so the spellings must not be aligned. The Integer result is passed
    ''' through unchanged, and its meaning is set by the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/SetAssignme"& _ 
        "ntWorkData", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SetAssignmentWorkData(ByVal changeXML As String) As Integer
        ' changeXML is sent as text in an element spelled with that exact capitalisation.
        Dim results() As Object = Me.Invoke("SetAssignmentWorkData", New Object() {changeXML})
        ' VB's CType turns an Object holding Nothing into 0 for Integer. A missing return value
        ' would therefore look the same as a server result of 0.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Begin form that sends the same changeXML string.
    ''' </summary>
    Public Function BeginSetAssignmentWorkData(ByVal changeXML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SetAssignmentWorkData", New Object() {changeXML}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the server's Integer, or rethrows the call's error before any value is read.
    ''' </summary>
    Public Function EndSetAssignmentWorkData(ByVal asyncResult As System.IAsyncResult) As Integer
        ' EndInvoke throws on failure, so results is only read after a successful call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Index 0 is the boxed Integer return value, unboxed here through CType.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub SetAssignmentWorkDataAsync(ByVal changeXML As String)
        Me.SetAssignmentWorkDataAsync(changeXML, Nothing)
    End Sub
    
    ''' <summary>
    ''' The Integer result arrives in SetAssignmentWorkDataCompleted's args and is not returned
    ''' here.
    ''' </summary>
    Public Overloads Sub SetAssignmentWorkDataAsync(ByVal changeXML As String, ByVal userState As Object)
        If (Me.SetAssignmentWorkDataOperationCompleted Is Nothing) Then
            Me.SetAssignmentWorkDataOperationCompleted = AddressOf Me.OnSetAssignmentWorkDataOperationCompleted
        End If
        ' changeXML is the only argument, and its order cannot be mixed up, but its element
        ' spelling still matters.
        Me.InvokeAsync("SetAssignmentWorkData", New Object() {changeXML}, Me.SetAssignmentWorkDataOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback that forwards the Integer result through typed args.
    ''' </summary>
    Private Sub OnSetAssignmentWorkDataOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetAssignmentWorkDataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the boxed Integer only when the call succeeded.
            RaiseEvent SetAssignmentWorkDataCompleted(Me, New SetAssignmentWorkDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Ten arguments are passed by position. The array in all three call forms must list them
    ''' as the signature does: dtStart before dtFinish, and fAddToTimesheet before fSubmit.
    ''' Swapping two Guid, two Date or two Boolean entries still compiles but sends the wrong
    ''' data. No result comes back, so success means only that no exception was raised.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/CreateNewA"& _ 
        "ssignment", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CreateNewAssignment(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String)
        ' Each of the ten values is boxed into the array in signature order. Guid, Date and
        ' Boolean values are copied at this point, so changing the caller's variables later does
        ' not affect the request.
        Me.Invoke("CreateNewAssignment", New Object() {sName, projGuid, taskGuid, assnGuid, sumTaskGuid, dtStart, dtFinish, fAddToTimesheet, fSubmit, sComment})
    End Sub
    
    ''' <summary>
    ''' Begin form with the ten arguments in signature order, followed by callback and asyncState.
    ''' </summary>
    Public Function BeginCreateNewAssignment(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This array has to match the blocking form element for element, because the server reads
        ' each element by its name and position.
        Return Me.BeginInvoke("CreateNewAssignment", New Object() {sName, projGuid, taskGuid, assnGuid, sumTaskGuid, dtStart, dtFinish, fAddToTimesheet, fSubmit, sComment}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the create and rethrows its error. No value comes back.
    ''' </summary>
    Public Sub EndCreateNewAssignment(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards all ten arguments with Nothing as userState.
    ''' </summary>
    Public Overloads Sub CreateNewAssignmentAsync(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String)
        ' Forwarding keeps the argument order defined in one place, the eleven-argument overload.
        Me.CreateNewAssignmentAsync(sName, projGuid, taskGuid, assnGuid, sumTaskGuid, dtStart, dtFinish, fAddToTimesheet, fSubmit, sComment, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the create in the background, and the outcome reaches CreateNewAssignmentCompleted on
    ''' the captured context.
    ''' </summary>
    Public Overloads Sub CreateNewAssignmentAsync(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String, ByVal userState As Object)
        If (Me.CreateNewAssignmentOperationCompleted Is Nothing) Then
            Me.CreateNewAssignmentOperationCompleted = AddressOf Me.OnCreateNewAssignmentOperationCompleted
        End If
        ' The ten-element array must list the arguments in the same order as the blocking and
        ' Begin forms.
        Me.InvokeAsync("CreateNewAssignment", New Object() {sName, projGuid, taskGuid, assnGuid, sumTaskGuid, dtStart, dtFinish, fAddToTimesheet, fSubmit, sComment}, Me.CreateNewAssignmentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for CreateNewAssignmentAsync.
    ''' </summary>
    Private Sub OnCreateNewAssignmentOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateNewAssignmentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Without a result, Error is the only way for the handler to learn that the create
            ' failed.
            RaiseEvent CreateNewAssignmentCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The name p0 is sent as the element name, so it must stay p0 for the server to find the
    ''' argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssignm"& _ 
        "entDependencies", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadAssignmentDependencies(ByVal p0 As System.Guid) As StatusingAssignmentDependenciesDataSet
        ' p0 is sent as the element named p0, so the name must not be changed for readability.
        Dim results() As Object = Me.Invoke("ReadAssignmentDependencies", New Object() {p0})
        ' Returns the StatusingAssignmentDependenciesDataSet as deserialized, and Nothing stays
        ' Nothing.
        Return CType(results(0),StatusingAssignmentDependenciesDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form that sends the same p0 element.
    ''' </summary>
    Public Function BeginReadAssignmentDependencies(ByVal p0 As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadAssignmentDependencies", New Object() {p0}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the dependencies dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadAssignmentDependencies(ByVal asyncResult As System.IAsyncResult) As StatusingAssignmentDependenciesDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusingAssignmentDependenciesDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadAssignmentDependenciesAsync(ByVal p0 As System.Guid)
        Me.ReadAssignmentDependenciesAsync(p0, Nothing)
    End Sub
    
    ''' <summary>
    ''' Results arrive through ReadAssignmentDependenciesCompleted, separate from
    ''' ReadSummaryTaskPathCompleted even though the payload type is shared.
    ''' </summary>
    Public Overloads Sub ReadAssignmentDependenciesAsync(ByVal p0 As System.Guid, ByVal userState As Object)
        If (Me.ReadAssignmentDependenciesOperationCompleted Is Nothing) Then
            Me.ReadAssignmentDependenciesOperationCompleted = AddressOf Me.OnReadAssignmentDependenciesOperationCompleted
        End If
        ' The p0 Guid is boxed here, so the request keeps the value it had at this point.
        Me.InvokeAsync("ReadAssignmentDependencies", New Object() {p0}, Me.ReadAssignmentDependenciesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadAssignmentDependenciesAsync.
    ''' </summary>
    Private Sub OnReadAssignmentDependenciesOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadAssignmentDependenciesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded, so the handler reads the dataset only after checking Error and
            ' Cancelled.
            RaiseEvent ReadAssignmentDependenciesCompleted(Me, New ReadAssignmentDependenciesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' As with ReadAssignmentDependencies, p0 is the element name sent and must stay as
    ''' spelled. Both operations return the same dataset type, so the caller must track which
    ''' one produced a given result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadSummary"& _ 
        "TaskPath", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadSummaryTaskPath(ByVal p0 As System.Guid) As StatusingAssignmentDependenciesDataSet
        ' The same p0 element name is used here as in ReadAssignmentDependencies, but it goes in
        ' this operation's own wrapper element.
        Dim results() As Object = Me.Invoke("ReadSummaryTaskPath", New Object() {p0})
        ' A Nothing dataset passes through unchanged.
        Return CType(results(0),StatusingAssignmentDependenciesDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form that sends the same p0 element.
    ''' </summary>
    Public Function BeginReadSummaryTaskPath(ByVal p0 As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadSummaryTaskPath", New Object() {p0}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the summary-path dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadSummaryTaskPath(ByVal asyncResult As System.IAsyncResult) As StatusingAssignmentDependenciesDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusingAssignmentDependenciesDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadSummaryTaskPathAsync(ByVal p0 As System.Guid)
        Me.ReadSummaryTaskPathAsync(p0, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outcome reaches ReadSummaryTaskPathCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ReadSummaryTaskPathAsync(ByVal p0 As System.Guid, ByVal userState As Object)
        If (Me.ReadSummaryTaskPathOperationCompleted Is Nothing) Then
            Me.ReadSummaryTaskPathOperationCompleted = AddressOf Me.OnReadSummaryTaskPathOperationCompleted
        End If
        ' One argument, matching the blocking and Begin forms.
        Me.InvokeAsync("ReadSummaryTaskPath", New Object() {p0}, Me.ReadSummaryTaskPathOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadSummaryTaskPathAsync.
    ''' </summary>
    Private Sub OnReadSummaryTaskPathOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadSummaryTaskPathCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the dataset when the call succeeded.
            RaiseEvent ReadSummaryTaskPathCompleted(Me, New ReadSummaryTaskPathCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' mindate and maxdate are sent as given. Nothing here checks that mindate is not after
    ''' maxdate.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatus"& _ 
        "", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadStatus(ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date) As StatusingDataSet
        ' The array order is assnid, mindate, maxdate. The two Date values are the same type, so
        ' swapping them still compiles and sends the range reversed.
        Dim results() As Object = Me.Invoke("ReadStatus", New Object() {assnid, mindate, maxdate})
        ' Returns the StatusingDataSet as deserialized, without substituting anything for Nothing.
        Return CType(results(0),StatusingDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form with the same three arguments in the same order.
    ''' </summary>
    Public Function BeginReadStatus(ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadStatus", New Object() {assnid, mindate, maxdate}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the status dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadStatus(ByVal asyncResult As System.IAsyncResult) As StatusingDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusingDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadStatusAsync(ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date)
        Me.ReadStatusAsync(assnid, mindate, maxdate, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outcome reaches ReadStatusCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ReadStatusAsync(ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date, ByVal userState As Object)
        If (Me.ReadStatusOperationCompleted Is Nothing) Then
            Me.ReadStatusOperationCompleted = AddressOf Me.OnReadStatusOperationCompleted
        End If
        ' The three-element array must match the blocking form's order.
        Me.InvokeAsync("ReadStatus", New Object() {assnid, mindate, maxdate}, Me.ReadStatusOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadStatusAsync.
    ''' </summary>
    Private Sub OnReadStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so the handler can read the StatusingDataSet.
            RaiseEvent ReadStatusCompleted(Me, New ReadStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no parameters. Its result type is shared with ReadStatus.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadTeamSta"& _ 
        "tus", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadTeamStatus() As StatusingDataSet
        ' New Object(-1) {} is an empty array, since an upper bound of -1 gives no elements.
        ' Invoke still needs an array when the operation takes no parameters.
        Dim results() As Object = Me.Invoke("ReadTeamStatus", New Object(-1) {})
        ' The return element still comes at index 0, even with no arguments.
        Return CType(results(0),StatusingDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form for the parameterless read. It needs an empty array and not Nothing.
    ''' </summary>
    Public Function BeginReadTeamStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadTeamStatus", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the team StatusingDataSet, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadTeamStatus(ByVal asyncResult As System.IAsyncResult) As StatusingDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusingDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadTeamStatusAsync()
        Me.ReadTeamStatusAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Like every XxxAsync overload, it refuses a userState that is still pending on this
    ''' instance.
    ''' </summary>
    Public Overloads Sub ReadTeamStatusAsync(ByVal userState As Object)
        ' The delegate is created once per instance and reused by every later ReadTeamStatusAsync
        ' call.
        If (Me.ReadTeamStatusOperationCompleted Is Nothing) Then
            Me.ReadTeamStatusOperationCompleted = AddressOf Me.OnReadTeamStatusOperationCompleted
        End If
        ' The empty array keeps InvokeAsync's argument list valid for an operation without
        ' parameters.
        Me.InvokeAsync("ReadTeamStatus", New Object(-1) {}, Me.ReadTeamStatusOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadTeamStatusAsync.
    ''' </summary>
    Private Sub OnReadTeamStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadTeamStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the team dataset when Error is Nothing and Cancelled is False.
            RaiseEvent ReadTeamStatusCompleted(Me, New ReadTeamStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' [end] is bracketed because End is a VB keyword, and the element sent is still named end.
    ''' intervalInMinutes is a Long sent as an xsd long. Nothing here checks it for zero or a
    ''' negative value, or checks that start is before end.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatus"& _ 
        "TimephasedData", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadStatusTimephasedData(ByVal projid As System.Guid, ByVal assnid As System.Guid, ByVal start As Date, ByVal [end] As Date, ByVal intervalInMinutes As Long) As StatusingTimephasedActualsDataSet
        ' Five arguments go by position: projid, assnid, start, end, intervalInMinutes. An Integer
        ' such as 60 passed in widens to a Long before boxing, so the array holds Long 60 and it
        ' is written as an xsd:long.
        Dim results() As Object = Me.Invoke("ReadStatusTimephasedData", New Object() {projid, assnid, start, [end], intervalInMinutes})
        ' The timephased dataset is returned as deserialized, and Nothing stays Nothing.
        Return CType(results(0),StatusingTimephasedActualsDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form with the same five arguments in the same order.
    ''' </summary>
    Public Function BeginReadStatusTimephasedData(ByVal projid As System.Guid, ByVal assnid As System.Guid, ByVal start As Date, ByVal [end] As Date, ByVal intervalInMinutes As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array must match the blocking form. Swapping projid and assnid, or start and end,
        ' compiles without complaint.
        Return Me.BeginInvoke("ReadStatusTimephasedData", New Object() {projid, assnid, start, [end], intervalInMinutes}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the timephased dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadStatusTimephasedData(ByVal asyncResult As System.IAsyncResult) As StatusingTimephasedActualsDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusingTimephasedActualsDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadStatusTimephasedDataAsync(ByVal projid As System.Guid, ByVal assnid As System.Guid, ByVal start As Date, ByVal [end] As Date, ByVal intervalInMinutes As Long)
        Me.ReadStatusTimephasedDataAsync(projid, assnid, start, [end], intervalInMinutes, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outcome reaches ReadStatusTimephasedDataCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ReadStatusTimephasedDataAsync(ByVal projid As System.Guid, ByVal assnid As System.Guid, ByVal start As Date, ByVal [end] As Date, ByVal intervalInMinutes As Long, ByVal userState As Object)
        If (Me.ReadStatusTimephasedDataOperationCompleted Is Nothing) Then
            Me.ReadStatusTimephasedDataOperationCompleted = AddressOf Me.OnReadStatusTimephasedDataOperationCompleted
        End If
        ' The five-element array must keep the order used by the blocking and Begin forms.
        Me.InvokeAsync("ReadStatusTimephasedData", New Object() {projid, assnid, start, [end], intervalInMinutes}, Me.ReadStatusTimephasedDataOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadStatusTimephasedDataAsync.
    ''' </summary>
    Private Sub OnReadStatusTimephasedDataOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadStatusTimephasedDataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded for the handler to read the timephased dataset.
            RaiseEvent ReadStatusTimephasedDataCompleted(Me, New ReadStatusTimephasedDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The dataset, startDate and comment are sent by position, and there is no result. A
    ''' DelegationDataSet read by ReadAssignmentsForDelegation is the same type this method
    ''' takes.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/Delegate"& _ 
        "Assignments", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DelegateAssignments(ByVal assignmentDataSet As DelegationDataSet, ByVal startDate As Date, ByVal comment As String)
        ' The dataset is serialized whole at call time, and then startDate and comment follow in
        ' that order.
        Me.Invoke("DelegateAssignments", New Object() {assignmentDataSet, startDate, comment})
    End Sub
    
    ''' <summary>
    ''' Begin form with the same three arguments in the same order.
    ''' </summary>
    Public Function BeginDelegateAssignments(ByVal assignmentDataSet As DelegationDataSet, ByVal startDate As Date, ByVal comment As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DelegateAssignments", New Object() {assignmentDataSet, startDate, comment}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the delegation and rethrows its error.
    ''' </summary>
    Public Sub EndDelegateAssignments(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DelegateAssignmentsAsync(ByVal assignmentDataSet As DelegationDataSet, ByVal startDate As Date, ByVal comment As String)
        Me.DelegateAssignmentsAsync(assignmentDataSet, startDate, comment, Nothing)
    End Sub
    
    ''' <summary>
    ''' The dataset reference is stored and serialized on the background request. Changing it before
    ''' DelegateAssignmentsCompleted fires can change what is sent.
    ''' </summary>
    Public Overloads Sub DelegateAssignmentsAsync(ByVal assignmentDataSet As DelegationDataSet, ByVal startDate As Date, ByVal comment As String, ByVal userState As Object)
        If (Me.DelegateAssignmentsOperationCompleted Is Nothing) Then
            Me.DelegateAssignmentsOperationCompleted = AddressOf Me.OnDelegateAssignmentsOperationCompleted
        End If
        ' The three-element array must match the other two forms.
        Me.InvokeAsync("DelegateAssignments", New Object() {assignmentDataSet, startDate, comment}, Me.DelegateAssignmentsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for DelegateAssignmentsAsync.
    ''' </summary>
    Private Sub OnDelegateAssignmentsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DelegateAssignmentsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only the error, cancel flag and user state are forwarded. The operation returns
            ' nothing.
            RaiseEvent DelegateAssignmentsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' There is no result, so success means only that no exception was raised.
    ''' ReadImportTimesheetData takes the same periodUID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ImportTim"& _ 
        "esheet", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ImportTimesheet(ByVal periodUID As System.Guid)
        ' periodUID is sent as its Guid text inside a periodUID element.
        Me.Invoke("ImportTimesheet", New Object() {periodUID})
    End Sub
    
    ''' <summary>
    ''' Begin form that sends the same periodUID.
    ''' </summary>
    Public Function BeginImportTimesheet(ByVal periodUID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ImportTimesheet", New Object() {periodUID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the import and rethrows its error.
    ''' </summary>
    Public Sub EndImportTimesheet(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ImportTimesheetAsync(ByVal periodUID As System.Guid)
        Me.ImportTimesheetAsync(periodUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outcome reaches ImportTimesheetCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ImportTimesheetAsync(ByVal periodUID As System.Guid, ByVal userState As Object)
        If (Me.ImportTimesheetOperationCompleted Is Nothing) Then
            Me.ImportTimesheetOperationCompleted = AddressOf Me.OnImportTimesheetOperationCompleted
        End If
        ' One argument, matching the blocking and Begin forms.
        Me.InvokeAsync("ImportTimesheet", New Object() {periodUID}, Me.ImportTimesheetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ImportTimesheetAsync.
    ''' </summary>
    Private Sub OnImportTimesheetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ImportTimesheetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is the handler's only sign of a failed import.
            RaiseEvent ImportTimesheetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The caller supplies jobUid, and nothing returned identifies the job. Keep the value if
    ''' it is needed later. The whole delta dataset is serialized into one request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/QueueLockD"& _ 
        "ownTasks", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub QueueLockDownTasks(ByVal jobUid As System.Guid, ByVal projguid As System.Guid, ByVal delta As ProjectDataSet)
        ' jobUid, projguid and delta go by position. The two Guids share a type, so swapping them
        ' compiles but names the wrong job and project.
        Me.Invoke("QueueLockDownTasks", New Object() {jobUid, projguid, delta})
    End Sub
    
    ''' <summary>
    ''' Begin form with the same three arguments in the same order.
    ''' </summary>
    Public Function BeginQueueLockDownTasks(ByVal jobUid As System.Guid, ByVal projguid As System.Guid, ByVal delta As ProjectDataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("QueueLockDownTasks", New Object() {jobUid, projguid, delta}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the queue request and rethrows its error.
    ''' </summary>
    Public Sub EndQueueLockDownTasks(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub QueueLockDownTasksAsync(ByVal jobUid As System.Guid, ByVal projguid As System.Guid, ByVal delta As ProjectDataSet)
        Me.QueueLockDownTasksAsync(jobUid, projguid, delta, Nothing)
    End Sub
    
    ''' <summary>
    ''' Using jobUid as userState gives each queued call a distinct state that CancelAsync can find
    ''' again.
    ''' </summary>
    Public Overloads Sub QueueLockDownTasksAsync(ByVal jobUid As System.Guid, ByVal projguid As System.Guid, ByVal delta As ProjectDataSet, ByVal userState As Object)
        If (Me.QueueLockDownTasksOperationCompleted Is Nothing) Then
            Me.QueueLockDownTasksOperationCompleted = AddressOf Me.OnQueueLockDownTasksOperationCompleted
        End If
        ' The three-element array must match the blocking and Begin forms.
        Me.InvokeAsync("QueueLockDownTasks", New Object() {jobUid, projguid, delta}, Me.QueueLockDownTasksOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for QueueLockDownTasksAsync.
    ''' </summary>
    Private Sub OnQueueLockDownTasksOperationCompleted(ByVal arg As Object)
        If (Not (Me.QueueLockDownTasksCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No job id comes back through the event either, only Error, Cancelled and UserState.
            RaiseEvent QueueLockDownTasksCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Every requested id goes in one request, and a single dataset comes back for all of them.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssign"& _ 
        "ments", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadAssignments(ByVal assnUIDs() As System.Guid) As StatusingAssignmentsDataSet
        ' The Guid array is one argument, wrapped in the outer Object array, and sent as a single
        ' assnUIDs element.
        Dim results() As Object = Me.Invoke("ReadAssignments", New Object() {assnUIDs})
        ' A Nothing dataset passes through unchanged.
        Return CType(results(0),StatusingAssignmentsDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form that sends the same assnUIDs array.
    ''' </summary>
    Public Function BeginReadAssignments(ByVal assnUIDs() As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadAssignments", New Object() {assnUIDs}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the assignments dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadAssignments(ByVal asyncResult As System.IAsyncResult) As StatusingAssignmentsDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatusingAssignmentsDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadAssignmentsAsync(ByVal assnUIDs() As System.Guid)
        Me.ReadAssignmentsAsync(assnUIDs, Nothing)
    End Sub
    
    ''' <summary>
    ''' The array reference is stored and written on the background request. Changing its elements
    ''' before completion can change which ids are sent.
    ''' </summary>
    Public Overloads Sub ReadAssignmentsAsync(ByVal assnUIDs() As System.Guid, ByVal userState As Object)
        If (Me.ReadAssignmentsOperationCompleted Is Nothing) Then
            Me.ReadAssignmentsOperationCompleted = AddressOf Me.OnReadAssignmentsOperationCompleted
        End If
        ' The array must stay wrapped in the outer Object array, so it is sent as one argument.
        Me.InvokeAsync("ReadAssignments", New Object() {assnUIDs}, Me.ReadAssignmentsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadAssignmentsAsync.
    ''' </summary>
    Private Sub OnReadAssignmentsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadAssignmentsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the StatusingAssignmentsDataSet on success.
            RaiseEvent ReadAssignmentsCompleted(Me, New ReadAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the task's published note as raw bytes. The base64Binary data type on the return
    ''' value makes the serializer decode the element's base64 text, so text "AQID" becomes the
    ''' three bytes 1, 2 and 3.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadPublis"& _ 
        "hedNoteForTask", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadPublishedNoteForTask(ByVal taskid As System.Guid) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
        ' taskid is the only argument, sent as its Guid text.
        Dim results() As Object = Me.Invoke("ReadPublishedNoteForTask", New Object() {taskid})
        ' The bytes are already decoded, and CType only casts the array. A Nothing result stays
        ' Nothing.
        Return CType(results(0),Byte())
    End Function
    
    ''' <summary>
    ''' Begin form that sends the same taskid.
    ''' </summary>
    Public Function BeginReadPublishedNoteForTask(ByVal taskid As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadPublishedNoteForTask", New Object() {taskid}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the decoded bytes, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadPublishedNoteForTask(ByVal asyncResult As System.IAsyncResult) As Byte()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Byte())
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadPublishedNoteForTaskAsync(ByVal taskid As System.Guid)
        Me.ReadPublishedNoteForTaskAsync(taskid, Nothing)
    End Sub
    
    ''' <summary>
    ''' The bytes reach ReadPublishedNoteForTaskCompleted's args on the captured context.
    ''' </summary>
    Public Overloads Sub ReadPublishedNoteForTaskAsync(ByVal taskid As System.Guid, ByVal userState As Object)
        If (Me.ReadPublishedNoteForTaskOperationCompleted Is Nothing) Then
            Me.ReadPublishedNoteForTaskOperationCompleted = AddressOf Me.OnReadPublishedNoteForTaskOperationCompleted
        End If
        ' One argument, matching the blocking and Begin forms.
        Me.InvokeAsync("ReadPublishedNoteForTask", New Object() {taskid}, Me.ReadPublishedNoteForTaskOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadPublishedNoteForTaskAsync.
    ''' </summary>
    Private Sub OnReadPublishedNoteForTaskOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadPublishedNoteForTaskCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the byte array only when the call succeeded.
            RaiseEvent ReadPublishedNoteForTaskCompleted(Me, New ReadPublishedNoteForTaskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' itemid and itemtype are sent as given. Nothing here checks that the id matches the item
    ''' type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssign"& _ 
        "mentHistory", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadAssignmentHistory(ByVal itemid As System.Guid, ByVal itemtype As AssnHistoryItemType) As AssnHistoryDataSet
        ' itemtype is boxed as its enum type, so the serializer writes it as the text it maps to
        ' that enum member and not as the underlying number.
        Dim results() As Object = Me.Invoke("ReadAssignmentHistory", New Object() {itemid, itemtype})
        ' The history dataset is returned as deserialized, and Nothing stays Nothing.
        Return CType(results(0),AssnHistoryDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form with itemid and itemtype in the same order.
    ''' </summary>
    Public Function BeginReadAssignmentHistory(ByVal itemid As System.Guid, ByVal itemtype As AssnHistoryItemType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadAssignmentHistory", New Object() {itemid, itemtype}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the history dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadAssignmentHistory(ByVal asyncResult As System.IAsyncResult) As AssnHistoryDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AssnHistoryDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadAssignmentHistoryAsync(ByVal itemid As System.Guid, ByVal itemtype As AssnHistoryItemType)
        Me.ReadAssignmentHistoryAsync(itemid, itemtype, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outcome reaches ReadAssignmentHistoryCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ReadAssignmentHistoryAsync(ByVal itemid As System.Guid, ByVal itemtype As AssnHistoryItemType, ByVal userState As Object)
        If (Me.ReadAssignmentHistoryOperationCompleted Is Nothing) Then
            Me.ReadAssignmentHistoryOperationCompleted = AddressOf Me.OnReadAssignmentHistoryOperationCompleted
        End If
        ' The two-element array must keep itemid before itemtype.
        Me.InvokeAsync("ReadAssignmentHistory", New Object() {itemid, itemtype}, Me.ReadAssignmentHistoryOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadAssignmentHistoryAsync.
    ''' </summary>
    Private Sub OnReadAssignmentHistoryOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadAssignmentHistoryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the history dataset on success.
            RaiseEvent ReadAssignmentHistoryCompleted(Me, New ReadAssignmentHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' start and finish are sent as given, with no check that start is not after finish.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadMySche"& _ 
        "dule", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadMySchedule(ByVal start As Date, ByVal finish As Date) As ScheduleDataSet
        ' start and finish share a type, so swapping them compiles and sends the range reversed.
        Dim results() As Object = Me.Invoke("ReadMySchedule", New Object() {start, finish})
        ' Returns the ScheduleDataSet as deserialized.
        Return CType(results(0),ScheduleDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form with start and finish in the same order.
    ''' </summary>
    Public Function BeginReadMySchedule(ByVal start As Date, ByVal finish As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadMySchedule", New Object() {start, finish}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the schedule dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadMySchedule(ByVal asyncResult As System.IAsyncResult) As ScheduleDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ScheduleDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadMyScheduleAsync(ByVal start As Date, ByVal finish As Date)
        Me.ReadMyScheduleAsync(start, finish, Nothing)
    End Sub
    
    ''' <summary>
    ''' The schedule arrives through ReadMyScheduleCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ReadMyScheduleAsync(ByVal start As Date, ByVal finish As Date, ByVal userState As Object)
        If (Me.ReadMyScheduleOperationCompleted Is Nothing) Then
            Me.ReadMyScheduleOperationCompleted = AddressOf Me.OnReadMyScheduleOperationCompleted
        End If
        ' The two-element array must keep start before finish.
        Me.InvokeAsync("ReadMySchedule", New Object() {start, finish}, Me.ReadMyScheduleOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadMyScheduleAsync.
    ''' </summary>
    Private Sub OnReadMyScheduleOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadMyScheduleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the ScheduleDataSet when Error is Nothing and Cancelled is False.
            RaiseEvent ReadMyScheduleCompleted(Me, New ReadMyScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' filter and filterParameter are sent as given. Nothing here checks that the Guid fits the
    ''' chosen filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssign"& _ 
        "mentsForDelegation", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadAssignmentsForDelegation(ByVal filter As DelegationFilterType, ByVal filterParameter As System.Guid) As DelegationDataSet
        ' filter is boxed as its enum type and written as the text the serializer maps to that
        ' member. filterParameter follows it as Guid text.
        Dim results() As Object = Me.Invoke("ReadAssignmentsForDelegation", New Object() {filter, filterParameter})
        ' The returned DelegationDataSet can later be passed to DelegateAssignments, which takes
        ' the same type.
        Return CType(results(0),DelegationDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form with filter and filterParameter in the same order.
    ''' </summary>
    Public Function BeginReadAssignmentsForDelegation(ByVal filter As DelegationFilterType, ByVal filterParameter As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadAssignmentsForDelegation", New Object() {filter, filterParameter}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the delegation dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadAssignmentsForDelegation(ByVal asyncResult As System.IAsyncResult) As DelegationDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),DelegationDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadAssignmentsForDelegationAsync(ByVal filter As DelegationFilterType, ByVal filterParameter As System.Guid)
        Me.ReadAssignmentsForDelegationAsync(filter, filterParameter, Nothing)
    End Sub
    
    ''' <summary>
    ''' The dataset arrives through ReadAssignmentsForDelegationCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ReadAssignmentsForDelegationAsync(ByVal filter As DelegationFilterType, ByVal filterParameter As System.Guid, ByVal userState As Object)
        If (Me.ReadAssignmentsForDelegationOperationCompleted Is Nothing) Then
            Me.ReadAssignmentsForDelegationOperationCompleted = AddressOf Me.OnReadAssignmentsForDelegationOperationCompleted
        End If
        ' The two-element array must keep filter before filterParameter.
        Me.InvokeAsync("ReadAssignmentsForDelegation", New Object() {filter, filterParameter}, Me.ReadAssignmentsForDelegationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadAssignmentsForDelegationAsync.
    ''' </summary>
    Private Sub OnReadAssignmentsForDelegationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadAssignmentsForDelegationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the DelegationDataSet on success.
            RaiseEvent ReadAssignmentsForDelegationCompleted(Me, New ReadAssignmentsForDelegationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same periodUID as ImportTimesheet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadImport"& _ 
        "TimesheetData", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadImportTimesheetData(ByVal periodUID As System.Guid) As ImportTimesheetDataSet
        ' periodUID is sent as its Guid text inside a periodUID element.
        Dim results() As Object = Me.Invoke("ReadImportTimesheetData", New Object() {periodUID})
        ' The ImportTimesheetDataSet is returned as deserialized, and Nothing stays Nothing.
        Return CType(results(0),ImportTimesheetDataSet)
    End Function
    
    ''' <summary>
    ''' Begin form that sends the same periodUID.
    ''' </summary>
    Public Function BeginReadImportTimesheetData(ByVal periodUID As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadImportTimesheetData", New Object() {periodUID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the import dataset, or rethrows the call's error.
    ''' </summary>
    Public Function EndReadImportTimesheetData(ByVal asyncResult As System.IAsyncResult) As ImportTimesheetDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),ImportTimesheetDataSet)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub ReadImportTimesheetDataAsync(ByVal periodUID As System.Guid)
        Me.ReadImportTimesheetDataAsync(periodUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The dataset arrives through ReadImportTimesheetDataCompleted on the captured context.
    ''' </summary>
    Public Overloads Sub ReadImportTimesheetDataAsync(ByVal periodUID As System.Guid, ByVal userState As Object)
        If (Me.ReadImportTimesheetDataOperationCompleted Is Nothing) Then
            Me.ReadImportTimesheetDataOperationCompleted = AddressOf Me.OnReadImportTimesheetDataOperationCompleted
        End If
        ' One argument, matching the blocking and Begin forms.
        Me.InvokeAsync("ReadImportTimesheetData", New Object() {periodUID}, Me.ReadImportTimesheetDataOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for ReadImportTimesheetDataAsync.
    ''' </summary>
    Private Sub OnReadImportTimesheetDataOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadImportTimesheetDataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the dataset when the call succeeded.
            RaiseEvent ReadImportTimesheetDataCompleted(Me, New ReadImportTimesheetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no parameters and returns an Integer passed through unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Statusing/GetNewTask"& _ 
        "Count", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNewTaskCount() As Integer
        ' The empty array stands for no arguments, and the request is just the wrapper element.
        Dim results() As Object = Me.Invoke("GetNewTaskCount", New Object(-1) {})
        ' CType of an Object holding Nothing gives 0, so a missing value and a count of 0 cannot
        ' be told apart here.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Begin form for the parameterless count, with the same empty array.
    ''' </summary>
    Public Function BeginGetNewTaskCount(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetNewTaskCount", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the count call has finished.
    ''' </summary>
    Public Function EndGetNewTaskCount(ByVal asyncResult As System.IAsyncResult) As Integer
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndInvoke rethrows the call's error before results is read.
        Return CType(results(0),Integer)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetNewTaskCountAsync()
        Me.GetNewTaskCountAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Calling the one-argument overload with Nothing behaves the same as the parameterless
    ''' form, and that shared Nothing state allows only one such pending call.
    ''' </summary>
    Public Overloads Sub GetNewTaskCountAsync(ByVal userState As Object)
        ' The delegate is created once per instance, on the first GetNewTaskCountAsync call.
        If (Me.GetNewTaskCountOperationCompleted Is Nothing) Then
            Me.GetNewTaskCountOperationCompleted = AddressOf Me.OnGetNewTaskCountOperationCompleted
        End If
        ' The empty array keeps the argument list valid for an operation without parameters.
        Me.InvokeAsync("GetNewTaskCount", New Object(-1) {}, Me.GetNewTaskCountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for GetNewTaskCountAsync.
    ''' </summary>
    Private Sub OnGetNewTaskCountOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNewTaskCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results carries the Integer for the handler. It has no usable value when Error
            ' or Cancelled is set.
            RaiseEvent GetNewTaskCountCompleted(Me, New GetNewTaskCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' CancelAsync is Protected on the base class, and Shadows with Public exposes it. Pass the
    ''' same userState object that was given to the XxxAsync call. The cancelled call then
    ''' raises its Completed event with Cancelled set to True. Passing Nothing matches only the
    ''' call that was started without a state.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' The base class looks userState up among calls started through InvokeAsync, so blocking
        ' and Begin calls cannot be cancelled this way. A userState with no pending call matches
        ' nothing.
        MyBase.CancelAsync(userState)
    End Sub
End Class
