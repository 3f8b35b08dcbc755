' A SOAP client for a remote custom-fields web service, with eight operations: check out, check
' in, three kinds of read, create, update and delete. Every operation comes in up to four forms
' that all serialize the same argument array: a blocking call through Invoke, a Begin/End pair
' using the IAsyncResult pattern, and one or two Async overloads using the event pattern. Only the
' Async form touches instance state. On first use it caches a private callback delegate, and when
' the call finishes that callback raises the matching Completed event. Reads return a
' CustomFieldDataSet taken from the first element of the response array. The other operations
' return nothing and report failure only through exceptions or the event's Error property.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The binding attribute sets the SOAP binding name and the XML namespace that every request and
''' response element below is qualified with. DebuggerStepThrough makes the debugger step over these
''' members, so breakpoints inside them are skipped while stepping. Because the class derives from
''' SoapHttpClientProtocol, each instance holds its own Url, credentials and pending-call
''' bookkeeping, so separate instances do not share state.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="CustomFieldsSoap", [Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/")>  _
Public Class CustomFields
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these eight fields caches the delegate that its Async method hands to InvokeAsync.
    ''' The field starts as Nothing and is filled on the first event-style call, then reused for the
    ''' life of the instance. Its only job is to route the base class's completion back to the
    ''' matching On...OperationCompleted method.
    ''' </summary>
    Private CheckOutCustomFieldsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckInCustomFieldsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReadCustomFieldsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReadCustomFieldsByMdPropUidsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReadCustomFieldsByEntityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreateCustomFieldsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCustomFieldsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteCustomFieldsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Points the client at a fixed default endpoint. To reach another server, assign Url after
    ''' construction and before the first call, because each Invoke, BeginInvoke and InvokeAsync
    ''' reads Url at the moment it sends. Credentials and timeout keep the base-class defaults
    ''' unless the caller sets them.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = "http://projectserver.example/_vti_bin/psi/CustomFields.asmx"
    End Sub
    
    ''' <summary>
    ''' Each Completed event fires only for calls started through the matching ...Async method.
    ''' Synchronous calls and Begin/End calls never raise these events.
    ''' </summary>
    Public Event CheckOutCustomFieldsCompleted As CheckOutCustomFieldsCompletedEventHandler
    
    Public Event CheckInCustomFieldsCompleted As CheckInCustomFieldsCompletedEventHandler
    
    Public Event ReadCustomFieldsCompleted As ReadCustomFieldsCompletedEventHandler
    
    Public Event ReadCustomFieldsByMdPropUidsCompleted As ReadCustomFieldsByMdPropUidsCompletedEventHandler
    
    Public Event ReadCustomFieldsByEntityCompleted As ReadCustomFieldsByEntityCompletedEventHandler
    
    Public Event CreateCustomFieldsCompleted As CreateCustomFieldsCompletedEventHandler
    
    Public Event UpdateCustomFieldsCompleted As UpdateCustomFieldsCompletedEventHandler
    
    Public Event DeleteCustomFieldsCompleted As DeleteCustomFieldsCompletedEventHandler
    
    ''' <summary>
    ''' With document/literal wrapped style, the request is one element named after the operation,
    ''' and each parameter becomes a child element carrying the parameter's own name. Renaming a
    ''' parameter such as array therefore changes the XML the server receives. The action string
    ''' must match what the server expects for this operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/CheckOutCu"& _ 
        "stomFields", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CheckOutCustomFields(ByVal array() As System.Guid)
        ' Blocks until the response arrives. There is no return value, so success is simply the
        ' absence of an exception, and a SOAP fault from the server surfaces here as a thrown
        ' exception.
        Me.Invoke("CheckOutCustomFields", New Object() {array})
    End Sub
    
    ''' <summary>
    ''' Returns at once without waiting for the server. The caller must later pass the returned
    ''' IAsyncResult to EndCheckOutCustomFields to finish the call and to see any error. The
    ''' callback and asyncState are handed straight to the base class.
    ''' </summary>
    Public Function BeginCheckOutCustomFields(ByVal array() As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CheckOutCustomFields", New Object() {array}, callback, asyncState)
    End Function
    
    Public Sub EndCheckOutCustomFields(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the call is still running and rethrows any failure that occurred, so
        ' this is where errors from the Begin form appear.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState. Because the state is Nothing, the
    ''' call cannot be told apart by state from other state-less calls, which matters when calling
    ''' CancelAsync(Nothing).
    ''' </summary>
    Public Overloads Sub CheckOutCustomFieldsAsync(ByVal array() As System.Guid)
        Me.CheckOutCustomFieldsAsync(array, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the event-style call. When it finishes, the base class invokes the cached delegate
    ''' with an InvokeCompletedEventArgs, which OnCheckOutCustomFieldsOperationCompleted then turns
    ''' into the public event.
    ''' </summary>
    Public Overloads Sub CheckOutCustomFieldsAsync(ByVal array() As System.Guid, ByVal userState As Object)
        ' The delegate is created lazily, only on the first Async call, and reused for every later
        ' call on this instance.
        If (Me.CheckOutCustomFieldsOperationCompleted Is Nothing) Then
            Me.CheckOutCustomFieldsOperationCompleted = AddressOf Me.OnCheckOutCustomFieldsOperationCompleted
        End If
        Me.InvokeAsync("CheckOutCustomFields", New Object() {array}, Me.CheckOutCustomFieldsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' CheckOutCustomFieldsCompletedEvent is the hidden backing field Visual Basic creates for the
    ''' event, and it is Nothing while no handler is attached. In that case the outcome, including
    ''' any error, is silently dropped. The error is never thrown here; handlers must read e.Error
    ''' themselves.
    ''' </summary>
    Private Sub OnCheckOutCustomFieldsOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckOutCustomFieldsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckOutCustomFieldsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/CheckInCu"& _ 
        "stomFields", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CheckInCustomFields(ByVal array() As System.Guid, ByVal force As Boolean)
        ' The argument order array, force must match the order of the method's parameters, because
        ' the serializer maps array positions to those parameters.
        Me.Invoke("CheckInCustomFields", New Object() {array, force})
    End Sub
    
    ''' <summary>
    ''' Same as the synchronous check-in but non-blocking. The force flag travels in the same
    ''' argument array, so EndCheckInCustomFields receives no extra data, only the completion and
    ''' any error.
    ''' </summary>
    Public Function BeginCheckInCustomFields(ByVal array() As System.Guid, ByVal force As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CheckInCustomFields", New Object() {array, force}, callback, asyncState)
    End Function
    
    Public Sub EndCheckInCustomFields(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub CheckInCustomFieldsAsync(ByVal array() As System.Guid, ByVal force As Boolean)
        Me.CheckInCustomFieldsAsync(array, force, Nothing)
    End Sub
    
    Public Overloads Sub CheckInCustomFieldsAsync(ByVal array() As System.Guid, ByVal force As Boolean, ByVal userState As Object)
        If (Me.CheckInCustomFieldsOperationCompleted Is Nothing) Then
            Me.CheckInCustomFieldsOperationCompleted = AddressOf Me.OnCheckInCustomFieldsOperationCompleted
        End If
        ' The lazily cached delegate routes completion to OnCheckInCustomFieldsOperationCompleted.
        ' The userState comes back unchanged in the event args and lets callers match overlapping
        ' calls.
        Me.InvokeAsync("CheckInCustomFields", New Object() {array, force}, Me.CheckInCustomFieldsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Like the check-out handler, this wraps only Error, Cancelled and UserState in a plain
    ''' AsyncCompletedEventArgs, because check-in returns no data.
    ''' </summary>
    Private Sub OnCheckInCustomFieldsOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckInCustomFieldsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckInCustomFieldsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/ReadCusto"& _ 
        "mFields", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadCustomFields(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean) As CustomFieldDataSet
        ' Invoke returns the response's output values as an object array, and for this operation
        ' the return value is at index 0. For example, a reply holding one data set yields an
        ' array of length 1, and results(0) is that data set.
        Dim results() As Object = Me.Invoke("ReadCustomFields", New Object() {xmlFilter, autoCheckOut})
        ' CType to CustomFieldDataSet succeeds when results(0) is Nothing or already that type;
        ' any other type would throw an InvalidCastException.
        Return CType(results(0),CustomFieldDataSet)
    End Function
    
    Public Function BeginReadCustomFields(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadCustomFields", New Object() {xmlFilter, autoCheckOut}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Unpacks the finished asynchronous read the same way as the synchronous form. If the call
    ''' failed, EndInvoke throws before index 0 is ever read.
    ''' </summary>
    Public Function EndReadCustomFields(ByVal asyncResult As System.IAsyncResult) As CustomFieldDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CustomFieldDataSet)
    End Function
    
    Public Overloads Sub ReadCustomFieldsAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean)
        Me.ReadCustomFieldsAsync(xmlFilter, autoCheckOut, Nothing)
    End Sub
    
    Public Overloads Sub ReadCustomFieldsAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal userState As Object)
        If (Me.ReadCustomFieldsOperationCompleted Is Nothing) Then
            Me.ReadCustomFieldsOperationCompleted = AddressOf Me.OnReadCustomFieldsOperationCompleted
        End If
        ' xmlFilter is sent as a plain string parameter, and nothing on this side checks its
        ' contents.
        Me.InvokeAsync("ReadCustomFields", New Object() {xmlFilter, autoCheckOut}, Me.ReadCustomFieldsOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadCustomFieldsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadCustomFieldsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the check-in and check-out handlers, this one passes invokeArgs.Results into
            ' the event args, so handlers can reach the returned data set. Per the event-based
            ' pattern, reading a result after a failed or cancelled call is expected to throw
            ' rather than return stale data.
            RaiseEvent ReadCustomFieldsCompleted(Me, New ReadCustomFieldsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/ReadCusto"& _ 
        "mFieldsByMdPropUids", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadCustomFieldsByMdPropUids(ByVal md_prop_uids() As System.Guid, ByVal autoCheckOut As Boolean) As CustomFieldDataSet
        ' md_prop_uids is sent as a Guid array element named after the parameter, and the returned
        ' data set is again the first output value.
        Dim results() As Object = Me.Invoke("ReadCustomFieldsByMdPropUids", New Object() {md_prop_uids, autoCheckOut})
        Return CType(results(0),CustomFieldDataSet)
    End Function
    
    Public Function BeginReadCustomFieldsByMdPropUids(ByVal md_prop_uids() As System.Guid, ByVal autoCheckOut As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadCustomFieldsByMdPropUids", New Object() {md_prop_uids, autoCheckOut}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the Begin form of this read. Any failure is thrown here, and on success index 0
    ''' holds the data set.
    ''' </summary>
    Public Function EndReadCustomFieldsByMdPropUids(ByVal asyncResult As System.IAsyncResult) As CustomFieldDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CustomFieldDataSet)
    End Function
    
    Public Overloads Sub ReadCustomFieldsByMdPropUidsAsync(ByVal md_prop_uids() As System.Guid, ByVal autoCheckOut As Boolean)
        Me.ReadCustomFieldsByMdPropUidsAsync(md_prop_uids, autoCheckOut, Nothing)
    End Sub
    
    Public Overloads Sub ReadCustomFieldsByMdPropUidsAsync(ByVal md_prop_uids() As System.Guid, ByVal autoCheckOut As Boolean, ByVal userState As Object)
        If (Me.ReadCustomFieldsByMdPropUidsOperationCompleted Is Nothing) Then
            Me.ReadCustomFieldsByMdPropUidsOperationCompleted = AddressOf Me.OnReadCustomFieldsByMdPropUidsOperationCompleted
        End If
        ' Same event-style flow as the other reads. Completion arrives at
        ' OnReadCustomFieldsByMdPropUidsOperationCompleted with the response array for the event
        ' args.
        Me.InvokeAsync("ReadCustomFieldsByMdPropUids", New Object() {md_prop_uids, autoCheckOut}, Me.ReadCustomFieldsByMdPropUidsOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadCustomFieldsByMdPropUidsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadCustomFieldsByMdPropUidsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array is passed along so the event args can expose the data set.
            RaiseEvent ReadCustomFieldsByMdPropUidsCompleted(Me, New ReadCustomFieldsByMdPropUidsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/ReadCusto"& _ 
        "mFieldsByEntity", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadCustomFieldsByEntity(ByVal entityUid As System.Guid) As CustomFieldDataSet
        ' Sends a single Guid. Because Guid is a value type, an empty Guid is still serialized and
        ' sent, with no local check.
        Dim results() As Object = Me.Invoke("ReadCustomFieldsByEntity", New Object() {entityUid})
        Return CType(results(0),CustomFieldDataSet)
    End Function
    
    Public Function BeginReadCustomFieldsByEntity(ByVal entityUid As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadCustomFieldsByEntity", New Object() {entityUid}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Same unpacking as the other reads: EndInvoke rethrows any failure, otherwise index 0 is cast
    ''' to the data set.
    ''' </summary>
    Public Function EndReadCustomFieldsByEntity(ByVal asyncResult As System.IAsyncResult) As CustomFieldDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CustomFieldDataSet)
    End Function
    
    Public Overloads Sub ReadCustomFieldsByEntityAsync(ByVal entityUid As System.Guid)
        Me.ReadCustomFieldsByEntityAsync(entityUid, Nothing)
    End Sub
    
    Public Overloads Sub ReadCustomFieldsByEntityAsync(ByVal entityUid As System.Guid, ByVal userState As Object)
        If (Me.ReadCustomFieldsByEntityOperationCompleted Is Nothing) Then
            Me.ReadCustomFieldsByEntityOperationCompleted = AddressOf Me.OnReadCustomFieldsByEntityOperationCompleted
        End If
        ' The userState given here comes back unchanged in the Completed event's UserState, and it
        ' is also the key CancelAsync uses to find this call.
        Me.InvokeAsync("ReadCustomFieldsByEntity", New Object() {entityUid}, Me.ReadCustomFieldsByEntityOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadCustomFieldsByEntityOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadCustomFieldsByEntityCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the response array on so handlers can read the returned data set.
            RaiseEvent ReadCustomFieldsByEntityCompleted(Me, New ReadCustomFieldsByEntityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/CreateCust"& _ 
        "omFields", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CreateCustomFields(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        ' The data set is serialized into the request along with the validateOnly and autoCheckIn
        ' flags, in exactly this order. Nothing is returned, so only an exception signals
        ' rejection.
        Me.Invoke("CreateCustomFields", New Object() {cfds, validateOnly, autoCheckIn})
    End Sub
    
    Public Function BeginCreateCustomFields(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The data set is serialized when the request is built, so changes made to cfds after this
        ' call are not expected to reach the server.
        Return Me.BeginInvoke("CreateCustomFields", New Object() {cfds, validateOnly, autoCheckIn}, callback, asyncState)
    End Function
    
    Public Sub EndCreateCustomFields(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub CreateCustomFieldsAsync(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        Me.CreateCustomFieldsAsync(cfds, validateOnly, autoCheckIn, Nothing)
    End Sub
    
    Public Overloads Sub CreateCustomFieldsAsync(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal userState As Object)
        If (Me.CreateCustomFieldsOperationCompleted Is Nothing) Then
            Me.CreateCustomFieldsOperationCompleted = AddressOf Me.OnCreateCustomFieldsOperationCompleted
        End If
        ' Completion is routed through the cached delegate to
        ' OnCreateCustomFieldsOperationCompleted, which reports only error, cancellation and user
        ' state.
        Me.InvokeAsync("CreateCustomFields", New Object() {cfds, validateOnly, autoCheckIn}, Me.CreateCustomFieldsOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateCustomFieldsOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateCustomFieldsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Create returns no data, so a plain AsyncCompletedEventArgs is enough, and handlers
            ' learn of failure only from e.Error.
            RaiseEvent CreateCustomFieldsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/UpdateCust"& _ 
        "omFields", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateCustomFields(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        ' Same argument shape and order as create. Any server-side rejection of the update arrives
        ' as an exception from Invoke.
        Me.Invoke("UpdateCustomFields", New Object() {cfds, validateOnly, autoCheckIn})
    End Sub
    
    Public Function BeginUpdateCustomFields(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateCustomFields", New Object() {cfds, validateOnly, autoCheckIn}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes a Begin-started update and rethrows any failure. There is no result to return.
    ''' </summary>
    Public Sub EndUpdateCustomFields(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub UpdateCustomFieldsAsync(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        Me.UpdateCustomFieldsAsync(cfds, validateOnly, autoCheckIn, Nothing)
    End Sub
    
    Public Overloads Sub UpdateCustomFieldsAsync(ByVal cfds As CustomFieldDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal userState As Object)
        If (Me.UpdateCustomFieldsOperationCompleted Is Nothing) Then
            Me.UpdateCustomFieldsOperationCompleted = AddressOf Me.OnUpdateCustomFieldsOperationCompleted
        End If
        ' Uses the update-specific cached delegate, so update completions never reach the create
        ' handlers, even when both share a userState.
        Me.InvokeAsync("UpdateCustomFields", New Object() {cfds, validateOnly, autoCheckIn}, Me.UpdateCustomFieldsOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateCustomFieldsOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateCustomFieldsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised only when handlers are attached. Otherwise the outcome, including an error,
            ' is discarded.
            RaiseEvent UpdateCustomFieldsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/CustomFields/DeleteCus"& _ 
        "tomFields", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/CustomFields/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteCustomFields(ByVal CustomFieldIDs() As System.Guid)
        ' The parameter name CustomFieldIDs becomes the XML element name as written, so its casing
        ' is part of the request format.
        Me.Invoke("DeleteCustomFields", New Object() {CustomFieldIDs})
    End Sub
    
    Public Function BeginDeleteCustomFields(ByVal CustomFieldIDs() As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteCustomFields", New Object() {CustomFieldIDs}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any failure of the Begin-started delete.
    ''' </summary>
    Public Sub EndDeleteCustomFields(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    Public Overloads Sub DeleteCustomFieldsAsync(ByVal CustomFieldIDs() As System.Guid)
        Me.DeleteCustomFieldsAsync(CustomFieldIDs, Nothing)
    End Sub
    
    Public Overloads Sub DeleteCustomFieldsAsync(ByVal CustomFieldIDs() As System.Guid, ByVal userState As Object)
        If (Me.DeleteCustomFieldsOperationCompleted Is Nothing) Then
            Me.DeleteCustomFieldsOperationCompleted = AddressOf Me.OnDeleteCustomFieldsOperationCompleted
        End If
        ' Routes completion to OnDeleteCustomFieldsOperationCompleted through the lazily cached
        ' delegate.
        Me.InvokeAsync("DeleteCustomFields", New Object() {CustomFieldIDs}, Me.DeleteCustomFieldsOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteCustomFieldsOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteCustomFieldsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delete has no result, so only error, cancellation and user state reach the handlers.
            RaiseEvent DeleteCustomFieldsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows hides the base CancelAsync and simply forwards to it. It cancels the pending
    ''' event-style call started with the same userState, and that call's Completed event then
    ''' reports Cancelled. Begin/End and synchronous calls are not affected.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class
