''' <summary>
''' Turns errors raised while talking to Project Server into one wrapper exception, and adds
''' diagnostic entries to that wrapper's Data dictionary. Wrap keeps the original error as the inner
''' exception and records the impersonated user. It then copies connection settings from the
''' configuration row held since construction. Finally it adds details that depend on the original
''' error's type. SOAP and WCF faults are decoded with the Project Server PSClientError class into
''' readable text. Web errors add response details, and invalid-operation errors add a scraped page
''' message or a configuration hint. The GetPSClientError overloads are also public for callers that
''' only need the formatted text.
''' </summary>
Public Class PsiExceptionHandler
    Sub New(serverSettings As ConfigData.ConfigRow)
        _serverSettings = serverSettings
    End Sub

    Private _serverSettings As ConfigData.ConfigRow

    ''' <summary>
    ''' Passes Nothing as the user, so no AssignmentOwner entry is written.
    ''' </summary>
    Public Function Wrap(ex As Exception) As Exception
        Return Wrap(ex, Nothing)
    End Function

    Public Function Wrap(ex As Exception, impersonatedUserName As String) As Exception
        ' The original message is kept in the new text, and the original exception becomes
        ' InnerException so its stack trace survives.
        Dim newEx As New Exception("Garvilix Server cannot connect to Project Server: " & ex.Message, ex)

        newEx.HelpLink = "http://community.example/forums/thread/332.aspx"

        ' A Nothing or empty name is skipped, so Data never holds a blank owner.
        If Not String.IsNullOrEmpty(impersonatedUserName) Then
            newEx.Data("AssignmentOwner") = impersonatedUserName
        End If

        AddServerSettings(newEx)

        AddExceptionDetails(ex, newEx)

        Return newEx
    End Function


    Private Sub AddExceptionDetails(ex As Exception, newEx As Exception)
        ' Only the first matching branch runs, and other exception types add nothing. WebException
        ' derives from InvalidOperationException, so it must be tested first, or web errors would
        ' go to the HTML-scraping branch.
        If TypeOf ex Is Web.Services.Protocols.SoapException Then
            Dim soapEx As Web.Services.Protocols.SoapException = ex
            AddSoapExceptionData(soapEx, newEx)
        ElseIf TypeOf ex Is ServiceModel.FaultException Then
            Dim faultEx As ServiceModel.FaultException = ex
            AddFaultExceptionData(faultEx, newEx)
        ElseIf TypeOf ex Is Net.WebException Then
            AddWebExceptionData(ex, newEx)
        ElseIf TypeOf ex Is InvalidOperationException Then
            AddInvalidOperationExceptionData(ex, newEx)
        End If
    End Sub

    Private Sub AddServerSettings(newEx As Exception)
        ' URL and user name are always recorded; the SSP URL and site GUID are added only for the
        ' P12 component.
        newEx.Data("PwaUrl") = _serverSettings.PwaUrl
        newEx.Data("PwaUsername") = _serverSettings.PwaUsername
        If _serverSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P12 Then
            newEx.Data("SspUrl") = _serverSettings.SspUrl
            newEx.Data("PwaSiteGuid") = _serverSettings.PwaSiteGuid
        End If
    End Sub

    Private Sub AddSoapExceptionData(ex As Web.Services.Protocols.SoapException, newEx As Exception)
        newEx.Data("PSClientError") = GetPSClientError(ex)
    End Sub


    ''' <summary>
    ''' Besides the decoded error text, the fault's action, code name and reason are recorded as
    ''' separate entries.
    ''' </summary>
    Private Sub AddFaultExceptionData(ex As ServiceModel.FaultException, newEx As Exception)
        newEx.Data("PSClientError") = GetPSClientError(ex)
        newEx.Data("Action") = ex.Action
        newEx.Data("CodeName") = ex.Code.Name
        newEx.Data("Reason") = ex.Reason.ToString()
    End Sub


    Private Sub AddInvalidOperationExceptionData(ex As Exception, newEx As Exception)
        ' Only a message that mentions text/html is examined, meaning a web page came back where a
        ' service reply was expected.
        If ex.Message.IndexOf("text/html") <> -1 Then
            Const sPattern As String = "<span id=""ctl00_PlaceHolderMain_LabelMessage"">"

            Dim sStart As Integer = ex.Message.IndexOf(sPattern)
            ' The start is moved past the opening tag, so the extracted text holds only the span's
            ' contents; -1 stays -1 when the tag is missing.
            If sStart <> -1 Then
                sStart = sStart + sPattern.Length
            End If
            Dim sEnd As Integer = -1
            Dim msg As String

            If sStart <> -1 Then
                ' The closing tag is searched from the start, so an earlier span cannot end the
                ' match.
                sEnd = ex.Message.IndexOf("</span>", sStart)
            End If

            ' Example: a tag found at index 10 is 46 characters long, so sStart becomes 56; a
            ' closing tag at 70 gives a 14-character message.
            If (sStart <> -1) And (sEnd <> -1) Then
                msg = ex.Message.Substring(sStart, (sEnd - sStart))
                newEx.Data("SharePointException") = msg
            Else
                ' When no label text is found, a hint is added for the configured component;
                ' component values not listed add nothing.
                Select Case _serverSettings.ProjectServerComponent
                    Case ServerConst.ProjectServerComponent.P12
                        newEx.Data("WebpageException") = "Wrong PwaUrl or SspUrl configured"
                    Case ServerConst.ProjectServerComponent.P14, ServerConst.ProjectServerComponent.P15
                        newEx.Data("WebpageException") = "Wrong PwaUrl configured"
                End Select
            End If
        End If
    End Sub

    Private Shared Sub AddWebExceptionData(ex As Net.WebException, newEx As Exception)
        ' Response exists only when a server actually replied; Status is recorded in both cases.
        If ex.Response IsNot Nothing Then
            newEx.Data("Response.ContentLength") = ex.Response.ContentLength
            newEx.Data("Response.ContentType") = ex.Response.ContentType
            ' The header collection object itself is stored, not its text.
            newEx.Data("Response.Headers") = ex.Response.Headers
            newEx.Data("Response.IsFromCache") = ex.Response.IsFromCache
            newEx.Data("Response.IsMutuallyAuthenticated") = ex.Response.IsMutuallyAuthenticated
            newEx.Data("Response.ResponseUri") = ex.Response.ResponseUri.ToString
        End If
        newEx.Data("Status") = ex.Status
    End Sub

    ''' <summary>
    ''' If PSClientError finds any errors, the result is the formatted list followed by the raw SOAP
    ''' message; otherwise it is just the raw message.
    ''' </summary>
    Public Function GetPSClientError(ex As Web.Services.Protocols.SoapException) As String
        Dim errString As String
        Dim psClientError = New Microsoft.Office.Project.Server.Library.PSClientError(ex)
        Dim errs = psClientError.GetAllErrors()
        If (errs.Length > 0) Then
            Dim msg = New System.Text.StringBuilder()
            ' Resolves to the private overload because the argument is a PSClientError.
            msg.AppendLine(GetPSClientError(psClientError))
            msg.AppendLine()
            msg.AppendLine("SoapException Message:")
            msg.AppendLine()
            msg.AppendLine(ex.Message.ToString())
            msg.AppendLine()
            errString = msg.ToString()
        Else
            errString = ex.Message
        End If
        Return errString
    End Function

    ''' <summary>
    ''' Builds a header line, then each error's ErrId followed by tab-indented "name: value" lines,
    ''' then fixed reference and advice lines. Example: one error with two attributes gives a blank
    ''' line, the id and two indented lines. Attribute names and values are paired by index.
    ''' </summary>
    Private Function GetPSClientError(psClientError As Microsoft.Office.Project.Server.Library.PSClientError) As String
        Dim errs = psClientError.GetAllErrors()
        Dim sb = New System.Text.StringBuilder()
        sb.AppendLine("Project Server reports the following error(s):")
        For i = 0 To errs.Length - 1
            sb.AppendLine()
            sb.AppendLine(errs(i).ErrId.ToString())
            For j = 0 To errs(i).ErrorAttributes.Length - 1
                sb.AppendLine(vbTab + errs(i).ErrorAttributeNames()(j) + ": " + errs(i).ErrorAttributes(j))
            Next
        Next
        sb.AppendLine()
        sb.AppendLine("For Project Server Error Codes see here: http://msdn.microsoft.com/en-us/library/ms508961.aspx")
        sb.AppendLine()
        sb.AppendLine("Please check affected task/assignment in Project Professional. Try to publish the project plan. If this this does not fix the error try to split this assignment into smaller pieces, or delete the assignment and republish it.")
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Reads the fault detail XML and expects a ServerExecutionFault element holding
    ''' ExceptionDetails, whose inner XML is parsed by PSClientError. Each stage that fails produces
    ''' an explanatory string instead.
    ''' </summary>
    Public Function GetPSClientError(e As ServiceModel.FaultException) As String
        Dim errString = String.Empty

        If e Is Nothing Then
            errString = "GetPSClientError() returns null: Null parameter " _
                    + "(FaultException e) passed in."
        Else
            Dim messageFault As ServiceModel.Channels.MessageFault
            messageFault = e.CreateMessageFault()
            If (messageFault.HasDetail) Then
                ' Using disposes the detail reader once the document is loaded.
                Using detailReader = messageFault.GetReaderAtDetailContents()
                    Dim detailXml = New Xml.XmlDocument()
                    detailXml.Load(detailReader)

                    ' Item returns the first child element with that name, or Nothing, which
                    ' selects the fallback messages below.
                    Dim serverExecutionFault = detailXml.Item("ServerExecutionFault")
                    If (serverExecutionFault IsNot Nothing) Then
                        Dim exceptionDetail = serverExecutionFault.Item("ExceptionDetails")
                        If (exceptionDetail IsNot Nothing) Then
                            Try
                                Dim psClientError As Microsoft.Office.Project.Server.Library.PSClientError
                                psClientError = New Microsoft.Office.Project.Server.Library.PSClientError(exceptionDetail.InnerXml)
                                errString = GetPSClientError(psClientError) + vbCrLf
                            Catch ex As InvalidOperationException
                                errString = "GetPSClientError() returns null: Unable to convert fault exception info "
                                errString = errString + "a valid Project Server error message. Message: " + vbLf +
                                            vbTab
                                errString = errString + ex.Message
                            End Try
                        Else
                            errString = "GetPSClientError() returns null: The FaultException e is a " _
                                    + "ServerExecutionFault, but does not have ExceptionDetails."
                        End If
                    Else
                        errString = "GetPSClientError() returns null: The FaultException e is not " _
                                + "a ServerExecutionFault."
                    End If
                End Using
            Else
                errString = "GetPSClientError() returns null: The FaultException e does not have " _
                        + "any detail."
            End If
        End If
        ' The fault's full text is appended after whichever message was produced, so the raw fault
        ' stays visible.
        errString = errString + vbCrLf + e.ToString() + vbCrLf
        Return errString
    End Function

End Class
