''' <summary>
''' Client proxy for the resource service. Each operation comes in three forms: a blocking call,
''' a Begin/End pair, and an Async overload that reports through an event. The SOAP action and
''' namespace strings in the attributes must match the service exactly, or the server rejects
''' the request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Web.Services.WebServiceBindingAttribute(Name:="ResourceSoap", [Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Resource/")> _
Public Class Resource
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Only Url is set here. Credentials, timeout and proxy stay at the base class defaults, so a
    ''' caller that needs any of them sets them on the instance before the first operation, just as
    ''' it does with Url.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs first, so the Url assigned below replaces whatever the base
        ' class starts with and is not overwritten by it.
        MyBase.New()
        ' Every new instance starts with this fixed endpoint. A caller that targets another
        ' server must assign Url after construction and before the first call.
        Me.Url = "http://psserver.example/projectserver/_vti_bin/psi/resource.asmx"
    End Sub

    ''' <summary>
    ''' One cached completion callback per operation, filled in by the matching Async overload
    ''' on its first use. The fields below follow the same pattern.
    ''' </summary>
    Private ReadResourcesOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' The Async methods test and assign these fields without a lock. If two threads make the first
    ''' call of one operation at the same moment, each may create a delegate. Both delegates target
    ''' the same handler on this instance, so whichever one is left in the field behaves the same.
    ''' </summary>
    Private ReadResourceAvailabilityForGridOperationCompleted As System.Threading.SendOrPostCallback

    Private ReadResourceAssignmentsOperationCompleted As System.Threading.SendOrPostCallback

    Private GetResourceUidsOperationCompleted As System.Threading.SendOrPostCallback

    Private CreateResourcesOperationCompleted As System.Threading.SendOrPostCallback

    Private UpdateResourcesOperationCompleted As System.Threading.SendOrPostCallback

    Private DeleteResourcesOperationCompleted As System.Threading.SendOrPostCallback

    Private CheckOutResourcesOperationCompleted As System.Threading.SendOrPostCallback

    Private CheckInResourcesOperationCompleted As System.Threading.SendOrPostCallback

    Private ReadUserListOperationCompleted As System.Threading.SendOrPostCallback

    Private GetCurrentUserUidOperationCompleted As System.Threading.SendOrPostCallback

    Private ReadResourceAuthorizationOperationCompleted As System.Threading.SendOrPostCallback

    Private ReadResourceOperationCompleted As System.Threading.SendOrPostCallback

    Private SetResourceAuthorizationOperationCompleted As System.Threading.SendOrPostCallback

    Private ActivateResourcesOperationCompleted As System.Threading.SendOrPostCallback

    Private DeactivateResourcesOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Raised only from OnReadResourcesOperationCompleted, once for each ReadResourcesAsync call.
    ''' The blocking ReadResources and the Begin/End pair never raise it. A handler attached after a
    ''' call has completed does not see that call.
    ''' </summary>
    Public Event ReadResourcesCompleted As ReadResourcesCompletedEventHandler

    ''' <summary>
    ''' Each Completed event below is raised only by its own On...OperationCompleted method, and
    ''' only for calls started through the matching Async overloads. A handler checks UserState when
    ''' several calls of one operation can be in flight at once.
    ''' </summary>
    Public Event ReadResourceAvailabilityForGridCompleted As ReadResourceAvailabilityForGridCompletedEventHandler

    Public Event ReadResourceAssignmentsCompleted As ReadResourceAssignmentsCompletedEventHandler

    Public Event GetResourceUidsCompleted As GetResourceUidsCompletedEventHandler

    Public Event CreateResourcesCompleted As CreateResourcesCompletedEventHandler

    Public Event UpdateResourcesCompleted As UpdateResourcesCompletedEventHandler

    ''' <summary>
    ''' OnDeleteResourcesOperationCompleted raises this event with a plain AsyncCompletedEventArgs,
    ''' so DeleteResourcesCompletedEventHandler must accept that type. The same holds for the events
    ''' of CheckOutResources, CheckInResources, SetResourceAuthorization, ActivateResources and
    ''' DeactivateResources.
    ''' </summary>
    Public Event DeleteResourcesCompleted As DeleteResourcesCompletedEventHandler

    Public Event CheckOutResourcesCompleted As CheckOutResourcesCompletedEventHandler

    Public Event CheckInResourcesCompleted As CheckInResourcesCompletedEventHandler

    Public Event ReadUserListCompleted As ReadUserListCompletedEventHandler

    Public Event GetCurrentUserUidCompleted As GetCurrentUserUidCompletedEventHandler

    Public Event ReadResourceAuthorizationCompleted As ReadResourceAuthorizationCompletedEventHandler

    Public Event ReadResourceCompleted As ReadResourceCompletedEventHandler

    Public Event SetResourceAuthorizationCompleted As SetResourceAuthorizationCompletedEventHandler

    Public Event ActivateResourcesCompleted As ActivateResourcesCompletedEventHandler

    Public Event DeactivateResourcesCompleted As DeactivateResourcesCompletedEventHandler

    ''' <summary>
    ''' With literal use and the wrapped parameter style, the request is one element named after the
    ''' operation in the request namespace, with one child element per parameter, named after that
    ''' parameter. Renaming xmlFilter or autoCheckOut therefore changes the XML that is sent. Every
    ''' operation below uses the same style.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/ReadResources", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ReadResources(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean) As ResourceDataSet
        ' Invoke looks up the operation by this name among this class's methods and reads that
        ' method's SoapDocumentMethod attribute. The string must stay equal to the method
        ' name, so renaming the method alone breaks the call. The array values are sent in the
        ' order of the method's parameters.
        Dim results() As Object = Me.Invoke("ReadResources", New Object() {xmlFilter, autoCheckOut})
        ' The response carries its single return value at index 0. If that element is Nothing,
        ' Nothing is returned. An element of another type makes the cast throw
        ' InvalidCastException.
        Return CType(results(0), ResourceDataSet)
    End Function

    ''' <summary>
    ''' callback and asyncState are handed to BeginInvoke as given. The callback is invoked
    ''' directly when the call completes and is not posted to the caller's synchronization
    ''' context, unlike the Async overloads.
    ''' </summary>
    Public Function BeginReadResources(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BeginInvoke returns without waiting for the server. The IAsyncResult it returns is the
        ' only handle on this call and must be passed to EndReadResources, either from the
        ' callback or from the thread that started the call.
        Return Me.BeginInvoke("ReadResources", New Object() {xmlFilter, autoCheckOut}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Pass the IAsyncResult returned by the matching BeginReadResources. EndInvoke blocks
    ''' until the response arrives and rethrows any failure of the call. Call it once for every
    ''' Begin, or errors go unseen.
    ''' </summary>
    Public Function EndReadResources(ByVal asyncResult As System.IAsyncResult) As ResourceDataSet
        ' EndInvoke returns the results array in the same layout as Invoke, so the single return
        ' value is again at index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ResourceDataSet)
    End Function

    ''' <summary>
    ''' Passes Nothing as userState. Calls started this way cannot be told apart by UserState in
    ''' the completed event.
    ''' </summary>
    Public Overloads Sub ReadResourcesAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean)
        ' All setup and event wiring are in the three-argument overload. This one only supplies
        ' the missing userState.
        Me.ReadResourcesAsync(xmlFilter, autoCheckOut, Nothing)
    End Sub

    ''' <summary>
    ''' Returns once the request is started, and the result arrives only through
    ''' ReadResourcesCompleted. The base class keeps pending Async calls keyed by userState and
    ''' refuses to start a call whose userState object is already used by a call still in flight, so
    ''' concurrent calls need distinct objects.
    ''' </summary>
    Public Overloads Sub ReadResourcesAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal userState As Object)
        ' The delegate is created on the first call and kept in the field, so later calls
        ' reuse it instead of creating a new one each time.
        If (Me.ReadResourcesOperationCompleted Is Nothing) Then
            Me.ReadResourcesOperationCompleted = AddressOf Me.OnReadResourcesOperationCompleted
        End If
        ' InvokeAsync captures the synchronization context of the calling thread.
        ' OnReadResourcesOperationCompleted, and so the ReadResourcesCompleted event, then
        ' runs on that context, for example the UI thread of a Windows Forms caller.
        Me.InvokeAsync("ReadResources", New Object() {xmlFilter, autoCheckOut}, Me.ReadResourcesOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs once per InvokeAsync call when it completes, fails or is cancelled. arg is the
    ''' InvokeCompletedEventArgs built by the base class.
    ''' </summary>
    Private Sub OnReadResourcesOperationCompleted(ByVal arg As Object)
        ' ReadResourcesCompletedEvent is the hidden backing field that Visual Basic generates
        ' for the ReadResourcesCompleted event. It is Nothing while no handler is attached,
        ' and in that case the outcome is dropped. A failed ReadResourcesAsync call therefore
        ' reports its error only to a handler attached before it completes; nothing is thrown.
        If (Not (Me.ReadResourcesCompletedEvent) Is Nothing) Then
            ' The base class passes an InvokeCompletedEventArgs here, so this cast throws only if
            ' the method is called with some other object.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed to the handler unchanged. The
            ' handler must check Error and Cancelled itself.
            RaiseEvent ReadResourcesCompleted(Me, New ReadResourcesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' This is the only operation in the class that returns an untyped System.Data.DataSet, so its
    ''' tables are reached through the DataSet Tables collection. resUIDs, the two dates, timeScale
    ''' and the flag become five child elements of the request, in this parameter order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/ReadResourceAvailabilityForGrid", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ReadResourceAvailabilityForGrid(ByVal resUIDs() As Guid, ByVal startDate As Date, ByVal endDate As Date, ByVal timeScale As Short, ByVal includeProposedBookings As Boolean) As System.Data.DataSet
        ' The dates, timeScale and includeProposedBookings are sent unchanged. This client
        ' checks neither that startDate precedes endDate nor the range of timeScale.
        Dim results() As Object = Me.Invoke("ReadResourceAvailabilityForGrid", New Object() {resUIDs, startDate, endDate, timeScale, includeProposedBookings})
        ' The cast is to the base DataSet type, so a reply deserialized as any class derived from
        ' DataSet also passes.
        Return CType(results(0), System.Data.DataSet)
    End Function

    ''' <summary>
    ''' resUIDs is placed in the argument array by reference. Leave the array unchanged until
    ''' EndReadResourceAvailabilityForGrid returns, because the request may still be written after
    ''' this method has returned.
    ''' </summary>
    Public Function BeginReadResourceAvailabilityForGrid(ByVal resUIDs() As Guid, ByVal startDate As Date, ByVal endDate As Date, ByVal timeScale As Short, ByVal includeProposedBookings As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadResourceAvailabilityForGrid", New Object() {resUIDs, startDate, endDate, timeScale, includeProposedBookings}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Pass only the IAsyncResult from BeginReadResourceAvailabilityForGrid. One from another
    ''' operation's Begin call would carry that operation's results, and the cast to DataSet below
    ''' could then throw.
    ''' </summary>
    Public Function EndReadResourceAvailabilityForGrid(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), System.Data.DataSet)
    End Function

    Public Overloads Sub ReadResourceAvailabilityForGridAsync(ByVal resUIDs() As Guid, ByVal startDate As Date, ByVal endDate As Date, ByVal timeScale As Short, ByVal includeProposedBookings As Boolean)
        Me.ReadResourceAvailabilityForGridAsync(resUIDs, startDate, endDate, timeScale, includeProposedBookings, Nothing)
    End Sub

    ''' <summary>
    ''' The five values must keep the order of ReadResourceAvailabilityForGrid's parameters, because
    ''' InvokeAsync pairs them by position with the parameters of the method named by the string,
    ''' not with this overload's list. Swapping startDate and endDate here would send each date in
    ''' the other's element.
    ''' </summary>
    Public Overloads Sub ReadResourceAvailabilityForGridAsync(ByVal resUIDs() As Guid, ByVal startDate As Date, ByVal endDate As Date, ByVal timeScale As Short, ByVal includeProposedBookings As Boolean, ByVal userState As Object)
        If (Me.ReadResourceAvailabilityForGridOperationCompleted Is Nothing) Then
            Me.ReadResourceAvailabilityForGridOperationCompleted = AddressOf Me.OnReadResourceAvailabilityForGridOperationCompleted
        End If
        Me.InvokeAsync("ReadResourceAvailabilityForGrid", New Object() {resUIDs, startDate, endDate, timeScale, includeProposedBookings}, Me.ReadResourceAvailabilityForGridOperationCompleted, userState)
    End Sub

    Private Sub OnReadResourceAvailabilityForGridOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadResourceAvailabilityForGridCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReadResourceAvailabilityForGridCompleted(Me, New ReadResourceAvailabilityForGridCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The SOAP action is split across two literals joined with &amp;. The joined text must
    ''' equal the action the service expects, so edit both parts together.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/ReadResource" & _
        "Assignments", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ReadResourceAssignments(ByVal filter As String) As ResourceAssignmentDataSet
        ' The filter string is sent as text in one element and is neither parsed nor checked here.
        ' A malformed filter shows up only as a server fault, which this Invoke throws as a
        ' SoapException.
        Dim results() As Object = Me.Invoke("ReadResourceAssignments", New Object() {filter})
        Return CType(results(0), ResourceAssignmentDataSet)
    End Function

    Public Function BeginReadResourceAssignments(ByVal filter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadResourceAssignments", New Object() {filter}, callback, asyncState)
    End Function

    Public Function EndReadResourceAssignments(ByVal asyncResult As System.IAsyncResult) As ResourceAssignmentDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ResourceAssignmentDataSet)
    End Function

    Public Overloads Sub ReadResourceAssignmentsAsync(ByVal filter As String)
        Me.ReadResourceAssignmentsAsync(filter, Nothing)
    End Sub

    ''' <summary>
    ''' Strings are immutable, so unlike an array or data set argument, filter cannot change between
    ''' this call and the moment the request is written.
    ''' </summary>
    Public Overloads Sub ReadResourceAssignmentsAsync(ByVal filter As String, ByVal userState As Object)
        If (Me.ReadResourceAssignmentsOperationCompleted Is Nothing) Then
            Me.ReadResourceAssignmentsOperationCompleted = AddressOf Me.OnReadResourceAssignmentsOperationCompleted
        End If
        Me.InvokeAsync("ReadResourceAssignments", New Object() {filter}, Me.ReadResourceAssignmentsOperationCompleted, userState)
    End Sub

    Private Sub OnReadResourceAssignmentsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadResourceAssignmentsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The completed args receive the whole Results array, not only its first element. When
            ' the call succeeded, the ResourceAssignmentDataSet is at index 0 of that array.
            RaiseEvent ReadResourceAssignmentsCompleted(Me, New ReadResourceAssignmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The reply is read as an array of Guid. Nothing in this class checks that its length equals
    ''' that of resIDs or that the order matches; that is left to the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/GetResource" & _
        "Uids", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetResourceUids(ByVal resIDs() As Integer) As Guid()
        Dim results() As Object = Me.Invoke("GetResourceUids", New Object() {resIDs})
        Return CType(results(0), Guid())
    End Function

    Public Function BeginGetResourceUids(ByVal resIDs() As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetResourceUids", New Object() {resIDs}, callback, asyncState)
    End Function

    Public Function EndGetResourceUids(ByVal asyncResult As System.IAsyncResult) As Guid()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), Guid())
    End Function

    Public Overloads Sub GetResourceUidsAsync(ByVal resIDs() As Integer)
        Me.GetResourceUidsAsync(resIDs, Nothing)
    End Sub

    Public Overloads Sub GetResourceUidsAsync(ByVal resIDs() As Integer, ByVal userState As Object)
        If (Me.GetResourceUidsOperationCompleted Is Nothing) Then
            Me.GetResourceUidsOperationCompleted = AddressOf Me.OnGetResourceUidsOperationCompleted
        End If
        ' resIDs goes into the argument array by reference, like the arrays of the other Async
        ' calls. Keep its elements unchanged until GetResourceUidsCompleted is raised.
        Me.InvokeAsync("GetResourceUids", New Object() {resIDs}, Me.GetResourceUidsOperationCompleted, userState)
    End Sub

    Private Sub OnGetResourceUidsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetResourceUidsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetResourceUidsCompleted(Me, New GetResourceUidsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' CreateResources and UpdateResources take the same three values and return the same type.
    ''' Only the method name, the string passed to Invoke and this SOAP action tell them apart, so
    ''' all three must be kept in step when either method is edited.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/CreateResourc" & _
        "es", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function CreateResources(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean) As ResourceDataSet
        ' validateOnly and autoCheckIn are sent to the server as given. The caller should use
        ' the returned ResourceDataSet, which is the one read from the response.
        Dim results() As Object = Me.Invoke("CreateResources", New Object() {rds, validateOnly, autoCheckIn})
        Return CType(results(0), ResourceDataSet)
    End Function

    ''' <summary>
    ''' rds goes into the argument array by reference. Keep it unchanged until EndCreateResources
    ''' returns, because BeginInvoke may write the request after this method has returned.
    ''' </summary>
    Public Function BeginCreateResources(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CreateResources", New Object() {rds, validateOnly, autoCheckIn}, callback, asyncState)
    End Function

    Public Function EndCreateResources(ByVal asyncResult As System.IAsyncResult) As ResourceDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ResourceDataSet)
    End Function

    Public Overloads Sub CreateResourcesAsync(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        Me.CreateResourcesAsync(rds, validateOnly, autoCheckIn, Nothing)
    End Sub

    ''' <summary>
    ''' This class writes nothing back into rds. The data set the server returns arrives only in the
    ''' Results array handed to CreateResourcesCompletedEventArgs, so a handler reads it there and
    ''' not from rds.
    ''' </summary>
    Public Overloads Sub CreateResourcesAsync(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal userState As Object)
        If (Me.CreateResourcesOperationCompleted Is Nothing) Then
            Me.CreateResourcesOperationCompleted = AddressOf Me.OnCreateResourcesOperationCompleted
        End If
        Me.InvokeAsync("CreateResources", New Object() {rds, validateOnly, autoCheckIn}, Me.CreateResourcesOperationCompleted, userState)
    End Sub

    Private Sub OnCreateResourcesOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateResourcesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateResourcesCompleted(Me, New CreateResourcesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' UpdateResources has the same signature and return type as CreateResources, so the note there
    ''' on keeping the name, Invoke string and SOAP action in step applies here too.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/UpdateResourc" & _
        "es", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpdateResources(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean) As ResourceDataSet
        ' Invoke blocks the calling thread until the response arrives or this proxy's Timeout runs
        ' out. On a UI thread that freezes the interface, which the Async overload avoids.
        Dim results() As Object = Me.Invoke("UpdateResources", New Object() {rds, validateOnly, autoCheckIn})
        Return CType(results(0), ResourceDataSet)
    End Function

    Public Function BeginUpdateResources(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateResources", New Object() {rds, validateOnly, autoCheckIn}, callback, asyncState)
    End Function

    Public Function EndUpdateResources(ByVal asyncResult As System.IAsyncResult) As ResourceDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ResourceDataSet)
    End Function

    Public Overloads Sub UpdateResourcesAsync(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        Me.UpdateResourcesAsync(rds, validateOnly, autoCheckIn, Nothing)
    End Sub

    Public Overloads Sub UpdateResourcesAsync(ByVal rds As ResourceDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal userState As Object)
        If (Me.UpdateResourcesOperationCompleted Is Nothing) Then
            Me.UpdateResourcesOperationCompleted = AddressOf Me.OnUpdateResourcesOperationCompleted
        End If
        Me.InvokeAsync("UpdateResources", New Object() {rds, validateOnly, autoCheckIn}, Me.UpdateResourcesOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateResourcesOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateResourcesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateResourcesCompleted(Me, New UpdateResourcesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' deletionComment is sent as its own element beside the Guid array. This class checks neither
    ''' that arrayRes holds any Guid nor that the comment is set; both are passed on as given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/DeleteResourc" & _
        "es", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeleteResources(ByVal arrayRes() As Guid, ByVal deletionComment As String)
        ' The operation has no return value, so the array from Invoke is ignored. A server
        ' fault still throws from this call.
        Me.Invoke("DeleteResources", New Object() {arrayRes, deletionComment})
    End Sub

    Public Function BeginDeleteResources(ByVal arrayRes() As Guid, ByVal deletionComment As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteResources", New Object() {arrayRes, deletionComment}, callback, asyncState)
    End Function

    Public Sub EndDeleteResources(ByVal asyncResult As System.IAsyncResult)
        ' There is no result to return, but EndInvoke is still needed. A server fault from
        ' BeginDeleteResources surfaces only here.
        Me.EndInvoke(asyncResult)
    End Sub

    ''' <summary>
    ''' Use the three-argument overload when several deletes may be in flight, so that each can be
    ''' told apart in the event and cancelled through CancelAsync by its own userState.
    ''' </summary>
    Public Overloads Sub DeleteResourcesAsync(ByVal arrayRes() As Guid, ByVal deletionComment As String)
        Me.DeleteResourcesAsync(arrayRes, deletionComment, Nothing)
    End Sub

    Public Overloads Sub DeleteResourcesAsync(ByVal arrayRes() As Guid, ByVal deletionComment As String, ByVal userState As Object)
        If (Me.DeleteResourcesOperationCompleted Is Nothing) Then
            Me.DeleteResourcesOperationCompleted = AddressOf Me.OnDeleteResourcesOperationCompleted
        End If
        ' The Guid array is held by reference, so changing its elements before the request is
        ' written could change which resources the server is asked to delete.
        Me.InvokeAsync("DeleteResources", New Object() {arrayRes, deletionComment}, Me.DeleteResourcesOperationCompleted, userState)
    End Sub

    Private Sub OnDeleteResourcesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteResourcesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' DeleteResources returns no value, so the plain AsyncCompletedEventArgs carries
            ' only Error, Cancelled and UserState.
            RaiseEvent DeleteResourcesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes only the Guid array. Unlike CheckInResources it sends no force value, and like it
    ''' returns nothing, so success is known only because no exception is thrown.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/CheckOutReso" & _
        "urces", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub CheckOutResources(ByVal array() As Guid)
        ' The parameter name array becomes the child element name in the wrapped request, so it
        ' must keep this name.
        Me.Invoke("CheckOutResources", New Object() {array})
    End Sub

    Public Function BeginCheckOutResources(ByVal array() As Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CheckOutResources", New Object() {array}, callback, asyncState)
    End Function

    Public Sub EndCheckOutResources(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub CheckOutResourcesAsync(ByVal array() As Guid)
        Me.CheckOutResourcesAsync(array, Nothing)
    End Sub

    Public Overloads Sub CheckOutResourcesAsync(ByVal array() As Guid, ByVal userState As Object)
        If (Me.CheckOutResourcesOperationCompleted Is Nothing) Then
            Me.CheckOutResourcesOperationCompleted = AddressOf Me.OnCheckOutResourcesOperationCompleted
        End If
        Me.InvokeAsync("CheckOutResources", New Object() {array}, Me.CheckOutResourcesOperationCompleted, userState)
    End Sub

    Private Sub OnCheckOutResourcesOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckOutResourcesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckOutResourcesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' force is a Boolean sent unchanged. What it does is decided by the server, not by this class.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/CheckInResou" & _
        "rces", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub CheckInResources(ByVal array() As Guid, ByVal force As Boolean)
        ' The array and force are sent as two sibling elements in this order. A failed check-in
        ' surfaces as a SoapException from this Invoke.
        Me.Invoke("CheckInResources", New Object() {array, force})
    End Sub

    Public Function BeginCheckInResources(ByVal array() As Guid, ByVal force As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CheckInResources", New Object() {array, force}, callback, asyncState)
    End Function

    Public Sub EndCheckInResources(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub CheckInResourcesAsync(ByVal array() As Guid, ByVal force As Boolean)
        Me.CheckInResourcesAsync(array, force, Nothing)
    End Sub

    Public Overloads Sub CheckInResourcesAsync(ByVal array() As Guid, ByVal force As Boolean, ByVal userState As Object)
        If (Me.CheckInResourcesOperationCompleted Is Nothing) Then
            Me.CheckInResourcesOperationCompleted = AddressOf Me.OnCheckInResourcesOperationCompleted
        End If
        Me.InvokeAsync("CheckInResources", New Object() {array, force}, Me.CheckInResourcesOperationCompleted, userState)
    End Sub

    Private Sub OnCheckInResourcesOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckInResourcesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckInResourcesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Here filter has the type ResourceActiveFilter, not String as in ReadResourceAssignments or
    ''' ReadResources. It is serialized from that type's value into the single request element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/ReadUserList", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ReadUserList(ByVal filter As ResourceActiveFilter) As ResourceDataSet
        Dim results() As Object = Me.Invoke("ReadUserList", New Object() {filter})
        Return CType(results(0), ResourceDataSet)
    End Function

    Public Function BeginReadUserList(ByVal filter As ResourceActiveFilter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadUserList", New Object() {filter}, callback, asyncState)
    End Function

    Public Function EndReadUserList(ByVal asyncResult As System.IAsyncResult) As ResourceDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ResourceDataSet)
    End Function

    Public Overloads Sub ReadUserListAsync(ByVal filter As ResourceActiveFilter)
        Me.ReadUserListAsync(filter, Nothing)
    End Sub

    Public Overloads Sub ReadUserListAsync(ByVal filter As ResourceActiveFilter, ByVal userState As Object)
        If (Me.ReadUserListOperationCompleted Is Nothing) Then
            Me.ReadUserListOperationCompleted = AddressOf Me.OnReadUserListOperationCompleted
        End If
        Me.InvokeAsync("ReadUserList", New Object() {filter}, Me.ReadUserListOperationCompleted, userState)
    End Sub

    Private Sub OnReadUserListOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadUserListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReadUserListCompleted(Me, New ReadUserListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The operation sends no values, so nothing in the call itself names a user. The answer rests
    ''' on the request context, such as the credentials set on this proxy.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/GetCurrentUserUid", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetCurrentUserUid() As Guid
        ' New Object(-1) {} has upper bound -1, which is an array of zero elements. This
        ' operation takes no parameters.
        Dim results() As Object = Me.Invoke("GetCurrentUserUid", New Object(-1) {})
        ' Guid is a structure, so this CType unboxes the element. An element of any other type
        ' makes it throw InvalidCastException.
        Return CType(results(0), Guid)
    End Function

    Public Function BeginGetCurrentUserUid(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BeginInvoke still needs an argument array, built empty exactly as in GetCurrentUserUid.
        Return Me.BeginInvoke("GetCurrentUserUid", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetCurrentUserUid(ByVal asyncResult As System.IAsyncResult) As Guid
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), Guid)
    End Function

    Public Overloads Sub GetCurrentUserUidAsync()
        Me.GetCurrentUserUidAsync(Nothing)
    End Sub

    ''' <summary>
    ''' This overload exists only to carry userState. The parameterless overload above forwards
    ''' Nothing.
    ''' </summary>
    Public Overloads Sub GetCurrentUserUidAsync(ByVal userState As Object)
        If (Me.GetCurrentUserUidOperationCompleted Is Nothing) Then
            Me.GetCurrentUserUidOperationCompleted = AddressOf Me.OnGetCurrentUserUidOperationCompleted
        End If
        Me.InvokeAsync("GetCurrentUserUid", New Object(-1) {}, Me.GetCurrentUserUidOperationCompleted, userState)
    End Sub

    Private Sub OnGetCurrentUserUidOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCurrentUserUidCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCurrentUserUidCompleted(Me, New GetCurrentUserUidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' ReadResourceAuthorization and ReadResource both take one Guid. Only their names and SOAP
    ''' actions differ on the request side, while the replies are cast to different data set types,
    ''' so mixing up the two strings can show as an InvalidCastException or a server fault.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/ReadResourceA" & _
        "uthorization", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ReadResourceAuthorization(ByVal resourceUid As Guid) As ResourceAuthorizationDataSet
        Dim results() As Object = Me.Invoke("ReadResourceAuthorization", New Object() {resourceUid})
        Return CType(results(0), ResourceAuthorizationDataSet)
    End Function

    Public Function BeginReadResourceAuthorization(ByVal resourceUid As Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadResourceAuthorization", New Object() {resourceUid}, callback, asyncState)
    End Function

    Public Function EndReadResourceAuthorization(ByVal asyncResult As System.IAsyncResult) As ResourceAuthorizationDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ResourceAuthorizationDataSet)
    End Function

    Public Overloads Sub ReadResourceAuthorizationAsync(ByVal resourceUid As Guid)
        Me.ReadResourceAuthorizationAsync(resourceUid, Nothing)
    End Sub

    ''' <summary>
    ''' resourceUid is a Guid structure, so it is boxed into the argument array as its own copy.
    ''' Later changes to the caller's variable cannot affect the request, unlike the array arguments
    ''' of other operations.
    ''' </summary>
    Public Overloads Sub ReadResourceAuthorizationAsync(ByVal resourceUid As Guid, ByVal userState As Object)
        If (Me.ReadResourceAuthorizationOperationCompleted Is Nothing) Then
            Me.ReadResourceAuthorizationOperationCompleted = AddressOf Me.OnReadResourceAuthorizationOperationCompleted
        End If
        Me.InvokeAsync("ReadResourceAuthorization", New Object() {resourceUid}, Me.ReadResourceAuthorizationOperationCompleted, userState)
    End Sub

    Private Sub OnReadResourceAuthorizationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadResourceAuthorizationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReadResourceAuthorizationCompleted(Me, New ReadResourceAuthorizationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns the same ResourceDataSet type as ReadResources, but selects by one Guid instead of
    ''' an XML filter string and sends no check-out flag.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/ReadResource", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ReadResource(ByVal resourceUid As Guid) As ResourceDataSet
        Dim results() As Object = Me.Invoke("ReadResource", New Object() {resourceUid})
        Return CType(results(0), ResourceDataSet)
    End Function

    Public Function BeginReadResource(ByVal resourceUid As Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadResource", New Object() {resourceUid}, callback, asyncState)
    End Function

    Public Function EndReadResource(ByVal asyncResult As System.IAsyncResult) As ResourceDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ResourceDataSet)
    End Function

    Public Overloads Sub ReadResourceAsync(ByVal resourceUid As Guid)
        Me.ReadResourceAsync(resourceUid, Nothing)
    End Sub

    Public Overloads Sub ReadResourceAsync(ByVal resourceUid As Guid, ByVal userState As Object)
        If (Me.ReadResourceOperationCompleted Is Nothing) Then
            Me.ReadResourceOperationCompleted = AddressOf Me.OnReadResourceOperationCompleted
        End If
        Me.InvokeAsync("ReadResource", New Object() {resourceUid}, Me.ReadResourceOperationCompleted, userState)
    End Sub

    Private Sub OnReadResourceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadResourceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReadResourceCompleted(Me, New ReadResourceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' users has the type that ReadResourceAuthorization returns, so a data set read there can be
    ''' passed here as it is. Nothing comes back from this operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/SetResourceAu" & _
        "thorization", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub SetResourceAuthorization(ByVal users As ResourceAuthorizationDataSet)
        Me.Invoke("SetResourceAuthorization", New Object() {users})
    End Sub

    Public Function BeginSetResourceAuthorization(ByVal users As ResourceAuthorizationDataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SetResourceAuthorization", New Object() {users}, callback, asyncState)
    End Function

    Public Sub EndSetResourceAuthorization(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub SetResourceAuthorizationAsync(ByVal users As ResourceAuthorizationDataSet)
        Me.SetResourceAuthorizationAsync(users, Nothing)
    End Sub

    Public Overloads Sub SetResourceAuthorizationAsync(ByVal users As ResourceAuthorizationDataSet, ByVal userState As Object)
        If (Me.SetResourceAuthorizationOperationCompleted Is Nothing) Then
            Me.SetResourceAuthorizationOperationCompleted = AddressOf Me.OnSetResourceAuthorizationOperationCompleted
        End If
        ' users is held by reference in the argument array. Keep the data set unchanged until
        ' SetResourceAuthorizationCompleted is raised, because the request may be written after
        ' this method returns.
        Me.InvokeAsync("SetResourceAuthorization", New Object() {users}, Me.SetResourceAuthorizationOperationCompleted, userState)
    End Sub

    Private Sub OnSetResourceAuthorizationOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetResourceAuthorizationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SetResourceAuthorizationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' ActivateResources and DeactivateResources have identical parameters. Only the string passed
    ''' to Invoke and the SOAP action choose which one runs, so both must be edited together with
    ''' the method name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/ActivateReso" & _
        "urces", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub ActivateResources(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean)
        ' validateOnly is sent unchanged. This class treats True and False alike and leaves their
        ' effect to the server.
        Me.Invoke("ActivateResources", New Object() {resourceGuids, validateOnly})
    End Sub

    Public Function BeginActivateResources(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ActivateResources", New Object() {resourceGuids, validateOnly}, callback, asyncState)
    End Function

    Public Sub EndActivateResources(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub ActivateResourcesAsync(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean)
        Me.ActivateResourcesAsync(resourceGuids, validateOnly, Nothing)
    End Sub

    Public Overloads Sub ActivateResourcesAsync(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean, ByVal userState As Object)
        If (Me.ActivateResourcesOperationCompleted Is Nothing) Then
            Me.ActivateResourcesOperationCompleted = AddressOf Me.OnActivateResourcesOperationCompleted
        End If
        Me.InvokeAsync("ActivateResources", New Object() {resourceGuids, validateOnly}, Me.ActivateResourcesOperationCompleted, userState)
    End Sub

    Private Sub OnActivateResourcesOperationCompleted(ByVal arg As Object)
        If (Not (Me.ActivateResourcesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ActivateResourcesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ActivateResources: the same two values in the same order, no return value, and the
    ''' same completion path through a plain AsyncCompletedEventArgs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/Resource/DeactivateRes" & _
        "ources", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/Resource/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub DeactivateResources(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean)
        Me.Invoke("DeactivateResources", New Object() {resourceGuids, validateOnly})
    End Sub

    Public Function BeginDeactivateResources(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeactivateResources", New Object() {resourceGuids, validateOnly}, callback, asyncState)
    End Function

    Public Sub EndDeactivateResources(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub

    Public Overloads Sub DeactivateResourcesAsync(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean)
        Me.DeactivateResourcesAsync(resourceGuids, validateOnly, Nothing)
    End Sub

    Public Overloads Sub DeactivateResourcesAsync(ByVal resourceGuids() As Guid, ByVal validateOnly As Boolean, ByVal userState As Object)
        If (Me.DeactivateResourcesOperationCompleted Is Nothing) Then
            Me.DeactivateResourcesOperationCompleted = AddressOf Me.OnDeactivateResourcesOperationCompleted
        End If
        Me.InvokeAsync("DeactivateResources", New Object() {resourceGuids, validateOnly}, Me.DeactivateResourcesOperationCompleted, userState)
    End Sub

    Private Sub OnDeactivateResourcesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeactivateResourcesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeactivateResourcesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Shadows makes the base CancelAsync, which is Protected in HttpWebClientProtocol,
    ''' callable from outside. It matches the pending InvokeAsync call by its userState object.
    ''' To cancel one call among several in flight, give each Async call its own userState.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Only calls started through the Async overloads are tracked by userState, so this cannot
        ' stop a blocking call or a call started with a Begin method.
        MyBase.CancelAsync(userState)
    End Sub
End Class
