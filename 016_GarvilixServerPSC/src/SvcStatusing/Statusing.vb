Option Strict Off
Option Explicit On

Namespace SvcStatusing

    ''' <summary>
    ''' WCF contract of the PSI Statusing service (ProjectServer.svc) that StatusingClient implements.
    ''' Messages use the XmlSerializer, as the ASMX proxy does, so the DataSets travel as schema and
    ''' diffgram.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", ConfigurationName:="SvcStatusing.Statusing")>  _
    Public Interface Statusing
        
        ''' <summary>
        ''' Action must equal the SOAP action the server routes on. ReplyAction "*" accepts a reply
        ''' with any action, and SupportFaults makes fault details use the XmlSerializer too. A Sub
        ''' is still request-reply, so the call waits, and a fault comes back as an exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/DeleteStatusingInformationForProject", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub DeleteStatusingInformationForProject(ByVal projectID() As System.Guid, ByVal minDate As Date, ByVal maxDate As Date)

        ''' <summary>
        ''' By default the reply is read from a ReadStatusApprovalsSubmittedResponse wrapper and its
        ''' ReadStatusApprovalsSubmittedResult element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusApprovalsSubmitted", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadStatusApprovalsSubmitted(ByVal includeTasks As Boolean) As StatusApprovalDataSet

        ''' <summary>
        ''' Parameter names are the element names of the wrapped request, so renaming updateID here
        ''' changes the message the server receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadTransactionDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadTransactionDetails(ByVal updateID As System.Guid) As StatusApprovalTransactionDetailsDataSet

        ''' <summary>
        ''' Takes one assignment GUID, while ReadTransactionDetails above takes an update GUID. Both
        ''' return the same DataSet type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusApprovalDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadStatusApprovalDetails(ByVal assignmentID As System.Guid) As StatusApprovalTransactionDetailsDataSet

        ''' <summary>
        ''' The whole DataSet is written into the request body. Only its XML reaches the server, not
        ''' its .NET type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/UpdateStatusApprovals", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub UpdateStatusApprovals(ByVal dataSet As StatusApprovalDataSet)

        ''' <summary>
        ''' Unlike UpdateStatusApprovals, this operation answers with a DataSet, read from its
        ''' Result element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/QueueApplyStatusApprovals", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function QueueApplyStatusApprovals(ByVal jobID As System.Guid, ByVal comment As String) As StatusTransactionDataSet

        ''' <summary>
        ''' A single GUID, written as its string form in the request element userID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusApprovalsInProcess", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadStatusApprovalsInProcess(ByVal userID As System.Guid) As StatusApprovalDataSet

        ''' <summary>
        ''' Each GUID of the array becomes one child element of historyUids.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/DeleteStatusApprovalHistories", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub DeleteStatusApprovalHistories(ByVal historyUids() As System.Guid)

        ''' <summary>
        ''' changexml is sent as element text, so XmlSerializer escapes the markup that
        ''' ChangeListWrapper.GetCurrentXmlAsString builds. An XML declaration in it stays part of
        ''' the text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/UpdateStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub UpdateStatus(ByVal changexml As String)

        ''' <summary>
        ''' updateGuids and comment are written in this declaration order, as every wrapped
        ''' operation here writes its parameters.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/SubmitStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub SubmitStatus(ByVal updateGuids() As System.Guid, ByVal comment As String)

        ''' <summary>
        ''' Takes a change string as UpdateStatus does, but returns an Integer from its Result
        ''' element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/SetAssignmentWorkData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SetAssignmentWorkData(ByVal changeXML As String) As Integer

        ''' <summary>
        ''' Ten parameters in fixed order. Guid, Date and Boolean are value types, so each one is
        ''' written even when left at its default.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/CreateNewAssignment", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub CreateNewAssignment(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String)

        ''' <summary>
        ''' The name p0 is also its element name on the wire, so renaming it changes the request
        ''' element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssignmentDependencies", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadAssignmentDependencies(ByVal p0 As System.Guid) As StatusingAssignmentDependenciesDataSet

        ''' <summary>
        ''' The same single-GUID request shape as ReadAssignmentDependencies, also named p0.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadSummaryTaskPath", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadSummaryTaskPath(ByVal p0 As System.Guid) As SummaryTaskPathDataSet

        ''' <summary>
        ''' StatusingDataSet resolves to SvcStatusing.StatusingDataSet below, because names in this
        ''' namespace are found first. Callers can still use the result as
        ''' Garvilix.Server.PSC.StatusingDataSet. Each Date's Kind decides whether an offset or Z is
        ''' written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadStatus(ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date) As StatusingDataSet

        ''' <summary>
        ''' No parameters, so the request is an empty ReadTeamStatus wrapper element. The result is
        ''' the SvcStatusing derived DataSet.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadTeamStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadTeamStatus() As StatusingDataSet

        ''' <summary>
        ''' [end] only escapes the keyword, so the element is still named end. intervalInMinutes is
        ''' a Long, written as xs:long, and the result is the SvcStatusing derived type below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusTimephasedData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadStatusTimephasedData(ByVal projid As System.Guid, ByVal assnid As System.Guid, ByVal start As Date, ByVal [end] As Date, ByVal intervalInMinutes As Long) As StatusingTimephasedActualsDataSet

        ''' <summary>
        ''' startDate is serialized with its Kind, so a Local value carries the machine's UTC
        ''' offset.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/DelegateAssignments", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub DelegateAssignments(ByVal assignmentDataSet As DelegationDataSet, ByVal startDate As Date, ByVal comment As String)

        ''' <summary>
        ''' A Sub with one GUID, so success is signalled only by the empty reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ImportTimesheet", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub ImportTimesheet(ByVal periodUID As System.Guid)

        ''' <summary>
        ''' delta is a whole ProjectDataSet, sent in the same request as jobUid and projguid.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/QueueLockDownTasks", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub QueueLockDownTasks(ByVal jobUid As System.Guid, ByVal projguid As System.Guid, ByVal delta As ProjectDataSet)

        ''' <summary>
        ''' assnUIDs lets one call ask for several assignments. Each GUID becomes its own child
        ''' element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssignments", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadAssignments(ByVal assnUIDs() As System.Guid) As StatusingAssignmentsDataSet

        ''' <summary>
        ''' Uses the message-contract classes below instead of plain parameters. The task GUID goes
        ''' in ReadPublishedNoteForTaskRequest.taskid, and the note comes back as bytes in
        ''' ReadPublishedNoteForTaskResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadPublishedNoteForTask", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadPublishedNoteForTask(ByVal request As ReadPublishedNoteForTaskRequest) As ReadPublishedNoteForTaskResponse

        ''' <summary>
        ''' The enumeration parameter is written as its member name, so the member names of
        ''' AssnHistoryItemType are part of the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssignmentHistory", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadAssignmentHistory(ByVal itemid As System.Guid, ByVal itemtype As AssnHistoryItemType) As AssnHistoryDataSet

        ''' <summary>
        ''' Both Date parameters are always written and carry their Kind as in ReadStatus.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadMySchedule", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadMySchedule(ByVal start As Date, ByVal finish As Date) As ScheduleDataSet

        ''' <summary>
        ''' DelegationFilterType also travels by member name, and filterParameter is written after
        ''' it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadAssignmentsForDelegation", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadAssignmentsForDelegation(ByVal filter As DelegationFilterType, ByVal filterParameter As System.Guid) As DelegationDataSet

        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadImportTimesheetData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadImportTimesheetData(ByVal periodUID As System.Guid) As ImportTimesheetDataSet

        ''' <summary>
        ''' The request carries no values, and the count comes back as an Integer Result element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/GetNewTaskCount", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetNewTaskCount() As Integer

        ''' <summary>
        ''' Returns the SvcStatusing StatusingDataSet like ReadStatus, with resid written before
        ''' assnid, mindate and maxdate.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/ReadStatusForResource", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReadStatusForResource(ByVal resid As System.Guid, ByVal assnid As System.Guid, ByVal mindate As Date, ByVal maxdate As Date) As StatusingDataSet

        ''' <summary>
        ''' The same shape as SubmitStatus, with resid written first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/SubmitStatusForResource", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub SubmitStatusForResource(ByVal resid As System.Guid, ByVal updateGuids() As System.Guid, ByVal comment As String)

        ''' <summary>
        ''' Twelve parameters in order. actWork is a Double written as xs:double independent of
        ''' culture, and the three Booleans go as true or false.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/CreateNewAssignmentWithWork", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub CreateNewAssignmentWithWork(ByVal sName As String, ByVal projGuid As System.Guid, ByVal taskGuid As System.Guid, ByVal assnGuid As System.Guid, ByVal sumTaskGuid As System.Guid, ByVal dtStart As Date, ByVal dtFinish As Date, ByVal actWork As Double, ByVal fMilestone As Boolean, ByVal fAddToTimesheet As Boolean, ByVal fSubmit As Boolean, ByVal sComment As String)
    End Interface

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ReadPublishedNoteForTask", WrapperNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", IsWrapped:=true)>  _
    Partial Public Class ReadPublishedNoteForTaskRequest
        
        ''' <summary>
        ''' The only body member, written first (Order 0) inside the ReadPublishedNoteForTask
        ''' wrapper in the Statusing namespace. Set it before the call.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Order:=0)>  _
        Public taskid As System.Guid
        
        ''' <summary>
        ''' Parameterless, so the request can be created first and then filled field by field.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ReadPublishedNoteForTaskResponse", WrapperNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", IsWrapped:=true)>  _
    Partial Public Class ReadPublishedNoteForTaskResponse
        
        ''' <summary>
        ''' The bytes travel as base64 text and are decoded back into this array when the reply is
        ''' read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Statusing/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public ReadPublishedNoteForTaskResult() As Byte
        
        ''' <summary>
        ''' The serializer needs this parameterless constructor to create the response before it
        ''' fills the field.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' The Statusing DataSet as the WCF service returns it. Its schema is the one of
    ''' Garvilix.Server.PSC.StatusingDataSet, whose tables PSI merges it into.
    ''' </summary>
    <Global.System.Serializable(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     Global.System.Xml.Serialization.XmlRootAttribute("StatusingDataSet")>  _
    Public Class StatusingDataSet
        Inherits Global.Garvilix.Server.PSC.StatusingDataSet
        
        ''' <summary>
        ''' XmlSchemaProvider names this method, and XmlSerializer looks it up on this type. Shadows
        ''' hides the base member of the same name, and forwarding to it makes the schema on the
        ''' wire the base DataSet's.
        ''' </summary>
        Public Shared Shadows Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Returns whatever complex type the base method builds from xs. This class adds no
            ' schema of its own.
            Return Global.Garvilix.Server.PSC.StatusingDataSet.GetTypedDataSetSchema(xs)
        End Function
    End Class

    ''' <summary>
    ''' The timephased actuals DataSet as the WCF service returns it. Its schema is the one of
    ''' Garvilix.Server.PSC.StatusingTimephasedActualsDataSet.
    ''' </summary>
    <Global.System.Serializable(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     Global.System.Xml.Serialization.XmlRootAttribute("StatusingTimephasedActualsDataSet")>  _
    Public Class StatusingTimephasedActualsDataSet
        Inherits Global.Garvilix.Server.PSC.StatusingTimephasedActualsDataSet
        
        ''' <summary>
        ''' The same pattern as StatusingDataSet. The provider method must exist on this derived
        ''' type, so it shadows the base one and forwards.
        ''' </summary>
        Public Shared Shadows Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Forwarding keeps the schema identical to the base timephased DataSet, so its tables
            ' and columns read the reply unchanged.
            Return Global.Garvilix.Server.PSC.StatusingTimephasedActualsDataSet.GetTypedDataSetSchema(xs)
        End Function
    End Class
End Namespace
