' Extends the resource service proxy so that each outgoing request can carry a serialized
' impersonation context. SetImpersonationContext builds and stores the context string, and
' GetWebRequest then adds it to every request created afterwards.
Imports System.Net

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Office.Project.Server.Library
Imports System.Security.Principal

Class ResourceDerived

    Inherits Server.PSC.Resource

    Private contextString As String = String.Empty

    ' Update the service request to include the context information
    Protected Overrides Function GetWebRequest(ByVal uri As Uri) As WebRequest

        Dim request As WebRequest = MyBase.GetWebRequest(uri)
        ' While the string is still empty, its starting value, requests go out unchanged without
        ' the extra headers.
        If (contextString <> String.Empty) Then
            request.Headers.Add("PjAuth", contextString)
            request.Headers.Add("ForwardedFrom", "/_vti_bin/psi/resource.asmx")
            ' Sends credentials with the first request instead of waiting for an authentication
            ' challenge.
            request.PreAuthenticate = True
        End If
        Return request

    End Function

    Public Sub SetImpersonationContext(ByVal isWindowsUser As Boolean, ByVal userAccount As String, ByVal userGuid As Guid, ByVal trackingGuid As Guid, ByVal siteId As Guid, lcid As String)

        ' Replaces any earlier context. The new value affects only requests created after this
        ' call.
        contextString = GetImpersonationContext(isWindowsUser, userAccount, userGuid, trackingGuid, siteId, lcid)

    End Sub

    Private Shared Function GetImpersonationContext(ByVal isWindowsUser As Boolean, ByVal userAccount As String, ByVal userGuid As Guid, ByVal trackingGuid As Guid, ByVal siteId As Guid, lcid As String) As String

        Dim contextInfo As New PSContextInfo(isWindowsUser, userAccount, userGuid, trackingGuid, siteId, lcid)
        ' Serializes the context so it can travel as a single header value.
        Return PSContextInfo.SerializeToString(contextInfo)

    End Function

End Class
