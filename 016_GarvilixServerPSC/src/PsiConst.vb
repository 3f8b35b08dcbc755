''' <summary>
''' Paths of the PSI web services below the PWA (or SSP) address; GetWebServiceProxy joins them
''' with the configured root URL.
''' </summary>
Friend Module WebServicePaths
    Friend Const ProjectWebServicePath As String = "_vti_bin/psi/Project.asmx"
    Friend Const ResourceWebServicePath As String = "_vti_bin/psi/Resource.asmx"
    Friend Const QueueSystemWebServicePath As String = "_vti_bin/psi/QueueSystem.asmx"
    Friend Const StatusingWebServicePath As String = "_vti_bin/psi/Statusing.asmx"
    Friend Const LookupTableWebServicePath As String = "_vti_bin/psi/LookupTable.asmx"
    Friend Const CustomFieldsWebServicePath As String = "_vti_bin/psi/CustomFields.asmx"
End Module

''' <summary>
''' Values of the server settings as PSI compares them; each names the shared enumeration value the
''' configuration stores.
''' </summary>
Public NotInheritable Class ServerConst

    ''' <summary>Values of ConfigRow.ProjectServerComponent.</summary>
    Public NotInheritable Class ProjectServerComponent
        Public Const P12 As Long = PSCType.PSI12
        Public Const P14 As Long = PSCType.PSI14
        Public Const P15 As Long = PSCType.PSI15
        Public Const P16 As Long = PSCType.CSOM16
        Public Const P17 As Long = PSCType.oData
    End Class

    ''' <summary>Values of ConfigRow.UpdateMode.</summary>
    Public NotInheritable Class UpdateModeFields
        ''' <summary>Remaining work starts at the next midnight, so today counts as history.</summary>
        Public Const AfterCheckOut As Integer = UpdateMode.StartRemWorkNextMidnight
    End Class

    ''' <summary>Values of ConfigRow.BottomUpPlanningMode.</summary>
    Public NotInheritable Class BottomUpPlanningModeFields
        Public Const AllTime As Integer = BottomUpPlanningMode.MoveFirstSplitToFutureStandard
        Public Const Limited As Integer = BottomUpPlanningMode.MoveFirstSplitToFutureWithinLimitDays
    End Class
End Class

''' <summary>Values of ConfigRow.MyTaskMode.</summary>
Public NotInheritable Class ConfigurationsForMyTasks
    ''' <summary>Only assignments the user owns count as the user's own.</summary>
    Public Const AssgnmentGuid As Integer = MyTaskMode.AssignmentOwnerOnly
    ''' <summary>Assignments the user owns and those of the user as resource.</summary>
    Public Const AssgnmentGuidAndProject As Integer = MyTaskMode.AssignmentOwnerAndResource
End Class
