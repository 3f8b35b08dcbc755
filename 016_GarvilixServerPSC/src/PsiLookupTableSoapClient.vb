' Holds the result objects for asynchronous lookup-table reads made by a web service client. Each
' class derives from AsyncCompletedEventArgs and stores the untyped results array handed to its
' constructor. Its Result property first rethrows any stored error or cancellation, then casts the
' first element to the matching dataset type. Multi-language reads yield
' LookupTableMultiLangDataSet; the others yield LookupTableDataSet.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadLookupTablesMultiLangCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw reply values; only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly creates these objects.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LookupTableMultiLangDataSet
        Get
            ' Throws the stored error or a cancellation exception before any cast, so a failed
            ' call never returns a partial result.
            Me.RaiseExceptionIfNecessary
            ' With Option Strict On the narrowing needs CType, which throws if the element is
            ' another type.
            Return CType(Me.results(0),LookupTableMultiLangDataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadLookupTablesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as above; Result expects a LookupTableDataSet at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LookupTableDataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LookupTableDataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadLookupTablesByUidsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw reply values for the read-by-UIDs call; Result reads index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LookupTableDataSet
        Get
            ' Rethrows a failed or cancelled call before the cast.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LookupTableDataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReadLookupTablesMultiLangByUidsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw reply values for the multi-language read-by-UIDs call.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LookupTableMultiLangDataSet
        Get
            ' Rethrows a failed or cancelled call before the cast to the multi-language dataset.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LookupTableMultiLangDataSet)
        End Get
    End Property
End Class
