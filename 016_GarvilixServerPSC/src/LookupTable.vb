' Wraps a remote SOAP lookup-table service in a .NET client class, letting callers check tables
' out and in, read them by XML filter or by GUID list, and create, update or delete them. Each
' operation comes in three styles that share one transport: a blocking call through Invoke, a
' Begin/End pair through BeginInvoke and EndInvoke, and an event-based call through InvokeAsync
' that later raises a matching Completed event. Arguments travel as an Object array whose order
' must match the calling method's own parameter list. Read operations take their data set from the
' first element of the returned results array. Delegate fields for the event-based calls are
' created on first use and then reused by every later call on the same instance.
Option Strict On
Option Explicit On



''' <summary>
''' The binding attribute gives every SOAP method below one binding name and XML namespace, and each
''' method's request and response namespaces repeat that same namespace, so they have to be changed
''' together or the messages will carry elements the service does not expect. DebuggerStepThrough
''' makes the debugger step over these members instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="LookupTableSoap", [Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/")>  _
Public Class LookupTable
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these eleven delegate fields holds the completion callback for one event-based
    ''' operation; all start as Nothing, are filled the first time that operation's Async method
    ''' runs, and are then reused for every later call on this instance.
    ''' </summary>
    Private CheckOutLookupTablesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckInLookupTablesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReadLookupTablesMultiLangOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreateLookupTablesMultiLangOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteLookupTablesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLookupTablesMultiLangOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReadLookupTablesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReadLookupTablesByUidsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReadLookupTablesMultiLangByUidsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreateLookupTablesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLookupTablesOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Sub New()
        ' The base protocol class is constructed first, so its defaults are in place before the
        ' endpoint address below is assigned.
        MyBase.New
        ' Every call made through this instance, whether blocking, Begin/End or event-based, is
        ' sent to this address; set Url after construction to send requests to a different server.
        Me.Url = "http://projectserver.example/_vti_bin/psi/LookupTable.asmx"
    End Sub
    
    '''<remarks/>
    Public Event CheckOutLookupTablesCompleted As CheckOutLookupTablesCompletedEventHandler
    
    '''<remarks/>
    Public Event CheckInLookupTablesCompleted As CheckInLookupTablesCompletedEventHandler
    
    '''<remarks/>
    Public Event ReadLookupTablesMultiLangCompleted As ReadLookupTablesMultiLangCompletedEventHandler
    
    '''<remarks/>
    Public Event CreateLookupTablesMultiLangCompleted As CreateLookupTablesMultiLangCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteLookupTablesCompleted As DeleteLookupTablesCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateLookupTablesMultiLangCompleted As UpdateLookupTablesMultiLangCompletedEventHandler
    
    '''<remarks/>
    Public Event ReadLookupTablesCompleted As ReadLookupTablesCompletedEventHandler
    
    '''<remarks/>
    Public Event ReadLookupTablesByUidsCompleted As ReadLookupTablesByUidsCompletedEventHandler
    
    '''<remarks/>
    Public Event ReadLookupTablesMultiLangByUidsCompleted As ReadLookupTablesMultiLangByUidsCompletedEventHandler
    
    '''<remarks/>
    Public Event CreateLookupTablesCompleted As CreateLookupTablesCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateLookupTablesCompleted As UpdateLookupTablesCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/CheckOutLoo"& _ 
        "kupTables", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CheckOutLookupTables(ByVal array() As System.Guid)
        ' Invoke finds this method by the name passed in and reads its SOAP attribute to build the
        ' request, so the string must match the method's own name exactly; the GUID array becomes
        ' the only request element, and a SOAP fault from the service is thrown here as an
        ' exception.
        Me.Invoke("CheckOutLookupTables", New Object() {array})
    End Sub
    
    '''<remarks/>
    Public Function BeginCheckOutLookupTables(ByVal array() As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking and returns an IAsyncResult; nothing is learned
        ' about success until that result is handed to EndCheckOutLookupTables.
        Return Me.BeginInvoke("CheckOutLookupTables", New Object() {array}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndCheckOutLookupTables(ByVal asyncResult As System.IAsyncResult)
        ' EndInvoke waits if the response has not yet arrived and rethrows any failure from the
        ' request, so it has to be called even though this operation returns no value.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckOutLookupTablesAsync(ByVal array() As System.Guid)
        ' Forwards with a Nothing user state, so Completed handlers cannot tell concurrent calls
        ' made through this overload apart by UserState.
        Me.CheckOutLookupTablesAsync(array, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckOutLookupTablesAsync(ByVal array() As System.Guid, ByVal userState As Object)
        ' The completion delegate is built only once and then kept in its field, so repeated calls
        ' do not each allocate a new delegate.
        If (Me.CheckOutLookupTablesOperationCompleted Is Nothing) Then
            Me.CheckOutLookupTablesOperationCompleted = AddressOf Me.OnCheckOutLookupTablesOperationCompleted
        End If
        ' InvokeAsync records the caller's synchronization context and later calls the cached
        ' delegate with an InvokeCompletedEventArgs, so in a UI application the Completed event is
        ' raised on the thread that started the call.
        Me.InvokeAsync("CheckOutLookupTables", New Object() {array}, Me.CheckOutLookupTablesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The argument arrives as a plain Object because SendOrPostCallback is untyped; the cast below
    ''' relies on InvokeAsync passing an InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnCheckOutLookupTablesOperationCompleted(ByVal arg As Object)
        ' CheckOutLookupTablesCompletedEvent is the hidden backing field Visual Basic generates
        ' for the event; when it is Nothing, no handler is attached and the method returns without
        ' building any event arguments.
        If (Not (Me.CheckOutLookupTablesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation returns nothing, so only the error, the cancelled flag and the
            ' caller's user state are passed on; a handler has to check Error before treating the
            ' checkout as done.
            RaiseEvent CheckOutLookupTablesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/CheckInLook"& _ 
        "upTables", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CheckInLookupTables(ByVal array() As System.Guid, ByVal force As Boolean)
        ' The array positions map one to one onto this method's parameters, so the GUID array must
        ' come first and the force flag second; swapping them would misalign the serialized
        ' request.
        Me.Invoke("CheckInLookupTables", New Object() {array, force})
    End Sub
    
    '''<remarks/>
    Public Function BeginCheckInLookupTables(ByVal array() As System.Guid, ByVal force As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form builds the same two-element array, so the blocking and non-blocking
        ' versions send identical requests.
        Return Me.BeginInvoke("CheckInLookupTables", New Object() {array, force}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndCheckInLookupTables(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckInLookupTablesAsync(ByVal array() As System.Guid, ByVal force As Boolean)
        ' Delegates to the full overload with a Nothing user state, the same way every short Async
        ' overload in this class does.
        Me.CheckInLookupTablesAsync(array, force, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckInLookupTablesAsync(ByVal array() As System.Guid, ByVal force As Boolean, ByVal userState As Object)
        If (Me.CheckInLookupTablesOperationCompleted Is Nothing) Then
            Me.CheckInLookupTablesOperationCompleted = AddressOf Me.OnCheckInLookupTablesOperationCompleted
        End If
        ' userState is stored with the pending call and returned unchanged in the Completed event;
        ' CancelAsync also uses it to find the call to cancel.
        Me.InvokeAsync("CheckInLookupTables", New Object() {array, force}, Me.CheckInLookupTablesOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckInLookupTablesOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckInLookupTablesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with checkout, handlers learn the outcome only through Error and Cancelled,
            ' because no result is returned.
            RaiseEvent CheckInLookupTablesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/ReadLookup"& _ 
        "TablesMultiLang", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadLookupTablesMultiLang(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean) As LookupTableMultiLangDataSet
        ' Invoke returns the response elements as an Object array whose element at index 0 holds
        ' the operation's return value; the filter string is sent first and the autoCheckOut flag
        ' second.
        Dim results() As Object = Me.Invoke("ReadLookupTablesMultiLang", New Object() {xmlFilter, autoCheckOut})
        ' CType is needed because Option Strict On forbids an implicit narrowing conversion from
        ' Object; an element of Nothing makes the method return Nothing, and an element of any
        ' other type raises an InvalidCastException.
        Return CType(results(0),LookupTableMultiLangDataSet)
    End Function
    
    '''<remarks/>
    Public Function BeginReadLookupTablesMultiLang(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The returned data set is only reachable through EndReadLookupTablesMultiLang, which must
        ' receive this IAsyncResult.
        Return Me.BeginInvoke("ReadLookupTablesMultiLang", New Object() {xmlFilter, autoCheckOut}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndReadLookupTablesMultiLang(ByVal asyncResult As System.IAsyncResult) As LookupTableMultiLangDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndInvoke yields the same results array as the blocking call, so the data set is taken
        ' from index 0 with the same cast and the same handling of Nothing.
        Return CType(results(0),LookupTableMultiLangDataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesMultiLangAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean)
        Me.ReadLookupTablesMultiLangAsync(xmlFilter, autoCheckOut, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesMultiLangAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal userState As Object)
        If (Me.ReadLookupTablesMultiLangOperationCompleted Is Nothing) Then
            Me.ReadLookupTablesMultiLangOperationCompleted = AddressOf Me.OnReadLookupTablesMultiLangOperationCompleted
        End If
        ' Together with the lazy setup above, this ties the multi-language read to its own
        ' callback field, keeping its completions apart from those of the single-language read.
        Me.InvokeAsync("ReadLookupTablesMultiLang", New Object() {xmlFilter, autoCheckOut}, Me.ReadLookupTablesMultiLangOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadLookupTablesMultiLangOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadLookupTablesMultiLangCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the operations that return nothing, this passes invokeArgs.Results into a
            ' dedicated argument type, so handlers can reach the returned data set, which sits at
            ' index 0 as in the blocking call.
            RaiseEvent ReadLookupTablesMultiLangCompleted(Me, New ReadLookupTablesMultiLangCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/CreateLook"& _ 
        "upTablesMultiLang", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CreateLookupTablesMultiLang(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        ' Three elements are sent in this order: the data set, validateOnly, then autoCheckIn;
        ' because nothing is returned, success is shown only by the absence of an exception.
        Me.Invoke("CreateLookupTablesMultiLang", New Object() {ltds, validateOnly, autoCheckIn})
    End Sub
    
    '''<remarks/>
    Public Function BeginCreateLookupTablesMultiLang(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CreateLookupTablesMultiLang", New Object() {ltds, validateOnly, autoCheckIn}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndCreateLookupTablesMultiLang(ByVal asyncResult As System.IAsyncResult)
        ' Calling this is the only way to see a server rejection of the data set from a Begin
        ' call, since the rejection surfaces as an exception from EndInvoke.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CreateLookupTablesMultiLangAsync(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        Me.CreateLookupTablesMultiLangAsync(ltds, validateOnly, autoCheckIn, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CreateLookupTablesMultiLangAsync(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal userState As Object)
        If (Me.CreateLookupTablesMultiLangOperationCompleted Is Nothing) Then
            Me.CreateLookupTablesMultiLangOperationCompleted = AddressOf Me.OnCreateLookupTablesMultiLangOperationCompleted
        End If
        ' Same three-element array as the blocking form, so event-based and blocking creates send
        ' the same request.
        Me.InvokeAsync("CreateLookupTablesMultiLang", New Object() {ltds, validateOnly, autoCheckIn}, Me.CreateLookupTablesMultiLangOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateLookupTablesMultiLangOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateLookupTablesMultiLangCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Completed handler receives no data back from a create; Error is its only sign
            ' that the service refused the data set.
            RaiseEvent CreateLookupTablesMultiLangCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/DeleteLook"& _ 
        "upTables", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteLookupTables(ByVal ltGuids() As System.Guid)
        ' The array is not checked here, so a Nothing or empty array is still sent, and any
        ' objection comes back from the service as an exception.
        Me.Invoke("DeleteLookupTables", New Object() {ltGuids})
    End Sub
    
    '''<remarks/>
    Public Function BeginDeleteLookupTables(ByVal ltGuids() As System.Guid, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteLookupTables", New Object() {ltGuids}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndDeleteLookupTables(ByVal asyncResult As System.IAsyncResult)
        ' Even for a delete that returns nothing, EndInvoke must run to finish the call and to
        ' surface any fault.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLookupTablesAsync(ByVal ltGuids() As System.Guid)
        Me.DeleteLookupTablesAsync(ltGuids, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeleteLookupTablesAsync(ByVal ltGuids() As System.Guid, ByVal userState As Object)
        If (Me.DeleteLookupTablesOperationCompleted Is Nothing) Then
            Me.DeleteLookupTablesOperationCompleted = AddressOf Me.OnDeleteLookupTablesOperationCompleted
        End If
        ' Like the other event-based calls, this returns at once; the outcome arrives later
        ' through DeleteLookupTablesCompleted.
        Me.InvokeAsync("DeleteLookupTables", New Object() {ltGuids}, Me.DeleteLookupTablesOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteLookupTablesOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteLookupTablesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteLookupTablesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/UpdateLook"& _ 
        "upTablesMultiLang", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLookupTablesMultiLang(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        ' Same three-element shape as the multi-language create; only the method name differs, and
        ' with it the SOAP action taken from the attribute, which is what makes this an update
        ' instead of a create.
        Me.Invoke("UpdateLookupTablesMultiLang", New Object() {ltds, validateOnly, autoCheckIn})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLookupTablesMultiLang(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UpdateLookupTablesMultiLang", New Object() {ltds, validateOnly, autoCheckIn}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLookupTablesMultiLang(ByVal asyncResult As System.IAsyncResult)
        ' Any failure of the update surfaces here as an exception rethrown from EndInvoke.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLookupTablesMultiLangAsync(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        Me.UpdateLookupTablesMultiLangAsync(ltds, validateOnly, autoCheckIn, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLookupTablesMultiLangAsync(ByVal ltds As LookupTableMultiLangDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal userState As Object)
        If (Me.UpdateLookupTablesMultiLangOperationCompleted Is Nothing) Then
            Me.UpdateLookupTablesMultiLangOperationCompleted = AddressOf Me.OnUpdateLookupTablesMultiLangOperationCompleted
        End If
        ' Uses its own cached delegate, so a pending update and a pending create on the same
        ' instance each raise their own Completed event.
        Me.InvokeAsync("UpdateLookupTablesMultiLang", New Object() {ltds, validateOnly, autoCheckIn}, Me.UpdateLookupTablesMultiLangOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLookupTablesMultiLangOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLookupTablesMultiLangCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateLookupTablesMultiLangCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/ReadLookup"& _ 
        "Tables", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadLookupTables(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal language As Integer) As LookupTableDataSet
        ' The language integer is the third element, after the filter and the autoCheckOut flag; a
        ' call with language 3, for example, sends {xmlFilter, autoCheckOut, 3} and reads the data
        ' set back from results(0).
        Dim results() As Object = Me.Invoke("ReadLookupTables", New Object() {xmlFilter, autoCheckOut, language})
        ' This operation returns the single-language data set type instead of the multi-language
        ' one, so the cast has to match that declared return type.
        Return CType(results(0),LookupTableDataSet)
    End Function
    
    '''<remarks/>
    Public Function BeginReadLookupTables(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal language As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Builds the same three-element array as the blocking form, including the language value.
        Return Me.BeginInvoke("ReadLookupTables", New Object() {xmlFilter, autoCheckOut, language}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndReadLookupTables(ByVal asyncResult As System.IAsyncResult) As LookupTableDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same extraction from index 0 as in the blocking form, with the same cast and the same
        ' result when the element is Nothing.
        Return CType(results(0),LookupTableDataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal language As Integer)
        Me.ReadLookupTablesAsync(xmlFilter, autoCheckOut, language, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesAsync(ByVal xmlFilter As String, ByVal autoCheckOut As Boolean, ByVal language As Integer, ByVal userState As Object)
        If (Me.ReadLookupTablesOperationCompleted Is Nothing) Then
            Me.ReadLookupTablesOperationCompleted = AddressOf Me.OnReadLookupTablesOperationCompleted
        End If
        ' The language value is carried into the event-based request as well, so all three styles
        ' read the same language.
        Me.InvokeAsync("ReadLookupTables", New Object() {xmlFilter, autoCheckOut, language}, Me.ReadLookupTablesOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadLookupTablesOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadLookupTablesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the whole results array into this operation's own argument type, so handlers
            ' find the data set at index 0 just as the blocking form does.
            RaiseEvent ReadLookupTablesCompleted(Me, New ReadLookupTablesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/ReadLookup"& _ 
        "TablesByUids", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadLookupTablesByUids(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean, ByVal language As Integer) As LookupTableDataSet
        ' The GUID list takes the place of the XML filter as the first element, so tables are
        ' selected by identifier; autoCheckOut and language follow in the second and third places.
        Dim results() As Object = Me.Invoke("ReadLookupTablesByUids", New Object() {ltUidList, autoCheckOut, language})
        ' Cast from index 0 as in the filter-based read; the declared type is the single-language
        ' data set.
        Return CType(results(0),LookupTableDataSet)
    End Function
    
    '''<remarks/>
    Public Function BeginReadLookupTablesByUids(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean, ByVal language As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadLookupTablesByUids", New Object() {ltUidList, autoCheckOut, language}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndReadLookupTablesByUids(ByVal asyncResult As System.IAsyncResult) As LookupTableDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the blocking form, so both styles hand back the same data set type.
        Return CType(results(0),LookupTableDataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesByUidsAsync(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean, ByVal language As Integer)
        Me.ReadLookupTablesByUidsAsync(ltUidList, autoCheckOut, language, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesByUidsAsync(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean, ByVal language As Integer, ByVal userState As Object)
        If (Me.ReadLookupTablesByUidsOperationCompleted Is Nothing) Then
            Me.ReadLookupTablesByUidsOperationCompleted = AddressOf Me.OnReadLookupTablesByUidsOperationCompleted
        End If
        ' Three elements are sent in the same order as the blocking form, so the identifier list
        ' stays at index 0.
        Me.InvokeAsync("ReadLookupTablesByUids", New Object() {ltUidList, autoCheckOut, language}, Me.ReadLookupTablesByUidsOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadLookupTablesByUidsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadLookupTablesByUidsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results are forwarded unchanged to this operation's own argument type, keeping the
            ' data set at index 0 for handlers.
            RaiseEvent ReadLookupTablesByUidsCompleted(Me, New ReadLookupTablesByUidsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/ReadLookup"& _ 
        "TablesMultiLangByUids", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReadLookupTablesMultiLangByUids(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean) As LookupTableMultiLangDataSet
        ' Only two elements are sent because this multi-language read takes no language argument,
        ' so the array is {ltUidList, autoCheckOut}.
        Dim results() As Object = Me.Invoke("ReadLookupTablesMultiLangByUids", New Object() {ltUidList, autoCheckOut})
        Return CType(results(0),LookupTableMultiLangDataSet)
    End Function
    
    '''<remarks/>
    Public Function BeginReadLookupTablesMultiLangByUids(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ReadLookupTablesMultiLangByUids", New Object() {ltUidList, autoCheckOut}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndReadLookupTablesMultiLangByUids(ByVal asyncResult As System.IAsyncResult) As LookupTableMultiLangDataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast targets the multi-language data set type, matching the declared return type of
        ' this read.
        Return CType(results(0),LookupTableMultiLangDataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesMultiLangByUidsAsync(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean)
        Me.ReadLookupTablesMultiLangByUidsAsync(ltUidList, autoCheckOut, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ReadLookupTablesMultiLangByUidsAsync(ByVal ltUidList() As System.Guid, ByVal autoCheckOut As Boolean, ByVal userState As Object)
        If (Me.ReadLookupTablesMultiLangByUidsOperationCompleted Is Nothing) Then
            Me.ReadLookupTablesMultiLangByUidsOperationCompleted = AddressOf Me.OnReadLookupTablesMultiLangByUidsOperationCompleted
        End If
        ' The same two-element array is used here, so the event-based form also sends no language.
        Me.InvokeAsync("ReadLookupTablesMultiLangByUids", New Object() {ltUidList, autoCheckOut}, Me.ReadLookupTablesMultiLangByUidsOperationCompleted, userState)
    End Sub
    
    Private Sub OnReadLookupTablesMultiLangByUidsOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReadLookupTablesMultiLangByUidsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive the results array through this operation's own argument type, with
            ' the data set at index 0.
            RaiseEvent ReadLookupTablesMultiLangByUidsCompleted(Me, New ReadLookupTablesMultiLangByUidsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/CreateLook"& _ 
        "upTables", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CreateLookupTables(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        ' Takes the single-language data set type, unlike CreateLookupTablesMultiLang, but sends
        ' the same element order: data set, validateOnly, autoCheckIn.
        Me.Invoke("CreateLookupTables", New Object() {ltds, validateOnly, autoCheckIn})
    End Sub
    
    '''<remarks/>
    Public Function BeginCreateLookupTables(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CreateLookupTables", New Object() {ltds, validateOnly, autoCheckIn}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndCreateLookupTables(ByVal asyncResult As System.IAsyncResult)
        ' Completes the Begin form; a refusal of the data set by the service is rethrown here.
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CreateLookupTablesAsync(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean)
        Me.CreateLookupTablesAsync(ltds, validateOnly, autoCheckIn, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CreateLookupTablesAsync(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal userState As Object)
        If (Me.CreateLookupTablesOperationCompleted Is Nothing) Then
            Me.CreateLookupTablesOperationCompleted = AddressOf Me.OnCreateLookupTablesOperationCompleted
        End If
        ' This operation has its own cached delegate, so its completions never reach the handlers
        ' of the multi-language create.
        Me.InvokeAsync("CreateLookupTables", New Object() {ltds, validateOnly, autoCheckIn}, Me.CreateLookupTablesOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateLookupTablesOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateLookupTablesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' As with the other creates, handlers get only Error, Cancelled and UserState, because
            ' nothing is returned.
            RaiseEvent CreateLookupTablesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/office/project/server/webservices/LookupTable/UpdateLook"& _ 
        "upTables", RequestNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", ResponseNamespace:="http://schemas.microsoft.com/office/project/server/webservices/LookupTable/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateLookupTables(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal language As Integer)
        ' Four elements are sent in this order: data set, validateOnly, autoCheckIn, language, so
        ' the language sits at index 3; this is the only create or update call in the class that
        ' sends a language.
        Me.Invoke("UpdateLookupTables", New Object() {ltds, validateOnly, autoCheckIn, language})
    End Sub
    
    '''<remarks/>
    Public Function BeginUpdateLookupTables(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal language As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form repeats the four-element order, keeping the language at index 3.
        Return Me.BeginInvoke("UpdateLookupTables", New Object() {ltds, validateOnly, autoCheckIn, language}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Sub EndUpdateLookupTables(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLookupTablesAsync(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal language As Integer)
        Me.UpdateLookupTablesAsync(ltds, validateOnly, autoCheckIn, language, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateLookupTablesAsync(ByVal ltds As LookupTableDataSet, ByVal validateOnly As Boolean, ByVal autoCheckIn As Boolean, ByVal language As Integer, ByVal userState As Object)
        If (Me.UpdateLookupTablesOperationCompleted Is Nothing) Then
            Me.UpdateLookupTablesOperationCompleted = AddressOf Me.OnUpdateLookupTablesOperationCompleted
        End If
        ' Carries all four values plus the user state into InvokeAsync, so the event-based update
        ' sends the same request as the blocking one.
        Me.InvokeAsync("UpdateLookupTables", New Object() {ltds, validateOnly, autoCheckIn, language}, Me.UpdateLookupTablesOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateLookupTablesOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateLookupTablesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The update result is reported only through Error and Cancelled, because the
            ' operation returns no data.
            RaiseEvent UpdateLookupTablesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Shadows hides the base member by name and passes the user state straight through, so
        ' only calls started by the Async methods with that same state can be cancelled; the
        ' Begin/End pairs register no user state and cannot be matched this way.
        MyBase.CancelAsync(userState)
    End Sub
End Class
