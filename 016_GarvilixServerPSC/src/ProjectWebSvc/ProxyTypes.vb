Option Strict Off
Option Explicit On

' Types of the Project web-service proxy (Reference.vb) that the generated files name but do not
' hold: the data store enumeration, DataSets of operations Garvilix does not call and the
' completion delegates.

Namespace ProjectWebSvc

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/office/project/server/webservices/Project/")>  _
    Public Enum DataStoreEnum
        '''<remarks/>
        WorkingStore
        '''<remarks/>
        PublishedStore
    End Enum

    '''<summary>
    ''' Typed DataSet of PSI operations that Garvilix does not call; it holds no table.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlRootAttribute("ProjectTeamDataSet")>  _
    Public Class ProjectTeamDataSet
        Inherits Global.System.Data.DataSet
        
        ''' <summary>
        ''' With Just My Code on, the debugger steps over this constructor rather than into it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' The base constructor leaves the DataSet without tables or relations. Nothing here
            ' adds any, so the instance stays empty unless a caller adds tables.
            MyBase.New
            ' DataSetName is the root element name that DataSet.WriteXml and GetXml use. It
            ' matches the XmlRoot attribute, so XmlSerializer and the DataSet's own writers agree
            ' on the root element.
            Me.DataSetName = "ProjectTeamDataSet"
            ' The namespace DataSet writes its elements in. It is not the Project service
            ' namespace used by DataStoreEnum but one ending in this DataSet's own name.
            Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ProjectTeamDataSet/"
        End Sub
    End Class

    '''<summary>
    ''' Typed DataSet of PSI operations that Garvilix does not call; it holds no table.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlRootAttribute("ProjectContextDataSet")>  _
    Public Class ProjectContextDataSet
        Inherits Global.System.Data.DataSet
        
        ''' <summary>
        ''' Excluded from Just My Code stepping, like the other constructors here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' Only the DataSet base constructor runs, so ProjectContextDataSet has the same empty
            ' shape as the other table-less DataSets in this file.
            MyBase.New
            ' This must stay equal to the XmlRoot name above. If the two differed, WriteXml and
            ' XmlSerializer output would use different root elements.
            Me.DataSetName = "ProjectContextDataSet"
            ' Namespace also becomes the target namespace of the schema GetXmlSchema writes, so
            ' changing it changes both the data and the schema XML of this type.
            Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ProjectContextDataSet/"
        End Sub
    End Class

    '''<summary>
    ''' Typed DataSet of PSI operations that Garvilix does not call; it holds no table.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlRootAttribute("ProjectRelationsDataSet")>  _
    Public Class ProjectRelationsDataSet
        Inherits Global.System.Data.DataSet
        
        ''' <summary>
        ''' Marked as non-user code, so the debugger steps over it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' Creates an empty DataSet. Tables.Count is zero after construction.
            MyBase.New
            ' The same name as the ProjectRelationsDataSet XmlRoot attribute, so both
            ' serialization paths write one root element name.
            Me.DataSetName = "ProjectRelationsDataSet"
            ' Changing this value moves every written element and the schema's target namespace
            ' into another namespace.
            Me.Namespace = "http://schemas.microsoft.com/office/project/server/webservices/ProjectRelationsDataSet/"
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub CheckOutProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub CreateOperationsWorkFromWssListCompletedEventHandler(ByVal sender As Object, ByVal e As CreateOperationsWorkFromWssListCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub CreateProjectFromTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As CreateProjectFromTemplateCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub GetProjectNameFromProjectUidCompletedEventHandler(ByVal sender As Object, ByVal e As GetProjectNameFromProjectUidCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueAddToProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueCheckInProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueCreateProjectAndCheckOutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueCreateProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueCreateProposalProjectAndCheckoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueDeleteFromProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueDeleteProjectsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueuePublishCompletedEventHandler(ByVal sender As Object, ByVal e As QueuePublishCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueRenameProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueSynchronizeProjectWorkspaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueUpdateProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueUpdateProjectTeamCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub QueueUpgradeProjectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub ReadProjectCompletedEventHandler(ByVal sender As Object, ByVal e As ReadProjectCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub ReadProjectEntitiesCompletedEventHandler(ByVal sender As Object, ByVal e As ReadProjectEntitiesCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub ReadProjectListCompletedEventHandler(ByVal sender As Object, ByVal e As ReadProjectListCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub ReadProjectStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ReadProjectStatusCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub ReadProjectTeamCompletedEventHandler(ByVal sender As Object, ByVal e As ReadProjectTeamCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub ReadSchedulingContextCompletedEventHandler(ByVal sender As Object, ByVal e As ReadSchedulingContextCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub ReadServerListSeparatorCompletedEventHandler(ByVal sender As Object, ByVal e As ReadServerListSeparatorCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42")>  _
    Public Delegate Sub UpdateProjectWorkspaceAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace
