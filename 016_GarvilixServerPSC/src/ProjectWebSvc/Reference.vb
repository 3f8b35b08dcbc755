Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ProjectWebSvc
    
    ''' <summary>
    ''' Client for the project web service over SOAP, bound as "ProjectSoap". Each operation has
    ''' three forms. A blocking method returns when the server replies. Two Async overloads return
    ''' at once and report through the matching Completed event. All calls on one instance share its
    ''' Url, its credentials and the base class's list of pending calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ProjectSoap", [Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Project/")>  _
    Public Class Project
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion callback per operation. Each is created the first time its Async
        ''' method runs and then reused, so every pending call of that operation reports through the
        ''' same handler method.
        ''' </summary>
        Private CheckOutProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Bound to OnQueueCheckInProjectOperationCompleted on the first QueueCheckInProjectAsync
        ''' call that carries a userState. The blocking QueueCheckInProject never reads it, so it
        ''' stays Nothing if only that form is used.
        ''' </summary>
        Private QueueCheckInProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the callback for QueueCreateProject. It is shared by every pending asynchronous
        ''' create on this instance and is told apart from them only by the userState each call
        ''' carries.
        ''' </summary>
        Private QueueCreateProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Caches the completion delegate for QueueCreateProjectAndCheckOut. It is assigned lazily
        ''' inside the overload that takes userState, because the shorter overload always routes
        ''' through that one.
        ''' </summary>
        Private QueueCreateProjectAndCheckOutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for QueueAddToProject. It is kept separate from the QueueUpdateProject
        ''' slot even though the two operations send the same argument shape, so each raises its own
        ''' event.
        ''' </summary>
        Private QueueAddToProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for the CreateProjectFromTemplate completion. That handler forwards Results, so
        ''' this slot leads to a typed event args object rather than the plain one.
        ''' </summary>
        Private CreateProjectFromTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for QueueDeleteProjects. One delegate serves every pending
        ''' asynchronous delete, whatever array of Guids each call sent.
        ''' </summary>
        Private QueueDeleteProjectsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for QueueRenameProject. It is created once per instance and reused, so the cost
        ''' of a rename call is only the request itself.
        ''' </summary>
        Private QueueRenameProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion slot for ReadProject. The handler it points at wraps Results so the
        ''' ProjectDataSet reaches the event.
        ''' </summary>
        Private ReadProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion slot for ReadProjectEntities. It is kept apart from the ReadProject slot so
        ''' each operation raises its own event and its own args type.
        ''' </summary>
        Private ReadProjectEntitiesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for QueueUpdateProject. It is Nothing until QueueUpdateProjectAsync first runs
        ''' on this instance.
        ''' </summary>
        Private QueueUpdateProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for QueueDeleteFromProject. It leads to an event that carries no
        ''' result data, only the error, cancellation and userState.
        ''' </summary>
        Private QueueDeleteFromProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for ReadProjectTeam. Its handler forwards Results, so the team dataset
        ''' travels through typed event args.
        ''' </summary>
        Private ReadProjectTeamOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for the QueueUpdateProjectTeam completion. It is filled by the five-argument
        ''' async overload that passes JobUid with a capital J.
        ''' </summary>
        Private QueueUpdateProjectTeamOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for ReadSchedulingContext. Its handler passes Results on so the context dataset
        ''' reaches subscribers.
        ''' </summary>
        Private ReadSchedulingContextOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion slot for GetProjectNameFromProjectUid. It carries a String result through its
        ''' typed event args.
        ''' </summary>
        Private GetProjectNameFromProjectUidOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for ReadServerListSeparator. It is the only slot here whose result is a single
        ''' Char.
        ''' </summary>
        Private ReadServerListSeparatorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for ReadProjectStatus. Its handler forwards the ProjectDataSet reply through
        ''' typed event args.
        ''' </summary>
        Private ReadProjectStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for QueuePublish. It is the only Queue operation slot whose handler forwards
        ''' Results, because QueuePublish returns a dataset.
        ''' </summary>
        Private QueuePublishOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion slot for QueueUpgradeProject. It leads to a plain AsyncCompletedEventArgs
        ''' with no result.
        ''' </summary>
        Private QueueUpgradeProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for QueueCreateProposalProjectAndCheckout. It is created on the first async
        ''' call that carries userState, like every other slot.
        ''' </summary>
        Private QueueCreateProposalProjectAndCheckoutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for CreateOperationsWorkFromWssList. Its handler forwards the returned Guid
        ''' through typed event args.
        ''' </summary>
        Private CreateOperationsWorkFromWssListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion slot for UpdateProjectWorkspaceAddress. The operation returns nothing, so its
        ''' event reports only outcome and userState.
        ''' </summary>
        Private UpdateProjectWorkspaceAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for ReadProjectList. It serves the only read of projects that sends an empty
        ''' argument array.
        ''' </summary>
        Private ReadProjectListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for QueueSynchronizeProjectWorkspace. It is the last of the per-operation slots
        ''' and follows the same create-once rule.
        ''' </summary>
        Private QueueSynchronizeProjectWorkspaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials no longer follow the URL. The constructor sets it for a non-local
        ''' address, and any assignment to UseDefaultCredentials sets it. While it is False, moving
        ''' Url away from a local address switches default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The address comes from application settings, so each installation can point at its own
        ''' server without a code change.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the Url assignment below goes through the
            ' shadowing setter. The flag is still False there, so only the old and new addresses
            ' decide the setter's branch.
            MyBase.New
            ' The setting is read once, here. An instance keeps the Url it got at construction
            ' even if the setting changes later, unless Url is assigned again.
            Me.Url = My.MySettings.Default.Garvilix_PSCPSI_ProjectWebSvc_Project
            ' For a local address the process's own Windows credentials are sent. The flag stays
            ' False so this choice is undone if Url later moves to another host.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing UseDefaultCredentials property, whose setter
                ' marks the choice as explicit. That is why the next line has to reset the flag.
                Me.UseDefaultCredentials = true
                ' Without this reset the local case would count as the caller's own choice. Moving
                ' Url to a remote host would then keep sending the process's Windows credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other address the credentials keep the base-class default and are
                ' pinned, so later Url changes never alter them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property shadows rather than overrides. Code holding this object as a
        ''' SoapHttpClientProtocol or WebClientProtocol reaches the base Url directly and skips the
        ''' credential handling below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads go straight to the base value, so the shadowing property and a base-class
                ' reference always report the same address.
                Return MyBase.Url
            End Get
            Set
                ' All three tests must pass. Example: built with a local address on port 8080 and
                ' the flag False, then Url is set to a remote host, so the third test is True and
                ' default credentials go off. AndAlso stops early, so a malformed value is parsed,
                ' and can throw before being stored, only when the first two tests are True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property, not the shadowing one, so the flag stays
                    ' False and the caller's choice still counts as not made.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The old address is tested above before this store. Storing first would make the
                ' first test look at the new address, and the switch-off branch could never run.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the value already in place, marks credentials as chosen by the
        ''' caller. From then on Url changes leave them alone. Like Url, this shadows, so an
        ''' assignment made through a base-class reference does not set the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns only the base value. It does not tell whether the flag has been set, so
                ' callers cannot see whether Url changes will still alter credentials.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag is set, so the flag never claims a
                ' choice that has not reached the base class.
                MyBase.UseDefaultCredentials = value
                ' Outside the constructor this is the only place the flag changes, and it only
                ' ever becomes True. Once set, no Url assignment on this instance touches
                ' credentials again.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' A Completed event fires only for calls started through an Async method, and only for
        ''' handlers attached before that call finishes. With no handler attached, the outcome of
        ''' the call, including any error, is discarded.
        ''' </summary>
        Public Event CheckOutProjectCompleted As CheckOutProjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised with a plain AsyncCompletedEventArgs. Check-in has no result, so success shows
        ''' only as Error being Nothing and Cancelled being False.
        ''' </summary>
        Public Event QueueCheckInProjectCompleted As QueueCheckInProjectCompletedEventHandler
        
        ''' <summary>
        ''' Carries no result data. A handler that needs to know which create finished must have
        ''' started it with a distinct userState.
        ''' </summary>
        Public Event QueueCreateProjectCompleted As QueueCreateProjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. The reply carries nothing, so only Error,
        ''' Cancelled and UserState reach the handler.
        ''' </summary>
        Public Event QueueCreateProjectAndCheckOutCompleted As QueueCreateProjectAndCheckOutCompletedEventHandler
        
        ''' <summary>
        ''' Separate from QueueUpdateProjectCompleted. A handler attached only to that event hears
        ''' nothing from QueueAddToProjectAsync.
        ''' </summary>
        Public Event QueueAddToProjectCompleted As QueueAddToProjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised with CreateProjectFromTemplateCompletedEventArgs, built from the reply's Results
        ''' array, so the new Guid is read from the args and not from the Async method.
        ''' </summary>
        Public Event CreateProjectFromTemplateCompleted As CreateProjectFromTemplateCompletedEventHandler
        
        ''' <summary>
        ''' Plain completion args. The array of project Guids that was sent is not echoed back, so
        ''' pass it in userState if the handler needs it.
        ''' </summary>
        Public Event QueueDeleteProjectsCompleted As QueueDeleteProjectsCompletedEventHandler
        
        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. The new name is not returned, so a handler
        ''' that needs it must keep it in userState.
        ''' </summary>
        Public Event QueueRenameProjectCompleted As QueueRenameProjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised with ReadProjectCompletedEventArgs, built from Results. The dataset is meaningful
        ''' only when Error is Nothing and Cancelled is False.
        ''' </summary>
        Public Event ReadProjectCompleted As ReadProjectCompletedEventHandler
        
        ''' <summary>
        ''' Typed args are built from Results, as for ReadProject, but this event is raised only by
        ''' ReadProjectEntitiesAsync.
        ''' </summary>
        Public Event ReadProjectEntitiesCompleted As ReadProjectEntitiesCompletedEventHandler
        
        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No dataset comes back, so the handler learns
        ''' only whether the update call failed, was cancelled or finished.
        ''' </summary>
        Public Event QueueUpdateProjectCompleted As QueueUpdateProjectCompletedEventHandler
        
        ''' <summary>
        ''' Carries no result. The entity Guids that were sent are not in the args.
        ''' </summary>
        Public Event QueueDeleteFromProjectCompleted As QueueDeleteFromProjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised with ReadProjectTeamCompletedEventArgs, which wrap Results from a
        ''' ProjectTeamDataSet reply.
        ''' </summary>
        Public Event ReadProjectTeamCompleted As ReadProjectTeamCompletedEventHandler
        
        ''' <summary>
        ''' Plain completion args. A handler gets no team data back, only the outcome and userState.
        ''' </summary>
        Public Event QueueUpdateProjectTeamCompleted As QueueUpdateProjectTeamCompletedEventHandler
        
        ''' <summary>
        ''' Raised with ReadSchedulingContextCompletedEventArgs, built from the reply's Results.
        ''' </summary>
        Public Event ReadSchedulingContextCompleted As ReadSchedulingContextCompletedEventHandler
        
        ''' <summary>
        ''' Raised with GetProjectNameFromProjectUidCompletedEventArgs. The name comes from Results,
        ''' not from the Async call.
        ''' </summary>
        Public Event GetProjectNameFromProjectUidCompleted As GetProjectNameFromProjectUidCompletedEventHandler
        
        ''' <summary>
        ''' Raised with typed args built from Results. The separator character is read from there.
        ''' </summary>
        Public Event ReadServerListSeparatorCompleted As ReadServerListSeparatorCompletedEventHandler
        
        ''' <summary>
        ''' Raised with ReadProjectStatusCompletedEventArgs, which wrap the ProjectDataSet reply.
        ''' </summary>
        Public Event ReadProjectStatusCompleted As ReadProjectStatusCompletedEventHandler
        
        ''' <summary>
        ''' Unlike the other Queue events, this one carries Results, because QueuePublish returns a
        ''' ProjectRelationsDataSet.
        ''' </summary>
        Public Event QueuePublishCompleted As QueuePublishCompletedEventHandler
        
        ''' <summary>
        ''' Plain completion args. The upgrade call returns nothing, so only Error tells of a
        ''' failure.
        ''' </summary>
        Public Event QueueUpgradeProjectCompleted As QueueUpgradeProjectCompletedEventHandler
        
        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. Neither Boolean flag that was sent is echoed
        ''' back.
        ''' </summary>
        Public Event QueueCreateProposalProjectAndCheckoutCompleted As QueueCreateProposalProjectAndCheckoutCompletedEventHandler
        
        ''' <summary>
        ''' Raised with CreateOperationsWorkFromWssListCompletedEventArgs, carrying the Guid from
        ''' Results.
        ''' </summary>
        Public Event CreateOperationsWorkFromWssListCompleted As CreateOperationsWorkFromWssListCompletedEventHandler
        
        ''' <summary>
        ''' Plain completion args. The new web name and server Guid are not returned.
        ''' </summary>
        Public Event UpdateProjectWorkspaceAddressCompleted As UpdateProjectWorkspaceAddressCompletedEventHandler
        
        ''' <summary>
        ''' Raised with ReadProjectListCompletedEventArgs, wrapping the ProjectDataSet from Results.
        ''' </summary>
        Public Event ReadProjectListCompleted As ReadProjectListCompletedEventHandler
        
        ''' <summary>
        ''' Plain completion args. Only the outcome and userState reach the handler.
        ''' </summary>
        Public Event QueueSynchronizeProjectWorkspaceCompleted As QueueSynchronizeProjectWorkspaceCompletedEventHandler
        
        ''' <summary>
        ''' The action URI and the request and response namespaces are sent with every call and must
        ''' equal what the server declares for this operation. Wrapped literal style puts the
        ''' arguments inside one element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/CheckOutProject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CheckOutProject(ByVal projectUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String)
            ' The string passed to Invoke must equal this method's name, because the base class
            ' finds the SOAP attributes by that name. The array lists arguments in declaration
            ' order. Each parameter name becomes an XML element name in the request, so renaming
            ' or reordering parameters changes the message the server receives.
            Me.Invoke("CheckOutProject", New Object() {projectUid, sessionUid, sessionDescription})
        End Sub
        
        ''' <summary>
        ''' This starts the call with Nothing as userState, so its Completed handler cannot tell it
        ''' apart from other pending calls of the same operation.
        ''' </summary>
        Public Overloads Sub CheckOutProjectAsync(ByVal projectUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String)
            ' Forwards to the overload with userState, so caching the delegate and starting the
            ' call live in one place for this operation.
            Me.CheckOutProjectAsync(projectUid, sessionUid, sessionDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the event args and is the key that CancelAsync takes.
        ''' While one call is pending, the base class rejects another started with the same
        ''' non-Nothing userState.
        ''' </summary>
        Public Overloads Sub CheckOutProjectAsync(ByVal projectUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal userState As Object)
            ' Created on first use only, so repeated calls do not allocate a new delegate each
            ' time.
            If (Me.CheckOutProjectOperationCompleted Is Nothing) Then
                ' AddressOf on Me binds this instance, so a completion raises the event of the
                ' client that started the call, not of some other instance.
                Me.CheckOutProjectOperationCompleted = AddressOf Me.OnCheckOutProjectOperationCompleted
            End If
            ' InvokeAsync returns before the request completes. A reply, a SOAP fault or a
            ' cancellation arrives later through the callback, never as an exception from this
            ' line.
            Me.InvokeAsync("CheckOutProject", New Object() {projectUid, sessionUid, sessionDescription}, Me.CheckOutProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the synchronization context that was current when the call started. In a Windows
        ''' Forms or WPF application started from the UI thread, handlers run on that thread and may
        ''' touch controls.
        ''' </summary>
        Private Sub OnCheckOutProjectOperationCompleted(ByVal arg As Object)
            ' CheckOutProjectCompletedEvent is the backing delegate Visual Basic creates for the
            ' event. Nothing means no handler is attached, and the outcome is dropped.
            If (Not (Me.CheckOutProjectCompletedEvent) Is Nothing) Then
                ' Callbacks passed to InvokeAsync receive InvokeCompletedEventArgs, so this cast
                ' matches what the base class delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This operation returns nothing, so only Error, Cancelled and UserState are
                ' passed on. Handlers must check Error before treating the checkout as done.
                RaiseEvent CheckOutProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The &amp; joins two halves of one action string. Splitting it changes nothing on the
        ''' wire, but an edit that adds or drops a character in either half changes the action the
        ''' server matches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueCheckInProjec"& _ 
            "t", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueCheckInProject(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal force As Boolean, ByVal sessionUid As System.Guid, ByVal sessionDescription As String)
            ' The force flag is sent exactly as given; this client attaches no meaning to it. A
            ' SOAP fault from the server surfaces here as a SoapException.
            Me.Invoke("QueueCheckInProject", New Object() {jobUid, projectUid, force, sessionUid, sessionDescription})
        End Sub
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be cancelled on its own through
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub QueueCheckInProjectAsync(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal force As Boolean, ByVal sessionUid As System.Guid, ByVal sessionDescription As String)
            ' All five arguments are passed through in order. Only userState is added.
            Me.QueueCheckInProjectAsync(jobUid, projectUid, force, sessionUid, sessionDescription, Nothing)
        End Sub
        
        Public Overloads Sub QueueCheckInProjectAsync(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal force As Boolean, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal userState As Object)
            ' Tested on every call. Only the first asynchronous check-in on this instance creates
            ' the delegate.
            If (Me.QueueCheckInProjectOperationCompleted Is Nothing) Then
                Me.QueueCheckInProjectOperationCompleted = AddressOf Me.OnQueueCheckInProjectOperationCompleted
            End If
            ' The argument array here must match the one in QueueCheckInProject. If the two drift
            ' apart, the asynchronous form sends a different message from the blocking one.
            Me.InvokeAsync("QueueCheckInProject", New Object() {jobUid, projectUid, force, sessionUid, sessionDescription}, Me.QueueCheckInProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished QueueCheckInProjectAsync call, whether it succeeded, failed or
        ''' was cancelled.
        ''' </summary>
        Private Sub OnQueueCheckInProjectOperationCompleted(ByVal arg As Object)
            ' The backing field is read at completion time, so handlers added or removed while the
            ' call was pending decide who hears it.
            If (Not (Me.QueueCheckInProjectCompletedEvent) Is Nothing) Then
                ' arg is typed Object because SendOrPostCallback takes one Object. CType would
                ' throw InvalidCastException if anything but InvokeCompletedEventArgs arrived.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Check-in has no return value, so a handler learns of a failure only through
                ' Error.
                RaiseEvent QueueCheckInProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use with wrapped parameters means the dataset is written as a child element of
        ''' the request wrapper, named by the dataset parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueCreatePro"& _ 
            "ject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueCreateProject(ByVal jobUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' The whole ProjectDataSet is serialized into the request body, so the request grows
            ' with the number of rows it holds. validateOnly is passed through unchanged.
            Me.Invoke("QueueCreateProject", New Object() {jobUid, dataset, validateOnly})
        End Sub
        
        ''' <summary>
        ''' The short overload passes Nothing for userState. Handlers cannot tell two such creates
        ''' apart.
        ''' </summary>
        Public Overloads Sub QueueCreateProjectAsync(ByVal jobUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' The three arguments go through unchanged, including the dataset reference the caller
            ' still holds.
            Me.QueueCreateProjectAsync(jobUid, dataset, validateOnly, Nothing)
        End Sub
        
        ''' <summary>
        ''' The dataset is placed into the argument array by reference, so changing it before the
        ''' request is serialized could change what is sent.
        ''' </summary>
        Public Overloads Sub QueueCreateProjectAsync(ByVal jobUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean, ByVal userState As Object)
            ' Only the first call creates the delegate. Later calls reuse it.
            If (Me.QueueCreateProjectOperationCompleted Is Nothing) Then
                Me.QueueCreateProjectOperationCompleted = AddressOf Me.OnQueueCreateProjectOperationCompleted
            End If
            ' The arguments are in the same order as in the blocking QueueCreateProject. The
            ' userState goes to the base class, not into the message.
            Me.InvokeAsync("QueueCreateProject", New Object() {jobUid, dataset, validateOnly}, Me.QueueCreateProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called back through the synchronization context captured at the start of the call.
        ''' </summary>
        Private Sub OnQueueCreateProjectOperationCompleted(ByVal arg As Object)
            ' With no handler attached the outcome is dropped, including any SoapException from a
            ' rejected dataset.
            If (Not (Me.QueueCreateProjectCompletedEvent) Is Nothing) Then
                ' The cast matches what InvokeAsync hands its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me is passed as sender, so one handler attached to several clients can tell
                ' which instance finished.
                RaiseEvent QueueCreateProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string is split by &amp; over two literals. Only the joined value counts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueCreatePro"& _ 
            "jectAndCheckOut", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueCreateProjectAndCheckOut(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' Five arguments in this exact order. The session Guid and description travel together
            ' with the dataset in one request.
            Me.Invoke("QueueCreateProjectAndCheckOut", New Object() {jobUid, sessionUid, sessionDescription, dataset, validateOnly})
        End Sub
        
        ''' <summary>
        ''' Delegates with Nothing as userState.
        ''' </summary>
        Public Overloads Sub QueueCreateProjectAndCheckOutAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' Five arguments plus Nothing, in the same order as the blocking call.
            Me.QueueCreateProjectAndCheckOutAsync(jobUid, sessionUid, sessionDescription, dataset, validateOnly, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument order as QueueCreateProjectAndCheckOut. The session fields precede the
        ''' dataset.
        ''' </summary>
        Public Overloads Sub QueueCreateProjectAndCheckOutAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean, ByVal userState As Object)
            ' Lazy creation, as for the other operations.
            If (Me.QueueCreateProjectAndCheckOutOperationCompleted Is Nothing) Then
                Me.QueueCreateProjectAndCheckOutOperationCompleted = AddressOf Me.OnQueueCreateProjectAndCheckOutOperationCompleted
            End If
            ' This array must stay in step with the blocking method's array, element for element.
            Me.InvokeAsync("QueueCreateProjectAndCheckOut", New Object() {jobUid, sessionUid, sessionDescription, dataset, validateOnly}, Me.QueueCreateProjectAndCheckOutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class's completion data into the public event.
        ''' </summary>
        Private Sub OnQueueCreateProjectAndCheckOutOperationCompleted(ByVal arg As Object)
            ' No handler means no event args are built at all.
            If (Not (Me.QueueCreateProjectAndCheckOutCompletedEvent) Is Nothing) Then
                ' The cast is unchecked here. It relies on the base class passing
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only Error, Cancelled and UserState are copied into new args. The reply body is
                ' not used.
                RaiseEvent QueueCreateProjectAndCheckOutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action ends in the QueueAddToProject name after the two literals are joined. Pasting
        ''' in the QueueUpdateProject attribute would send the update action under this method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueAddToProjec"& _ 
            "t", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueAddToProject(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' Same argument shape as QueueUpdateProject except for the operation name. Keep the
            ' two distinct when editing, since swapping the name string sends the dataset to the
            ' other operation.
            Me.Invoke("QueueAddToProject", New Object() {jobUid, sessionUid, dataset, validateOnly})
        End Sub
        
        ''' <summary>
        ''' The shorter overload, which passes Nothing for userState.
        ''' </summary>
        Public Overloads Sub QueueAddToProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' Forwards all four arguments with Nothing appended.
            Me.QueueAddToProjectAsync(jobUid, sessionUid, dataset, validateOnly, Nothing)
        End Sub
        
        ''' <summary>
        ''' Four operation arguments, then userState, which never goes on the wire.
        ''' </summary>
        Public Overloads Sub QueueAddToProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean, ByVal userState As Object)
            ' The delegate is made on first use.
            If (Me.QueueAddToProjectOperationCompleted Is Nothing) Then
                ' Points the cached slot at this operation's own handler, not at the update
                ' handler.
                Me.QueueAddToProjectOperationCompleted = AddressOf Me.OnQueueAddToProjectOperationCompleted
            End If
            ' The operation name string selects the server operation. Only it separates this call
            ' from QueueUpdateProjectAsync.
            Me.InvokeAsync("QueueAddToProject", New Object() {jobUid, sessionUid, dataset, validateOnly}, Me.QueueAddToProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises QueueAddToProjectCompleted only.
        ''' </summary>
        Private Sub OnQueueAddToProjectOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing delegate. It is Nothing when no handler is attached.
            If (Not (Me.QueueAddToProjectCompletedEvent) Is Nothing) Then
                ' The callback argument is narrowed to InvokeCompletedEventArgs before use.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply holds no data, so Results is not forwarded.
                RaiseEvent QueueAddToProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two literals joined with &amp; make the action. A typo in either half breaks the match
        ''' with the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/CreateProjectFro"& _ 
            "mTemplate", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateProjectFromTemplate(ByVal templateUid As System.Guid, ByVal projectName As String) As System.Guid
            ' results(0) holds the single return value of the response, here the Guid the server
            ' sends back.
            Dim results() As Object = Me.Invoke("CreateProjectFromTemplate", New Object() {templateUid, projectName})
            ' results holds one element per response value. This operation has one, the Guid of
            ' the new project.
            Return CType(results(0),System.Guid)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState.
        ''' </summary>
        Public Overloads Sub CreateProjectFromTemplateAsync(ByVal templateUid As System.Guid, ByVal projectName As String)
            ' Both arguments pass through, and Nothing is added.
            Me.CreateProjectFromTemplateAsync(templateUid, projectName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The handler receives the Guid later. This Sub returns nothing.
        ''' </summary>
        Public Overloads Sub CreateProjectFromTemplateAsync(ByVal templateUid As System.Guid, ByVal projectName As String, ByVal userState As Object)
            ' Created on first call only.
            If (Me.CreateProjectFromTemplateOperationCompleted Is Nothing) Then
                Me.CreateProjectFromTemplateOperationCompleted = AddressOf Me.OnCreateProjectFromTemplateOperationCompleted
            End If
            ' The result is not returned here; it reaches the handler through the event args built
            ' in the callback below.
            Me.InvokeAsync("CreateProjectFromTemplate", New Object() {templateUid, projectName}, Me.CreateProjectFromTemplateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the template call finishes, fails or is cancelled.
        ''' </summary>
        Private Sub OnCreateProjectFromTemplateOperationCompleted(ByVal arg As Object)
            ' Skips all work when nobody listens.
            If (Not (Me.CreateProjectFromTemplateCompletedEvent) Is Nothing) Then
                ' The cast exposes Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This operation returns a value, so Results is forwarded and the handler reads
                ' the Guid from CreateProjectFromTemplateCompletedEventArgs.
                RaiseEvent CreateProjectFromTemplateCompleted(Me, New CreateProjectFromTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The &amp; joins the action halves. The operation takes a Guid array as its third
        ''' argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueDeletePro"& _ 
            "jects", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueDeleteProjects(ByVal jobUid As System.Guid, ByVal deleteWSS As Boolean, ByVal projectUids() As System.Guid, ByVal deleteBoth As Boolean)
            ' All Guids in projectUids go in one request. Nothing here checks the array for being
            ' empty or for duplicates; the server receives it as given.
            Me.Invoke("QueueDeleteProjects", New Object() {jobUid, deleteWSS, projectUids, deleteBoth})
        End Sub
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub QueueDeleteProjectsAsync(ByVal jobUid As System.Guid, ByVal deleteWSS As Boolean, ByVal projectUids() As System.Guid, ByVal deleteBoth As Boolean)
            ' The array reference is forwarded, not copied, by this overload.
            Me.QueueDeleteProjectsAsync(jobUid, deleteWSS, projectUids, deleteBoth, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes last, after the array and both Boolean flags.
        ''' </summary>
        Public Overloads Sub QueueDeleteProjectsAsync(ByVal jobUid As System.Guid, ByVal deleteWSS As Boolean, ByVal projectUids() As System.Guid, ByVal deleteBoth As Boolean, ByVal userState As Object)
            ' Checked on each call, but assigned once.
            If (Me.QueueDeleteProjectsOperationCompleted Is Nothing) Then
                Me.QueueDeleteProjectsOperationCompleted = AddressOf Me.OnQueueDeleteProjectsOperationCompleted
            End If
            ' Same order as the blocking call: job Guid, first flag, array, second flag. The two
            ' flags sit apart, so swapping them is easy to miss.
            Me.InvokeAsync("QueueDeleteProjects", New Object() {jobUid, deleteWSS, projectUids, deleteBoth}, Me.QueueDeleteProjectsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for QueueDeleteProjectsAsync.
        ''' </summary>
        Private Sub OnQueueDeleteProjectsOperationCompleted(ByVal arg As Object)
            ' No handlers means the delete's outcome is lost, including a failure.
            If (Not (Me.QueueDeleteProjectsCompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs to every InvokeAsync callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the outcome fields are copied. The deleted Guids are not reported back.
                RaiseEvent QueueDeleteProjectsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The &amp; splits one action string. The joined value names QueueRenameProject.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueRenamePro"& _ 
            "ject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueRenameProject(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal name As String)
            ' The new name is sent as given; nothing here trims or checks it.
            Me.Invoke("QueueRenameProject", New Object() {jobUid, sessionUid, projectUid, name})
        End Sub
        
        ''' <summary>
        ''' The shorter overload, with no userState.
        ''' </summary>
        Public Overloads Sub QueueRenameProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal name As String)
            ' Forwards four arguments and Nothing.
            Me.QueueRenameProjectAsync(jobUid, sessionUid, projectUid, name, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is separate from the wire arguments.
        ''' </summary>
        Public Overloads Sub QueueRenameProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal name As String, ByVal userState As Object)
            ' The delegate is made once per instance.
            If (Me.QueueRenameProjectOperationCompleted Is Nothing) Then
                Me.QueueRenameProjectOperationCompleted = AddressOf Me.OnQueueRenameProjectOperationCompleted
            End If
            ' Argument order must match the blocking QueueRenameProject.
            Me.InvokeAsync("QueueRenameProject", New Object() {jobUid, sessionUid, projectUid, name}, Me.QueueRenameProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles the rename completion.
        ''' </summary>
        Private Sub OnQueueRenameProjectOperationCompleted(ByVal arg As Object)
            ' The event field is Nothing when no one subscribed.
            If (Not (Me.QueueRenameProjectCompletedEvent) Is Nothing) Then
                ' Casts the single callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises with plain args. The name is not in them.
                RaiseEvent QueueRenameProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This action is one unsplit literal. The dataStore enum travels as the second argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/ReadProject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadProject(ByVal projectUid As System.Guid, ByVal dataStore As DataStoreEnum) As ProjectDataSet
            ' The dataStore value is serialized by its enumeration name, so a DataStoreEnum member
            ' the server does not know makes the request fail on the server.
            Dim results() As Object = Me.Invoke("ReadProject", New Object() {projectUid, dataStore})
            ' CType on a reference type lets Nothing through, so a missing result reaches the
            ' caller as Nothing and not as an exception.
            Return CType(results(0),ProjectDataSet)
        End Function
        
        ''' <summary>
        ''' Starts the read with no userState.
        ''' </summary>
        Public Overloads Sub ReadProjectAsync(ByVal projectUid As System.Guid, ByVal dataStore As DataStoreEnum)
            ' Forwards both arguments and Nothing.
            Me.ReadProjectAsync(projectUid, dataStore, Nothing)
        End Sub
        
        ''' <summary>
        ''' The dataset arrives through the event, not here.
        ''' </summary>
        Public Overloads Sub ReadProjectAsync(ByVal projectUid As System.Guid, ByVal dataStore As DataStoreEnum, ByVal userState As Object)
            ' Lazy creation of the read callback.
            If (Me.ReadProjectOperationCompleted Is Nothing) Then
                Me.ReadProjectOperationCompleted = AddressOf Me.OnReadProjectOperationCompleted
            End If
            ' Same two arguments as the blocking ReadProject.
            Me.InvokeAsync("ReadProject", New Object() {projectUid, dataStore}, Me.ReadProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for ReadProjectAsync.
        ''' </summary>
        Private Sub OnReadProjectOperationCompleted(ByVal arg As Object)
            ' With no subscriber the dataset that was read is discarded.
            If (Not (Me.ReadProjectCompletedEvent) Is Nothing) Then
                ' Narrows the callback argument before reading Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results so the handler can read the ProjectDataSet; reading it makes
                ' sense only when Error is Nothing.
                RaiseEvent ReadProjectCompleted(Me, New ReadProjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two joined literals make the action. The wire arguments are projectUid,
        ''' ProjectEntityType and dataStore.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/ReadProjectEntit"& _ 
            "ies", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadProjectEntities(ByVal projectUid As System.Guid, ByVal ProjectEntityType As Integer, ByVal dataStore As DataStoreEnum) As ProjectDataSet
            ' ProjectEntityType is a plain Integer and is sent as the number the caller passes.
            ' Its parameter name, with the capital P, is also the element name on the wire.
            Dim results() As Object = Me.Invoke("ReadProjectEntities", New Object() {projectUid, ProjectEntityType, dataStore})
            ' The reply's only value is cast to ProjectDataSet. Nothing passes through unchanged.
            Return CType(results(0),ProjectDataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing for userState.
        ''' </summary>
        Public Overloads Sub ReadProjectEntitiesAsync(ByVal projectUid As System.Guid, ByVal ProjectEntityType As Integer, ByVal dataStore As DataStoreEnum)
            ' The Integer entity type is forwarded as given.
            Me.ReadProjectEntitiesAsync(projectUid, ProjectEntityType, dataStore, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState follows the three wire arguments.
        ''' </summary>
        Public Overloads Sub ReadProjectEntitiesAsync(ByVal projectUid As System.Guid, ByVal ProjectEntityType As Integer, ByVal dataStore As DataStoreEnum, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.ReadProjectEntitiesOperationCompleted Is Nothing) Then
                Me.ReadProjectEntitiesOperationCompleted = AddressOf Me.OnReadProjectEntitiesOperationCompleted
            End If
            ' The order must match the blocking ReadProjectEntities: Guid, Integer, enum.
            Me.InvokeAsync("ReadProjectEntities", New Object() {projectUid, ProjectEntityType, dataStore}, Me.ReadProjectEntitiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for entity reads.
        ''' </summary>
        Private Sub OnReadProjectEntitiesOperationCompleted(ByVal arg As Object)
            ' Reads the event field once.
            If (Not (Me.ReadProjectEntitiesCompletedEvent) Is Nothing) Then
                ' The cast needed to reach Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results so subscribers get the dataset from typed args.
                RaiseEvent ReadProjectEntitiesCompleted(Me, New ReadProjectEntitiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The joined literals name QueueUpdateProject. The argument shape is shared with
        ''' QueueAddToProject.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueUpdatePr"& _ 
            "oject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueUpdateProject(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' Only the operation name distinguishes this call from QueueAddToProject. Both send
            ' job Guid, session Guid, dataset and validateOnly in that order.
            Me.Invoke("QueueUpdateProject", New Object() {jobUid, sessionUid, dataset, validateOnly})
        End Sub
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub QueueUpdateProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean)
            ' Four arguments plus Nothing.
            Me.QueueUpdateProjectAsync(jobUid, sessionUid, dataset, validateOnly, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is held by the base class until completion.
        ''' </summary>
        Public Overloads Sub QueueUpdateProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal dataset As ProjectDataSet, ByVal validateOnly As Boolean, ByVal userState As Object)
            ' Created once, then reused.
            If (Me.QueueUpdateProjectOperationCompleted Is Nothing) Then
                ' Binds the slot to the update handler.
                Me.QueueUpdateProjectOperationCompleted = AddressOf Me.OnQueueUpdateProjectOperationCompleted
            End If
            ' The array mirrors the blocking QueueUpdateProject.
            Me.InvokeAsync("QueueUpdateProject", New Object() {jobUid, sessionUid, dataset, validateOnly}, Me.QueueUpdateProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for updates.
        ''' </summary>
        Private Sub OnQueueUpdateProjectOperationCompleted(ByVal arg As Object)
            ' No subscriber, no event.
            If (Not (Me.QueueUpdateProjectCompletedEvent) Is Nothing) Then
                ' Narrows the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain args. The dataset sent is not returned.
                RaiseEvent QueueUpdateProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two joined literals make the action. The entity Guid array is the last argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueDeleteFro"& _ 
            "mProject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueDeleteFromProject(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal projectEntityUids() As System.Guid)
            ' The entity Guid array is sent whole in one request, alongside the project and
            ' session Guids.
            Me.Invoke("QueueDeleteFromProject", New Object() {jobUid, sessionUid, projectUid, projectEntityUids})
        End Sub
        
        ''' <summary>
        ''' Short overload with no userState.
        ''' </summary>
        Public Overloads Sub QueueDeleteFromProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal projectEntityUids() As System.Guid)
            ' The entity array reference is forwarded as is.
            Me.QueueDeleteFromProjectAsync(jobUid, sessionUid, projectUid, projectEntityUids, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes after the array.
        ''' </summary>
        Public Overloads Sub QueueDeleteFromProjectAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal projectEntityUids() As System.Guid, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.QueueDeleteFromProjectOperationCompleted Is Nothing) Then
                Me.QueueDeleteFromProjectOperationCompleted = AddressOf Me.OnQueueDeleteFromProjectOperationCompleted
            End If
            ' Same four-element order as the blocking QueueDeleteFromProject.
            Me.InvokeAsync("QueueDeleteFromProject", New Object() {jobUid, sessionUid, projectUid, projectEntityUids}, Me.QueueDeleteFromProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles the delete-from-project completion.
        ''' </summary>
        Private Sub OnQueueDeleteFromProjectOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.QueueDeleteFromProjectCompletedEvent) Is Nothing) Then
                ' The cast to reach Error and Cancelled.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises with plain args. The deleted entities are not echoed back.
                RaiseEvent QueueDeleteFromProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The empty string appended to the action leaves it unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/ReadProjectTeam"& _ 
            "", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadProjectTeam(ByVal projectUid As System.Guid) As ProjectTeamDataSet
            ' The result is a ProjectTeamDataSet, not a ProjectDataSet, so it pairs with
            ' QueueUpdateProjectTeam and not with the project update operations.
            Dim results() As Object = Me.Invoke("ReadProjectTeam", New Object() {projectUid})
            ' The team dataset type differs from the project dataset type. A mismatched cast here
            ' would throw InvalidCastException.
            Return CType(results(0),ProjectTeamDataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing for userState.
        ''' </summary>
        Public Overloads Sub ReadProjectTeamAsync(ByVal projectUid As System.Guid)
            ' The single Guid plus Nothing.
            Me.ReadProjectTeamAsync(projectUid, Nothing)
        End Sub
        
        ''' <summary>
        ''' One wire argument, then userState.
        ''' </summary>
        Public Overloads Sub ReadProjectTeamAsync(ByVal projectUid As System.Guid, ByVal userState As Object)
            ' Created on first call.
            If (Me.ReadProjectTeamOperationCompleted Is Nothing) Then
                Me.ReadProjectTeamOperationCompleted = AddressOf Me.OnReadProjectTeamOperationCompleted
            End If
            ' Only projectUid is sent.
            Me.InvokeAsync("ReadProjectTeam", New Object() {projectUid}, Me.ReadProjectTeamOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for team reads.
        ''' </summary>
        Private Sub OnReadProjectTeamOperationCompleted(ByVal arg As Object)
            ' Reads the backing delegate.
            If (Not (Me.ReadProjectTeamCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results for the team dataset.
                RaiseEvent ReadProjectTeamCompleted(Me, New ReadProjectTeamCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The joined action names QueueUpdateProjectTeam. Its first parameter is JobUid with a
        ''' capital J.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueUpdatePr"& _ 
            "ojectTeam", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueUpdateProjectTeam(ByVal JobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal dataset As ProjectTeamDataSet)
            ' The parameter is spelled JobUid here, and that spelling becomes the element name in
            ' the request. Renaming it to match jobUid in the other operations would change what
            ' the server receives.
            Me.Invoke("QueueUpdateProjectTeam", New Object() {JobUid, sessionUid, projectUid, dataset})
        End Sub
        
        ''' <summary>
        ''' The Async overloads keep the JobUid spelling too. Only the blocking method's spelling
        ''' reaches the wire.
        ''' </summary>
        Public Overloads Sub QueueUpdateProjectTeamAsync(ByVal JobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal dataset As ProjectTeamDataSet)
            ' Forwards four arguments and Nothing.
            Me.QueueUpdateProjectTeamAsync(JobUid, sessionUid, projectUid, dataset, Nothing)
        End Sub
        
        ''' <summary>
        ''' The team dataset goes fourth, after the three Guids.
        ''' </summary>
        Public Overloads Sub QueueUpdateProjectTeamAsync(ByVal JobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal projectUid As System.Guid, ByVal dataset As ProjectTeamDataSet, ByVal userState As Object)
            ' Created once.
            If (Me.QueueUpdateProjectTeamOperationCompleted Is Nothing) Then
                Me.QueueUpdateProjectTeamOperationCompleted = AddressOf Me.OnQueueUpdateProjectTeamOperationCompleted
            End If
            ' The array order matches the blocking QueueUpdateProjectTeam.
            Me.InvokeAsync("QueueUpdateProjectTeam", New Object() {JobUid, sessionUid, projectUid, dataset}, Me.QueueUpdateProjectTeamOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for team updates.
        ''' </summary>
        Private Sub OnQueueUpdateProjectTeamOperationCompleted(ByVal arg As Object)
            ' Nothing to do without subscribers.
            If (Not (Me.QueueUpdateProjectTeamCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain args. No team data returns.
                RaiseEvent QueueUpdateProjectTeamCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two literals make the action. Both arguments are Guid arrays.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/ReadScheduling"& _ 
            "Context", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadSchedulingContext(ByVal projectUids() As System.Guid, ByVal resourceUids() As System.Guid) As ProjectContextDataSet
            ' Two Guid arrays are sent side by side; their lengths are independent, and either may
            ' be empty.
            Dim results() As Object = Me.Invoke("ReadSchedulingContext", New Object() {projectUids, resourceUids})
            ' The context dataset is the single return value. Nothing passes through.
            Return CType(results(0),ProjectContextDataSet)
        End Function
        
        ''' <summary>
        ''' Short overload, no userState.
        ''' </summary>
        Public Overloads Sub ReadSchedulingContextAsync(ByVal projectUids() As System.Guid, ByVal resourceUids() As System.Guid)
            ' Both arrays are forwarded by reference.
            Me.ReadSchedulingContextAsync(projectUids, resourceUids, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState follows the two arrays.
        ''' </summary>
        Public Overloads Sub ReadSchedulingContextAsync(ByVal projectUids() As System.Guid, ByVal resourceUids() As System.Guid, ByVal userState As Object)
            ' Lazy creation.
            If (Me.ReadSchedulingContextOperationCompleted Is Nothing) Then
                Me.ReadSchedulingContextOperationCompleted = AddressOf Me.OnReadSchedulingContextOperationCompleted
            End If
            ' Project Guids first, resource Guids second, as in the blocking call. Swapping them
            ' would compile, since both are Guid arrays.
            Me.InvokeAsync("ReadSchedulingContext", New Object() {projectUids, resourceUids}, Me.ReadSchedulingContextOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for context reads.
        ''' </summary>
        Private Sub OnReadSchedulingContextOperationCompleted(ByVal arg As Object)
            ' Reads the event field.
            If (Not (Me.ReadSchedulingContextCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results for the context dataset.
                RaiseEvent ReadSchedulingContextCompleted(Me, New ReadSchedulingContextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The &amp; joins the halves of the action. The reply is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/GetProjectNameF"& _ 
            "romProjectUid", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProjectNameFromProjectUid(ByVal projectUid As System.Guid, ByVal dataStore As DataStoreEnum) As String
            ' The response is cast to String, so a missing value arrives as Nothing rather than as
            ' an empty string.
            Dim results() As Object = Me.Invoke("GetProjectNameFromProjectUid", New Object() {projectUid, dataStore})
            ' CType to String with a String value inside returns it unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing for userState.
        ''' </summary>
        Public Overloads Sub GetProjectNameFromProjectUidAsync(ByVal projectUid As System.Guid, ByVal dataStore As DataStoreEnum)
            ' Forwards Guid and enum.
            Me.GetProjectNameFromProjectUidAsync(projectUid, dataStore, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the third parameter.
        ''' </summary>
        Public Overloads Sub GetProjectNameFromProjectUidAsync(ByVal projectUid As System.Guid, ByVal dataStore As DataStoreEnum, ByVal userState As Object)
            ' Created once.
            If (Me.GetProjectNameFromProjectUidOperationCompleted Is Nothing) Then
                Me.GetProjectNameFromProjectUidOperationCompleted = AddressOf Me.OnGetProjectNameFromProjectUidOperationCompleted
            End If
            ' Same order as the blocking method.
            Me.InvokeAsync("GetProjectNameFromProjectUid", New Object() {projectUid, dataStore}, Me.GetProjectNameFromProjectUidOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the name lookup.
        ''' </summary>
        Private Sub OnGetProjectNameFromProjectUidOperationCompleted(ByVal arg As Object)
            ' Dropped without subscribers.
            If (Not (Me.GetProjectNameFromProjectUidCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results so the handler can read the name.
                RaiseEvent GetProjectNameFromProjectUidCompleted(Me, New GetProjectNameFromProjectUidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Joined literals name ReadServerListSeparator. No arguments are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/ReadServerListS"& _ 
            "eparator", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadServerListSeparator() As Char
            ' New Object(-1) {} is a zero-length array, because the operation takes no arguments.
            ' Passing Nothing instead would not describe an empty argument list.
            Dim results() As Object = Me.Invoke("ReadServerListSeparator", New Object(-1) {})
            ' The response element is converted to a single Char.
            Return CType(results(0),Char)
        End Function
        
        ''' <summary>
        ''' No arguments at all. Nothing is passed as userState.
        ''' </summary>
        Public Overloads Sub ReadServerListSeparatorAsync()
            ' Only userState is forwarded.
            Me.ReadServerListSeparatorAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only parameter.
        ''' </summary>
        Public Overloads Sub ReadServerListSeparatorAsync(ByVal userState As Object)
            ' Created on first use.
            If (Me.ReadServerListSeparatorOperationCompleted Is Nothing) Then
                Me.ReadServerListSeparatorOperationCompleted = AddressOf Me.OnReadServerListSeparatorOperationCompleted
            End If
            ' The empty argument array matches the blocking call.
            Me.InvokeAsync("ReadServerListSeparator", New Object(-1) {}, Me.ReadServerListSeparatorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the separator read.
        ''' </summary>
        Private Sub OnReadServerListSeparatorOperationCompleted(ByVal arg As Object)
            ' Reads the event field.
            If (Not (Me.ReadServerListSeparatorCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results holding the Char.
                RaiseEvent ReadServerListSeparatorCompleted(Me, New ReadServerListSeparatorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two literals make the action. Its four arguments use the projGuid and projName
        ''' spellings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/ReadProjectStat"& _ 
            "us", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadProjectStatus(ByVal projGuid As System.Guid, ByVal dataStore As DataStoreEnum, ByVal projName As String, ByVal projType As Integer) As ProjectDataSet
            ' The names projGuid, projName and projType are element names on the wire, and they
            ' differ from the projectUid spelling used elsewhere.
            Dim results() As Object = Me.Invoke("ReadProjectStatus", New Object() {projGuid, dataStore, projName, projType})
            ' Returns the ProjectDataSet reply. Nothing passes through the cast.
            Return CType(results(0),ProjectDataSet)
        End Function
        
        ''' <summary>
        ''' Short overload, no userState.
        ''' </summary>
        Public Overloads Sub ReadProjectStatusAsync(ByVal projGuid As System.Guid, ByVal dataStore As DataStoreEnum, ByVal projName As String, ByVal projType As Integer)
            ' Forwards four arguments.
            Me.ReadProjectStatusAsync(projGuid, dataStore, projName, projType, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState follows projType.
        ''' </summary>
        Public Overloads Sub ReadProjectStatusAsync(ByVal projGuid As System.Guid, ByVal dataStore As DataStoreEnum, ByVal projName As String, ByVal projType As Integer, ByVal userState As Object)
            ' Lazy creation.
            If (Me.ReadProjectStatusOperationCompleted Is Nothing) Then
                Me.ReadProjectStatusOperationCompleted = AddressOf Me.OnReadProjectStatusOperationCompleted
            End If
            ' The order must match the blocking ReadProjectStatus: Guid, enum, String, Integer.
            Me.InvokeAsync("ReadProjectStatus", New Object() {projGuid, dataStore, projName, projType}, Me.ReadProjectStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for status reads.
        ''' </summary>
        Private Sub OnReadProjectStatusOperationCompleted(ByVal arg As Object)
            ' No subscriber, no work.
            If (Not (Me.ReadProjectStatusCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results for the status dataset.
                RaiseEvent ReadProjectStatusCompleted(Me, New ReadProjectStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single unsplit literal. This Queue operation returns data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueuePublish", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QueuePublish(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal fullPublish As Boolean, ByVal WssURL As String) As ProjectRelationsDataSet
            ' Unlike the other Queue operations, this one returns data: a ProjectRelationsDataSet
            ' read from results(0).
            Dim results() As Object = Me.Invoke("QueuePublish", New Object() {jobUid, projectUid, fullPublish, WssURL})
            ' The ProjectRelationsDataSet is the sole return value.
            Return CType(results(0),ProjectRelationsDataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub QueuePublishAsync(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal fullPublish As Boolean, ByVal WssURL As String)
            ' Forwards four arguments including WssURL.
            Me.QueuePublishAsync(jobUid, projectUid, fullPublish, WssURL, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is appended after WssURL.
        ''' </summary>
        Public Overloads Sub QueuePublishAsync(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal fullPublish As Boolean, ByVal WssURL As String, ByVal userState As Object)
            ' Created once.
            If (Me.QueuePublishOperationCompleted Is Nothing) Then
                Me.QueuePublishOperationCompleted = AddressOf Me.OnQueuePublishOperationCompleted
            End If
            ' The order matches the blocking QueuePublish.
            Me.InvokeAsync("QueuePublish", New Object() {jobUid, projectUid, fullPublish, WssURL}, Me.QueuePublishOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for publish.
        ''' </summary>
        Private Sub OnQueuePublishOperationCompleted(ByVal arg As Object)
            ' Reads the event field.
            If (Not (Me.QueuePublishCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results so the handler can read the ProjectRelationsDataSet.
                RaiseEvent QueuePublishCompleted(Me, New QueuePublishCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Joined literals name QueueUpgradeProject. It has one Guid argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueUpgradePr"& _ 
            "oject", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueUpgradeProject(ByVal projectUID As System.Guid)
            ' The single argument is spelled projectUID, and that spelling is the element name on
            ' the wire.
            Me.Invoke("QueueUpgradeProject", New Object() {projectUID})
        End Sub
        
        ''' <summary>
        ''' No userState in this overload.
        ''' </summary>
        Public Overloads Sub QueueUpgradeProjectAsync(ByVal projectUID As System.Guid)
            ' Forwards the Guid and Nothing.
            Me.QueueUpgradeProjectAsync(projectUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Guid, then userState.
        ''' </summary>
        Public Overloads Sub QueueUpgradeProjectAsync(ByVal projectUID As System.Guid, ByVal userState As Object)
            ' Lazy creation.
            If (Me.QueueUpgradeProjectOperationCompleted Is Nothing) Then
                Me.QueueUpgradeProjectOperationCompleted = AddressOf Me.OnQueueUpgradeProjectOperationCompleted
            End If
            ' A single-element array, as in the blocking call.
            Me.InvokeAsync("QueueUpgradeProject", New Object() {projectUID}, Me.QueueUpgradeProjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for upgrades.
        ''' </summary>
        Private Sub OnQueueUpgradeProjectOperationCompleted(ByVal arg As Object)
            ' Skipped without subscribers.
            If (Not (Me.QueueUpgradeProjectCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain args. No result.
                RaiseEvent QueueUpgradeProjectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Joined literals name QueueCreateProposalProjectAndCheckout. Note the lower-case o in
        ''' Checkout, unlike QueueCreateProjectAndCheckOut.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueCreatePro"& _ 
            "posalProjectAndCheckout", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueCreateProposalProjectAndCheckout(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal projDS As ProjectDataSet, ByVal validateOnly As Boolean, ByVal publishProject As Boolean)
            ' Six arguments; the two Boolean flags are sent in this order and are easy to swap,
            ' since both are Boolean and the compiler cannot catch the mix-up.
            Me.Invoke("QueueCreateProposalProjectAndCheckout", New Object() {jobUid, sessionUid, sessionDescription, projDS, validateOnly, publishProject})
        End Sub
        
        ''' <summary>
        ''' Short overload with six wire arguments.
        ''' </summary>
        Public Overloads Sub QueueCreateProposalProjectAndCheckoutAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal projDS As ProjectDataSet, ByVal validateOnly As Boolean, ByVal publishProject As Boolean)
            ' Forwards all six and Nothing.
            Me.QueueCreateProposalProjectAndCheckoutAsync(jobUid, sessionUid, sessionDescription, projDS, validateOnly, publishProject, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the seventh parameter.
        ''' </summary>
        Public Overloads Sub QueueCreateProposalProjectAndCheckoutAsync(ByVal jobUid As System.Guid, ByVal sessionUid As System.Guid, ByVal sessionDescription As String, ByVal projDS As ProjectDataSet, ByVal validateOnly As Boolean, ByVal publishProject As Boolean, ByVal userState As Object)
            ' Created once.
            If (Me.QueueCreateProposalProjectAndCheckoutOperationCompleted Is Nothing) Then
                Me.QueueCreateProposalProjectAndCheckoutOperationCompleted = AddressOf Me.OnQueueCreateProposalProjectAndCheckoutOperationCompleted
            End If
            ' The six arguments are in the same order as the blocking method. validateOnly
            ' precedes publishProject.
            Me.InvokeAsync("QueueCreateProposalProjectAndCheckout", New Object() {jobUid, sessionUid, sessionDescription, projDS, validateOnly, publishProject}, Me.QueueCreateProposalProjectAndCheckoutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for proposal creation.
        ''' </summary>
        Private Sub OnQueueCreateProposalProjectAndCheckoutOperationCompleted(ByVal arg As Object)
            ' Reads the event field.
            If (Not (Me.QueueCreateProposalProjectAndCheckoutCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain args. Neither flag is returned.
                RaiseEvent QueueCreateProposalProjectAndCheckoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Joined literals name CreateOperationsWorkFromWssList. The argument list is the longest
        ''' in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/CreateOperatio"& _ 
            "nsWorkFromWssList", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateOperationsWorkFromWssList(ByVal sessionUid As System.Guid, ByVal listDataXml As String, ByVal priorityMappingsXml As String, ByVal projectName As String, ByVal projectDescription As String, ByVal titleFieldName As String, ByVal startDateFieldName As String, ByVal finishDateFieldName As String, ByVal taskPriorityFieldName As String, ByVal percentCompleteFieldName As String, ByVal resourceFieldName As String, ByVal includeWorkflow As Boolean) As System.Guid
            ' Twelve arguments are sent positionally. The field-name strings are passed through
            ' unchanged, and the two XML strings are sent as text, not parsed here.
            Dim results() As Object = Me.Invoke("CreateOperationsWorkFromWssList", New Object() {sessionUid, listDataXml, priorityMappingsXml, projectName, projectDescription, titleFieldName, startDateFieldName, finishDateFieldName, taskPriorityFieldName, percentCompleteFieldName, resourceFieldName, includeWorkflow})
            ' The Guid reply is the only return value.
            Return CType(results(0),System.Guid)
        End Function
        
        ''' <summary>
        ''' Twelve wire arguments, and no userState.
        ''' </summary>
        Public Overloads Sub CreateOperationsWorkFromWssListAsync(ByVal sessionUid As System.Guid, ByVal listDataXml As String, ByVal priorityMappingsXml As String, ByVal projectName As String, ByVal projectDescription As String, ByVal titleFieldName As String, ByVal startDateFieldName As String, ByVal finishDateFieldName As String, ByVal taskPriorityFieldName As String, ByVal percentCompleteFieldName As String, ByVal resourceFieldName As String, ByVal includeWorkflow As Boolean)
            ' Forwards all twelve and Nothing. Adjacent String parameters can be swapped without
            ' any compiler error.
            Me.CreateOperationsWorkFromWssListAsync(sessionUid, listDataXml, priorityMappingsXml, projectName, projectDescription, titleFieldName, startDateFieldName, finishDateFieldName, taskPriorityFieldName, percentCompleteFieldName, resourceFieldName, includeWorkflow, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the thirteenth parameter.
        ''' </summary>
        Public Overloads Sub CreateOperationsWorkFromWssListAsync(ByVal sessionUid As System.Guid, ByVal listDataXml As String, ByVal priorityMappingsXml As String, ByVal projectName As String, ByVal projectDescription As String, ByVal titleFieldName As String, ByVal startDateFieldName As String, ByVal finishDateFieldName As String, ByVal taskPriorityFieldName As String, ByVal percentCompleteFieldName As String, ByVal resourceFieldName As String, ByVal includeWorkflow As Boolean, ByVal userState As Object)
            ' Lazy creation.
            If (Me.CreateOperationsWorkFromWssListOperationCompleted Is Nothing) Then
                Me.CreateOperationsWorkFromWssListOperationCompleted = AddressOf Me.OnCreateOperationsWorkFromWssListOperationCompleted
            End If
            ' The twelve-element array must mirror the blocking method exactly.
            Me.InvokeAsync("CreateOperationsWorkFromWssList", New Object() {sessionUid, listDataXml, priorityMappingsXml, projectName, projectDescription, titleFieldName, startDateFieldName, finishDateFieldName, taskPriorityFieldName, percentCompleteFieldName, resourceFieldName, includeWorkflow}, Me.CreateOperationsWorkFromWssListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the list import.
        ''' </summary>
        Private Sub OnCreateOperationsWorkFromWssListOperationCompleted(ByVal arg As Object)
            ' No subscriber, no event.
            If (Not (Me.CreateOperationsWorkFromWssListCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results holding the Guid.
                RaiseEvent CreateOperationsWorkFromWssListCompleted(Me, New CreateOperationsWorkFromWssListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Joined literals name UpdateProjectWorkspaceAddress. The arguments are Guid, String,
        ''' Guid.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/UpdateProjectW"& _ 
            "orkspaceAddress", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateProjectWorkspaceAddress(ByVal projectUid As System.Guid, ByVal newWebName As String, ByVal newWSSServerUID As System.Guid)
            ' newWebName and newWSSServerUID are sent as given; no address is checked or built
            ' here.
            Me.Invoke("UpdateProjectWorkspaceAddress", New Object() {projectUid, newWebName, newWSSServerUID})
        End Sub
        
        ''' <summary>
        ''' No userState.
        ''' </summary>
        Public Overloads Sub UpdateProjectWorkspaceAddressAsync(ByVal projectUid As System.Guid, ByVal newWebName As String, ByVal newWSSServerUID As System.Guid)
            ' Forwards three arguments.
            Me.UpdateProjectWorkspaceAddressAsync(projectUid, newWebName, newWSSServerUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState follows newWSSServerUID.
        ''' </summary>
        Public Overloads Sub UpdateProjectWorkspaceAddressAsync(ByVal projectUid As System.Guid, ByVal newWebName As String, ByVal newWSSServerUID As System.Guid, ByVal userState As Object)
            ' Created once.
            If (Me.UpdateProjectWorkspaceAddressOperationCompleted Is Nothing) Then
                Me.UpdateProjectWorkspaceAddressOperationCompleted = AddressOf Me.OnUpdateProjectWorkspaceAddressOperationCompleted
            End If
            ' The same order as the blocking call. Both Guid arguments can be swapped without any
            ' compiler error.
            Me.InvokeAsync("UpdateProjectWorkspaceAddress", New Object() {projectUid, newWebName, newWSSServerUID}, Me.UpdateProjectWorkspaceAddressOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for address updates.
        ''' </summary>
        Private Sub OnUpdateProjectWorkspaceAddressOperationCompleted(ByVal arg As Object)
            ' Reads the event field.
            If (Not (Me.UpdateProjectWorkspaceAddressCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain args.
                RaiseEvent UpdateProjectWorkspaceAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The empty trailing literal leaves the action ending in ReadProjectList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/ReadProjectList"& _ 
            "", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadProjectList() As ProjectDataSet
            ' Takes no arguments, so this is the only read of projects that needs no Guid.
            Dim results() As Object = Me.Invoke("ReadProjectList", New Object(-1) {})
            ' The list dataset is the sole return value.
            Return CType(results(0),ProjectDataSet)
        End Function
        
        ''' <summary>
        ''' No arguments and no userState.
        ''' </summary>
        Public Overloads Sub ReadProjectListAsync()
            ' Forwards Nothing only.
            Me.ReadProjectListAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only parameter.
        ''' </summary>
        Public Overloads Sub ReadProjectListAsync(ByVal userState As Object)
            ' Lazy creation.
            If (Me.ReadProjectListOperationCompleted Is Nothing) Then
                Me.ReadProjectListOperationCompleted = AddressOf Me.OnReadProjectListOperationCompleted
            End If
            ' An empty argument array, as in the blocking call.
            Me.InvokeAsync("ReadProjectList", New Object(-1) {}, Me.ReadProjectListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for list reads.
        ''' </summary>
        Private Sub OnReadProjectListOperationCompleted(ByVal arg As Object)
            ' Skipped without subscribers.
            If (Not (Me.ReadProjectListCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results for the list dataset.
                RaiseEvent ReadProjectListCompleted(Me, New ReadProjectListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Joined literals name QueueSynchronizeProjectWorkspace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Project/QueueSynchron"& _ 
            "izeProjectWorkspace", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Project/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub QueueSynchronizeProjectWorkspace(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal forceFullSync As Boolean)
            ' forceFullSync is passed through unchanged with the job and project Guids.
            Me.Invoke("QueueSynchronizeProjectWorkspace", New Object() {jobUid, projectUid, forceFullSync})
        End Sub
        
        ''' <summary>
        ''' No userState.
        ''' </summary>
        Public Overloads Sub QueueSynchronizeProjectWorkspaceAsync(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal forceFullSync As Boolean)
            ' Forwards three arguments and Nothing.
            Me.QueueSynchronizeProjectWorkspaceAsync(jobUid, projectUid, forceFullSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState follows forceFullSync.
        ''' </summary>
        Public Overloads Sub QueueSynchronizeProjectWorkspaceAsync(ByVal jobUid As System.Guid, ByVal projectUid As System.Guid, ByVal forceFullSync As Boolean, ByVal userState As Object)
            ' Created once.
            If (Me.QueueSynchronizeProjectWorkspaceOperationCompleted Is Nothing) Then
                Me.QueueSynchronizeProjectWorkspaceOperationCompleted = AddressOf Me.OnQueueSynchronizeProjectWorkspaceOperationCompleted
            End If
            ' Same order as the blocking call.
            Me.InvokeAsync("QueueSynchronizeProjectWorkspace", New Object() {jobUid, projectUid, forceFullSync}, Me.QueueSynchronizeProjectWorkspaceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for synchronization.
        ''' </summary>
        Private Sub OnQueueSynchronizeProjectWorkspaceOperationCompleted(ByVal arg As Object)
            ' Reads the event field.
            If (Not (Me.QueueSynchronizeProjectWorkspaceCompletedEvent) Is Nothing) Then
                ' Narrows arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain args.
                RaiseEvent QueueSynchronizeProjectWorkspaceCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call that was started with this userState. Its Completed event then
        ''' reports Cancelled. Calls started with Nothing share one state, so they cannot be picked
        ''' out one by one.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base method, but this body only forwards to it, so calling through
            ' either reference has the same effect.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host is "localhost", in any letter case, on port 1024 or
        ''' above. A local address turns on default credentials in the constructor and lets a later
        ''' Url change turn them off.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False, so a missing setting leaves credentials at the base-class
            ' default.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning here skips the Uri constructor, which throws on Nothing.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a string that is not an absolute
            ' URI. That exception escapes from the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The port test comes first. An http address with no port reports the scheme default
            ' 80 and fails, while the same host on port 8080 passes. A numeric loopback host does
            ' not equal "localhost", so it also fails.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Reached only when both tests pass.
                Return true
            End If
            ' Any other host or a port below 1024 lands here.
            Return false
        End Function
    End Class
    
End Namespace
