' Sends calls for the Statusing service contract to a remote endpoint through a WCF client
' channel. StatusingClient inherits ClientBase(Of Statusing), which builds and owns the channel
' from the constructor's arguments. It also implements the same contract, so each method passes
' its arguments unchanged to MyBase.Channel and returns whatever the channel returns. The class
' keeps no state of its own beyond the base class's channel, so opening, closing and faulting
' follow ClientBase's rules. ReadPublishedNoteForTask is the one method that reshapes data: it
' wraps a task ID in a request message and unwraps a byte array from the response.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Namespace SvcStatusing

	''' <summary>
	''' DebuggerStepThrough makes the debugger step over these forwarding members, so stepping into
	''' a call does not stop inside the client.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
	 System.Diagnostics.DebuggerStepThrough()>  _
	Public Class StatusingClient
		Inherits System.ServiceModel.ClientBase(Of Statusing)
		Implements Statusing
		
		''' <summary>
		''' Reads the endpoint for the Statusing contract from the application's configuration file,
		''' so that file must describe a usable endpoint before any call is made.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Picks the configured endpoint whose name matches endpointConfigurationName, keeping its
		''' binding and address.
		''' </summary>
		Public Sub New(ByVal endpointConfigurationName As String)
			MyBase.New(endpointConfigurationName)
		End Sub
		
		''' <summary>
		''' Takes the binding from the named configured endpoint but sends calls to remoteAddress
		''' instead of the configured address.
		''' </summary>
		Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
			MyBase.New(endpointConfigurationName, remoteAddress)
		End Sub
		
		Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
			MyBase.New(endpointConfigurationName, remoteAddress)
		End Sub
		
		''' <summary>
		''' Needs no configuration file, because the binding and address are both supplied in code.
		''' </summary>
		Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
			MyBase.New(binding, remoteAddress)
		End Sub
		
		''' <summary>
		''' Like every forwarding method below, this blocks until the service replies. A service
		''' fault or communication error surfaces here as an exception from the channel, and nothing
		''' in this class catches it.
		''' </summary>
		Public Sub DeleteStatusingInformationForProject(ByVal projectID() As System.Guid, ByVal minDate As Date, ByVal maxDate As Date) Implements Statusing.DeleteStatusingInformationForProject
			MyBase.Channel.DeleteStatusingInformationForProject(projectID, minDate, maxDate)
		End Sub

		''' <summary>
		''' Returns the channel's dataset as is. How includeTasks changes the result is decided by
		''' the service, not here.
		''' </summary>
		Public Function ReadStatusApprovalsSubmitted(ByVal includeTasks As Boolean) As StatusApprovalDataSet Implements Statusing.ReadStatusApprovalsSubmitted
			Return MyBase.Channel.ReadStatusApprovalsSubmitted(includeTasks)
		End Function

		Public Function ReadTransactionDetails(ByVal updateID As System.Guid) As StatusApprovalTransactionDetailsDataSet Implements Statusing.ReadTransactionDetails
			Return MyBase.Channel.ReadTransactionDetails(updateID)
		End Function

		Public Function ReadStatusApprovalDetails(ByVal assignmentID As System.Guid) As StatusApprovalTransactionDetailsDataSet Implements Statusing.ReadStatusApprovalDetails
			Return MyBase.Channel.ReadStatusApprovalDetails(assignmentID)
		End Function

		Public Sub UpdateStatusApprovals(ByVal dataSet As StatusApprovalDataSet) Implements Statusing.UpdateStatusApprovals
			MyBase.Channel.UpdateStatusApprovals(dataSet)
		End Sub

		''' <summary>
		''' The caller supplies jobID. The returned StatusTransactionDataSet is whatever the service
		''' sends back for the queued job.
		''' </summary>
		Public Function QueueApplyStatusApprovals(ByVal jobID As System.Guid, ByVal comment As String) As StatusTransactionDataSet Implements Statusing.QueueApplyStatusApprovals
			Return MyBase.Channel.QueueApplyStatusApprovals(jobID, comment)
		End Function

		Public Function ReadStatusApprovalsInProcess(ByVal userID As System.Guid) As StatusApprovalDataSet Implements Statusing.ReadStatusApprovalsInProcess
			Return MyBase.Channel.ReadStatusApprovalsInProcess(userID)
		End Function

		Public Sub DeleteStatusApprovalHistories(ByVal historyUids() As System.Guid) Implements Statusing.DeleteStatusApprovalHistories
			MyBase.Channel.DeleteStatusApprovalHistories(historyUids)
		End Sub

		''' <summary>
		''' changexml goes to the service as a raw string, and this class does no parsing or
		''' validation of it.
		''' </summary>
		Public Sub UpdateStatus(ByVal changexml As String) Implements Statusing.UpdateStatus
			MyBase.Channel.UpdateStatus(changexml)
		End Sub

		Public Sub SubmitStatus(ByVal updateGuids() As System.Guid, ByVal comment As String) Implements Statusing.SubmitStatus
			MyBase.Channel.SubmitStatus(updateGuids, comment)
		End Sub

		''' <summary>
		''' The Integer result comes straight from the service and is returned untouched.
		''' </summary>
		Public Function SetAssignmentWorkData(ByVal changeXML As String) As Integer Implements Statusing.SetAssignmentWorkData
			Return MyBase.Channel.SetAssignmentWorkData(changeXML)
		End Function

		''' <summary>
		''' The ten arguments are passed positionally, so their order must match the Statusing
		''' contract's declaration exactly.
		''' </summary>
		Public Sub CreateNewAssignment(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String) Implements Statusing.CreateNewAssignment
			MyBase.Channel.CreateNewAssignment(sName, projGuid, taskGuid, assnGuid, sumTaskGuid, dtStart, dtFinish, fAddToTimesheet, fSubmit, sComment)
		End Sub

        ''' <summary>
        ''' The parameter keeps the name p0 from the contract, and the call forwards it to the
        ''' channel unchanged.
        ''' </summary>
        Public Function ReadAssignmentDependencies(ByVal p0 As System.Guid) As StatusingAssignmentDependenciesDataSet Implements Statusing.ReadAssignmentDependencies
            Return MyBase.Channel.ReadAssignmentDependencies(p0)
        End Function

		Public Function ReadSummaryTaskPath(ByVal p0 As System.Guid) As SummaryTaskPathDataSet Implements Statusing.ReadSummaryTaskPath
			Return MyBase.Channel.ReadSummaryTaskPath(p0)
		End Function

		Public Function ReadStatus(ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date) As StatusingDataSet Implements Statusing.ReadStatus
			Return MyBase.Channel.ReadStatus(assnid, mindate, maxdate)
		End Function

		Public Function ReadTeamStatus() As StatusingDataSet Implements Statusing.ReadTeamStatus
			Return MyBase.Channel.ReadTeamStatus
		End Function

        ''' <summary>
        ''' [end] is bracketed because End is a Visual Basic keyword. intervalInMinutes is a Long,
        ''' and the start, [end] and interval values reach the service unchanged.
        ''' </summary>
        Public Function ReadStatusTimephasedData(ByVal projid As System.Guid, ByVal assnid As System.Guid, ByVal start As Date, ByVal [end] As Date, ByVal intervalInMinutes As Long) As StatusingTimephasedActualsDataSet Implements Statusing.ReadStatusTimephasedData
            Return MyBase.Channel.ReadStatusTimephasedData(projid, assnid, start, [end], intervalInMinutes)
        End Function

        Public Sub DelegateAssignments(ByVal assignmentDataSet As DelegationDataSet, ByVal startDate As Date, ByVal comment As String) Implements Statusing.DelegateAssignments
            MyBase.Channel.DelegateAssignments(assignmentDataSet, startDate, comment)
        End Sub

        Public Sub ImportTimesheet(ByVal periodUID As System.Guid) Implements Statusing.ImportTimesheet
            MyBase.Channel.ImportTimesheet(periodUID)
        End Sub

		Public Sub QueueLockDownTasks(ByVal jobUid As System.Guid, ByVal projguid As System.Guid, ByVal delta As ProjectDataSet) Implements Statusing.QueueLockDownTasks
			MyBase.Channel.QueueLockDownTasks(jobUid, projguid, delta)
		End Sub

		Public Function ReadAssignments(ByVal assnUIDs() As System.Guid) As StatusingAssignmentsDataSet Implements Statusing.ReadAssignments
			Return MyBase.Channel.ReadAssignments(assnUIDs)
		End Function

		''' <summary>
		''' Implements the contract's message-style operation, which takes a request object and
		''' returns a response object. EditorBrowsable(Advanced) hides it from ordinary IntelliSense
		''' listings. Its distinct name leaves ReadPublishedNoteForTask free for the simpler
		''' overload below.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)>
		Public Function SvcStatusing_Statusing_ReadPublishedNoteForTask(ByVal request As ReadPublishedNoteForTaskRequest) As ReadPublishedNoteForTaskResponse Implements Statusing.ReadPublishedNoteForTask
			Return MyBase.Channel.ReadPublishedNoteForTask(request)
		End Function

		''' <summary>
		''' Offers a plain Guid-in, bytes-out signature over the request and response message types.
		''' </summary>
		Public Function ReadPublishedNoteForTask(ByVal taskid As System.Guid) As Byte()
			' Builds the request message and copies the single taskid field into it before
			' sending.
			Dim inValue As ReadPublishedNoteForTaskRequest = New ReadPublishedNoteForTaskRequest()
			inValue.taskid = taskid
			' Casting Me to Statusing sends the call through the interface member above, which is
			' SvcStatusing_Statusing_ReadPublishedNoteForTask, so the channel is reached along the
			' same path in both cases.
			Dim retVal As ReadPublishedNoteForTaskResponse = CType(Me, Statusing).ReadPublishedNoteForTask(inValue)
			' Returns only the byte array carried by the response and drops the rest of the
			' message.
			Return retVal.ReadPublishedNoteForTaskResult
		End Function

		Public Function ReadAssignmentHistory(ByVal itemid As System.Guid, ByVal itemtype As AssnHistoryItemType) As AssnHistoryDataSet Implements Statusing.ReadAssignmentHistory
			Return MyBase.Channel.ReadAssignmentHistory(itemid, itemtype)
		End Function

		Public Function ReadMySchedule(ByVal start As Date, ByVal finish As Date) As ScheduleDataSet Implements Statusing.ReadMySchedule
			Return MyBase.Channel.ReadMySchedule(start, finish)
		End Function

		Public Function ReadAssignmentsForDelegation(ByVal filter As DelegationFilterType, ByVal filterParameter As System.Guid) As DelegationDataSet Implements Statusing.ReadAssignmentsForDelegation
			Return MyBase.Channel.ReadAssignmentsForDelegation(filter, filterParameter)
		End Function

		Public Function ReadImportTimesheetData(ByVal periodUID As System.Guid) As ImportTimesheetDataSet Implements Statusing.ReadImportTimesheetData
			Return MyBase.Channel.ReadImportTimesheetData(periodUID)
		End Function

		''' <summary>
		''' Takes no arguments, so the count depends only on the service and the channel's call
		''' context.
		''' </summary>
		Public Function GetNewTaskCount() As Integer Implements Statusing.GetNewTaskCount
			Return MyBase.Channel.GetNewTaskCount
		End Function

        ''' <summary>
        ''' Unlike ReadStatus, this takes an explicit resid, so the query names a resource instead
        ''' of relying on the caller's identity.
        ''' </summary>
        Public Function ReadStatusForResource(ByVal resid As System.Guid, ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date) As StatusingDataSet Implements Statusing.ReadStatusForResource
            Return MyBase.Channel.ReadStatusForResource(resid, assnid, mindate, maxdate)
        End Function

        ''' <summary>
        ''' This is the resource-specific form of SubmitStatus, with the same updateGuids and
        ''' comment plus a leading resid.
        ''' </summary>
        Public Sub SubmitStatusForResource(ByVal resid As System.Guid, ByVal updateGuids() As System.Guid, ByVal comment As String) Implements Statusing.SubmitStatusForResource
            MyBase.Channel.SubmitStatusForResource(resid, updateGuids, comment)
        End Sub

		''' <summary>
		''' Matches CreateNewAssignment but adds actWork and fMilestone after dtFinish, and the
		''' positional order must still follow the contract.
		''' </summary>
		Public Sub CreateNewAssignmentWithWork(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal actWork As Double, ByVal fMilestone As Boolean, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String) Implements Statusing.CreateNewAssignmentWithWork
			MyBase.Channel.CreateNewAssignmentWithWork(sName, projGuid, taskGuid, assnGuid, sumTaskGuid, dtStart, dtFinish, actWork, fMilestone, fAddToTimesheet, fSubmit, sComment)
		End Sub
	End Class
End Namespace
