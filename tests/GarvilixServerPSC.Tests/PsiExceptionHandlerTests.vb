Imports System.Web.Services.Protocols
Imports System.Xml

''' <summary>
''' The rules by which PsiExceptionHandler turns a failed Project Server call into one exception.
''' </summary>
Public Class PsiExceptionHandlerTests

    ''' <summary>
    ''' The config row is added to its table before the handler receives it. Across these tests only
    ''' the component varies, so differences in the recorded Data come from the component or from
    ''' the exception passed in.
    ''' </summary>
    Private Shared Function Handler(component As PSCType) As PsiExceptionHandler
        Dim config As New ConfigData
        Dim row = config.Config.NewConfigRow
        row.PwaUrl = "http://127.0.0.1/pwa"
        row.PwaUsername = "garvilix\jberg"
        row.SspUrl = "http://127.0.0.1/ssp"
        row.PwaSiteGuid = Guid.Empty.ToString()
        row.ProjectServerComponent = component
        config.Config.AddConfigRow(row)
        Return New PsiExceptionHandler(row)
    End Function

    <Fact>
    Public Sub Wrap_ListsTheProjectServerErrorsOfASoapFault()
        ' The fault detail follows an errinfo/general/class/error shape. The handler is expected
        ' to copy each error's id into PSClientError, along with its attributes as tab-indented
        ' "name: value" lines.
        Dim detail As New XmlDocument()
        detail.LoadXml("<detail><errinfo><general><class name=""Assignment""><error id=""20010"" name=""GeneralSecurityAccessDenied"" uid=""u1"" /></class></general></errinfo></detail>")
        Dim fault As New SoapException("ProjectServerError(s)", SoapException.ServerFaultCode, "", detail.DocumentElement)

        ' The second argument to Wrap is recorded under the AssignmentOwner key.
        Dim wrapped = Handler(PSCType.PSI12).Wrap(fault, "garvilix\jberg")

        ' The original fault is kept as InnerException, and the message is the fixed prefix
        ' followed by the fault's own message.
        Assert.Same(fault, wrapped.InnerException)
        Assert.StartsWith("Garvilix Server cannot connect to Project Server: ProjectServerError(s)", wrapped.Message)
        Assert.Equal("garvilix\jberg", wrapped.Data("AssignmentOwner"))
        Dim errors = CType(wrapped.Data("PSClientError"), String)
        Assert.Contains("20010", errors)
        Assert.Contains(vbTab & "name: GeneralSecurityAccessDenied", errors)
        Assert.Contains(vbTab & "uid: u1", errors)
    End Sub

    <Fact>
    Public Sub Wrap_RecordsTheSspUrlOnlyForComponent12()
        Assert.Equal("http://127.0.0.1/ssp", Handler(PSCType.PSI12).Wrap(New Exception("x")).Data("SspUrl"))
        ' For component 15 the SspUrl key is absent altogether, not present with an empty value.
        Assert.False(Handler(PSCType.PSI15).Wrap(New Exception("x")).Data.Contains("SspUrl"))
    End Sub

    <Fact>
    Public Sub Wrap_TakesTheMessageOfASharePointErrorPage()
        ' Both messages report an HTML response. When the HTML contains the label span, its inner
        ' text becomes SharePointException. Otherwise WebpageException gets a fixed hint about the
        ' configured URL.
        Dim page As New InvalidOperationException("Client found response content type of 'text/html': <span id=""ctl00_PlaceHolderMain_LabelMessage"">Access denied</span>")
        Dim plain As New InvalidOperationException("Client found response content type of 'text/html': <html></html>")

        Assert.Equal("Access denied", Handler(PSCType.PSI15).Wrap(page).Data("SharePointException"))
        Assert.Equal("Wrong PwaUrl configured", Handler(PSCType.PSI15).Wrap(plain).Data("WebpageException"))
    End Sub

    <Fact>
    Public Sub Wrap_RecordsTheStatusOfANetworkFailure()
        Dim refused As New Net.WebException("Unable to connect to the remote server", Net.WebExceptionStatus.ConnectFailure)

        ' The WebException status is stored as the enum value itself, which is why it is cast back
        ' before comparing.
        Assert.Equal(Net.WebExceptionStatus.ConnectFailure, CType(Handler(PSCType.PSI15).Wrap(refused).Data("Status"), Net.WebExceptionStatus))
    End Sub
End Class
