' Holds the results of finished asynchronous calls and adds an impersonation context to outgoing
' requests. Each event args class is built from the results array, any exception, the cancelled
' flag and the caller's state. Reading Result first rethrows a stored error or cancellation, then
' casts element zero to the property's type. StatusingDerived keeps a serialized context string
' that SetImpersonationContext fills in. GetWebRequest reads that string for every request, so the
' context must be set before the call it should apply to.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization



<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadResourcesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the values returned by the completed call. Only element zero is read, so an array that
    ''' is Nothing or empty makes Result throw when it is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend keeps construction inside this assembly. The exception, cancelled and userState
    ''' arguments go to the base class, which exposes them through Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ResourceDataSet
        Get
            ' Throws before the cast if the call failed or was cancelled, so a caller never gets a
            ' value from a call that did not finish normally. A stored error is rethrown wrapped
            ' in a TargetInvocationException.
            Me.RaiseExceptionIfNecessary
            ' Element zero is cast to ResourceDataSet. If it holds any other type, an
            ' InvalidCastException is raised here on read, not when the args were built.
            Return CType(Me.results(0),ResourceDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadResourceAvailabilityForGridCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            ' Uses the same guard as the other Result properties. This one returns an untyped
            ' DataSet, so callers get no typed table members.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadResourceAssignmentsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ResourceAssignmentDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ResourceAssignmentDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetResourceUidsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Guid()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the stored array reference itself. Changes one handler makes to its elements
            ' are seen by any other code that reads Result from the same args.
            Return CType(Me.results(0),System.Guid())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateResourcesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ResourceDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ResourceDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateResourcesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ResourceDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ResourceDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadUserListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ResourceDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ResourceDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCurrentUserUidCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As System.Guid
        Get
            Me.RaiseExceptionIfNecessary
            ' Guid is a value type, so element zero is unboxed here. An element of any other type
            ' throws InvalidCastException.
            Return CType(Me.results(0),System.Guid)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadResourceAuthorizationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ResourceAuthorizationDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ResourceAuthorizationDataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadResourceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ResourceDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ResourceDataSet)
        End Get
    End Property
End Class

''' <summary>
''' Extends Statusing by overriding GetWebRequest, so each request made through it can carry a
''' serialized impersonation context. Until SetImpersonationContext is called, requests go out
''' unchanged.
''' </summary>
Friend Class StatusingDerived
    Inherits Statusing
    
    ''' <summary>
    ''' Serialized context sent in the PjAuth header. String.Empty marks that no context has been
    ''' set.
    ''' </summary>
    Private contextString As String
    
    Public Sub New()
        MyBase.New
        Me.contextString = String.Empty
    End Sub
    
    ''' <summary>
    ''' Runs for each outgoing call. It takes the request the base class builds and only then adds
    ''' headers to it, so nothing the base class set up is replaced.
    ''' </summary>
    Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
        Dim request As System.Net.WebRequest
        request = MyBase.GetWebRequest(uri)
        ' Headers are added only once a context has been set; otherwise the request passes through
        ' as the base class made it.
        If (Me.contextString <> String.Empty) Then
            ' The header value is the string from PSContextInfo.SerializeToString, stored by
            ' SetImpersonationContext.
            request.Headers.Add("PjAuth", Me.contextString)
            ' A fixed path sent with the context. It is the same for every request from this
            ' class, whatever uri is passed in.
            request.Headers.Add("ForwardedFrom", "/_vti_bin/psi/statusing.asmx")
            ' PreAuthenticate makes WebRequest send an Authorization header with the first request
            ' when credentials are cached for the uri, instead of waiting for a 401 challenge.
            request.PreAuthenticate = true
        End If
        Return request
    End Function
    
    ''' <summary>
    ''' Replaces any earlier context. It affects only requests created after this call, because
    ''' GetWebRequest reads the field at request time. Calling it again with other values switches
    ''' the identity used by later calls on the same instance.
    ''' </summary>
    Public Sub SetImpersonationContext(ByVal isWindowsUser As Boolean, ByVal userAccount As String, ByVal userGuid As System.Guid, ByVal trackingGuid As System.Guid, ByVal siteId As System.Guid, ByVal lcid As String)
        Me.contextString = GetImpersonationContext(isWindowsUser, userAccount, userGuid, trackingGuid, siteId, lcid)
    End Sub
    
    ''' <summary>
    ''' Shared and keeps no state. It packs the six arguments into a PSContextInfo in the order
    ''' given and returns the serialized string, which the caller stores and GetWebRequest later
    ''' sends.
    ''' </summary>
    Private Shared Function GetImpersonationContext(ByVal isWindowsUser As Boolean, ByVal userAccount As String, ByVal userGuid As System.Guid, ByVal trackingGuid As System.Guid, ByVal siteId As System.Guid, ByVal lcid As String) As String
        Dim contextInfo As Microsoft.Office.Project.Server.Library.PSContextInfo
        contextInfo = New Microsoft.Office.Project.Server.Library.PSContextInfo(isWindowsUser, userAccount, userGuid, trackingGuid, siteId, lcid)
        Return Microsoft.Office.Project.Server.Library.PSContextInfo.SerializeToString(contextInfo)
    End Function
End Class
