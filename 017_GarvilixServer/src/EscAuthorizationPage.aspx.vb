Imports InfiniTec.Security
Imports System.DirectoryServices.AccountManagement
Imports System.Security
Imports System.Security.Principal
Imports System.Text
Imports System.Net
Imports Garvilix.Server.Model
Imports System.IO
Imports SolbeNex.ActiveDirectory

''' <summary>
''' Lets a user, identified by the userguid request value (a GUID or an e-mail address), type a
''' password so that an IEscPermissionManager grants permissions to a configured Exchange access
''' account. Page_Load runs on every request before the button handlers and fills the shared fields
''' (server settings, user context, Exchange account and password, permission manager) that
''' SubmitButton_Click relies on. The submit path checks or resolves the user's credentials and
''' picks the access account and impersonation mode from the configured layout. It then grants the
''' permissions and either clears or stores a failure reason in the user's saved settings. Any error
''' ends in ExceptionShow, which logs it and switches the visible panels.
''' </summary>
Public Class EscAuthorizationPage
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Shown when ValidateUserCredentials rejects the password; {0} is filled with the user's
    ''' Windows account.
    ''' </summary>
    Private Const C_ERROR_MSG_AuthenticationFailedPleaseVerifyYourPassword = "Authentication failed for account '{0}'. Please verify your password."
    ''' <summary>
    ''' {0} receives the configured error recipient addresses, with each ';' separator turned into
    ''' an HTML line break by ExceptionShow.
    ''' </summary>
    Public Const C_DEFAULT_ESCAuthPageUniversalErrorMessage As String = "An unexpected error occured. Please try again later.<br/><br/>You can also send the error information by clicking the ""Send Error"" button to the following adresses: {0} <br/>"
    ''' <summary>
    ''' This label and the next are swapped on the ShowExceptionInfo button as ErrorDescription is
    ''' shown or hidden.
    ''' </summary>
    Public Const C_DEFAULT_ESCAuthPageBtnLblShowMoreInfo As String = "Show more information"
    Public Const C_DEFAULT_ESCAuthPageBtnLblShowLessInfo As String = "Show less information"

    ''' <summary>
    ''' Created in the Init handler and disposed in the Disposed handler, so GetHscInstance and the
    ''' error paths can use it at any point in between.
    ''' </summary>
    Private _traceLog As ITraceLog
    ''' <summary>
    ''' Set in Page_Load and read later by ExceptionShow and SendExceptionButton_Click for the error
    ''' recipient addresses.
    ''' </summary>
    Private _serverSettings As ConfigData.ConfigRow
    ''' <summary>
    ''' Built fresh in Page_Load on every request and shared by all later steps.
    ''' GetWindowsAccountForNornenoAmApDomain may rewrite its EMail.
    ''' </summary>
    Private _userCtx As IUserSynchronizationContext
    Private _ExchangeFrontendUrl As String
    Private _ExchangeUsername As String
    Private _AuthenticationType As String
    Private _ExchangePassword As SecureString
    ''' <summary>
    ''' Obtained in Page_Load from the IESC created for the configured interface; every grant and
    ''' service-URL lookup goes through it.
    ''' </summary>
    Private _PermissionManager As IEscPermissionManager
    ''' <summary>
    ''' Only non-Nothing while SubmitButton_Click runs, so LogMessage and LogException write nothing
    ''' from Page_Load or other handlers.
    ''' </summary>
    Private _logger As log4net.ILog = Nothing
    ''' <summary>
    ''' Breadcrumb trail of steps taken during this request. It is attached to the exception data in
    ''' the generic failure path, so a report shows how far the grant got.
    ''' </summary>
    Private _ActionsDone As New StringBuilder

    Protected Sub Page_Load(sender As [Object], e As EventArgs) Handles Me.Load
        ' Reset per request so the trail only covers the current postback.
        _ActionsDone = New StringBuilder
        Try
            Using hscInstance As HSC = GetHscInstance()

                ' Read server settings
                _serverSettings = hscInstance.ServerSettings

                'Try to read userId from URL
                Dim uid As String = Request.Item("userguid")

                ' An empty parameter stops the page with an explanatory message, which
                ' ExceptionShow displays.
                If String.IsNullOrEmpty(uid) Then
                    Dim sb As New StringBuilder
                    sb.AppendLine("Parameter userguid not provided. ")
                    sb.Append("You did not specify your id (userguid) in the address bar of your browser.")
                    sb.AppendLine()
                    sb.AppendLine("Please make sure you use the link from the Garvilix Notification E-Mail.")
                    Throw New ApplicationException(sb.ToString) With {
                        .HelpLink = "http://community.vendor.example/forums/thread/417.aspx"
                    }
                End If
                _userCtx = New UserSynchronizationContext

                LogActionDone("Start LoadPage for Guid: " & uid)
                ' An e-mail parameter is used as both account and address. No stored settings are
                ' read for it, so the already-granted check below only applies to GUID links.
                If (IsEmailAddress(uid)) Then
                    _userCtx.WindowsAccount = uid
                    _userCtx.EMail = uid
                Else
                    ' Get user id as GUID
                    Dim userGuid As Guid = New Guid(uid)

                    ' Now try to read permission
                    _userCtx.UserSettings = hscInstance.UserSettingsRead(userGuid)
                    _userCtx.User = hscInstance.UserRead(_userCtx.UserSettings.WindowsAccount)
                    ' A missing request date is treated as already granted, because a successful
                    ' submit clears it. The early exit leaves the Exchange fields and
                    ' _PermissionManager unset for this request.
                    If _userCtx.UserSettings.IsPermissionRequestSentOnNull() Then
                        ControlPanel.Visible = False
                        PermissionAlreadyGrantedPanel.Visible = True
                        Exit Sub
                    End If
                End If

                UsernameLabel.Text = _userCtx.WindowsAccount

                _ExchangeFrontendUrl = hscInstance.ServerSettings.ExchangeFrontendServerUrl
                _AuthenticationType = hscInstance.ServerSettings.ExchangeAuthenticationType
                _ExchangeUsername = hscInstance.ServerSettings.ExchangeUsername
                ' Example: a configured password "abc" becomes a three-character SecureString; an
                ' empty setting gives an empty one.
                _ExchangePassword = ConvertToSecureString(hscInstance.ServerSettings.ExchangePassword)

                Dim iEsc As IESC
                Dim et As ESCType
                ' Matching ignores case. If the setting names no ESCType member, TryParse leaves
                ' et at the enum's default value instead of throwing.
                [Enum].TryParse(hscInstance.ServerSettings.ExchangeInterface, True, et)
                iEsc = hscInstance.CreateAndInitIESC(hscInstance.ServerSettings.AppPath, et, _userCtx)
                _PermissionManager = iEsc.GetPermissionmanager()

            End Using
            ' Reached only when the Using block completed, so the page is fully initialised for a
            ' following submit.
            LogActionDone("Page loaded for " & _userCtx.WindowsAccount)

        Catch ex As Exception
            ' Any failure during loading, including a bad GUID or missing settings, is turned into
            ' the error panel instead of an unhandled page error.
            ExceptionShow(ex)
        End Try
    End Sub

    ' Convert string to SecureString
    Private Function ConvertToSecureString(value As String) As SecureString
        ' Characters are appended one by one in their original order, so the result has the same
        ' length as the input.
        Dim securePass As New SecureString()
        For Each c As Char In value
            securePass.AppendChar(c)
        Next
        Return securePass
    End Function

    Private Function GetHscInstance() As HSC

        ' Each call builds a new Helper and HSC on the shared trace log; callers own the instance
        ' and dispose it, mostly through Using.
        Dim h As New Helper(_traceLog)
        Return New HSC(Caller.Web, h, _traceLog)
    End Function

    Protected Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        ' Pre-initialised so the generic catch can still read credential.UserName and
        ' exchangeAccessUser if the failure happens before they are replaced.
        Dim credential As New NetworkCredential()
        Dim exchangeAccessUser As New System.Security.Principal.NTAccount("dummy")
        Dim exchangeServiceUrl As String = ""
        Dim loadPageForDomain As String = String.Empty
        ' Controls whether success and failure are written back to the user's stored settings;
        ' only GUID links have such a row.
        Dim useUserIdGuid As Boolean = True
        Dim userId As Guid

        ' Set up the Logger
        Try
            Dim logFileName As String = String.Empty
            ' Each click gets its own file: the pattern yields ".\Log\PermManager_" plus a
            ' yyyy-MM-dd__HH-mm-ss timestamp, an underscore, a new GUID and ".txt".
            logFileName = String.Format("{0}PermManager_{1}_{2}.txt", ".\Log\", DateTime.Now.ToString("yyyy-MM-dd__HH-mm-ss"), Guid.NewGuid())
            ' The property is set before Configure() so that log4net configuration referring to
            ' LogFileNameProperty sees this request's file name.
            log4net.GlobalContext.Properties("LogFileNameProperty") = logFileName
            log4net.Config.XmlConfigurator.Configure()
            _logger = log4net.LogManager.GetLogger("PermissionManager")
        Catch ex As Exception
            ' do nothing
        End Try

        ' From here on LogMessage writes to the per-click file, unless logger setup failed above,
        ' in which case logging is silently skipped.
        LogMessage("Staring Permission Manager")
        LogMessage("Windows Account: " & _userCtx.WindowsAccount)
        If _userCtx.EMail IsNot Nothing Then
            LogMessage("E-Mail Address: " & _userCtx.EMail)
        End If
        LogMessage("Exchange Username: " & _ExchangeUsername)

        Try
            ' Read settings
            Dim config As ConfigData.ConfigRow
            Using hscSettings As HSC = GetHscInstance()
                config = hscSettings.ServerSettings
            End Using

            ' Read User Id from Parameters
            Try
                ' Parsed again from the request instead of reusing Page_Load's work; an e-mail
                ' parameter makes this throw and selects the non-GUID path.
                userId = New Guid(Request.Item("userguid"))
                LogMessage("UserGuid: " & userId.ToString())
                useUserIdGuid = True
            Catch ex1 As Exception
                ' Now we know that the userguid parameter is not a Guid.
                ' Let's check if it's an EMail address and write a log.
                Dim param As String = Request.Item("userguid")
                If IsEmailAddress(param) Then
                    LogMessage("Email Address Parameter: " & param)
                Else
                    LogMessage("Parameter is in unknown format: " & param)
                End If
                useUserIdGuid = False
            End Try

            ' Create a PrincipalContext
            Dim pc As PrincipalContext = New PrincipalContext(ContextType.Domain)
            ' The default domain context is only replaced for the layout handled by
            ' GetContextForNorneno when server mapping is enabled; the Finally disposes whichever
            ' context pc refers to at the end.
            Try

                ' For norneno, the domain is loaded from the ADS Server Mapping
                If config.BodyLayoutFor = "norneno" Then
                    If config.ActiveDirectoryServerMappingEnabled Then
                        ' Try to get AD Domain and Mapping from Server Mapping
                        GetContextForNorneno(loadPageForDomain, config, pc)
                    End If
                End If

                ' Validate User Credentials
                ' Only validate for norneno if a principal context exists.
                If pc IsNot Nothing Then
                    If config.BodyLayoutFor = "norneno" Then
                        ' Throws UnauthorizedAccessException on a wrong password, which the first
                        ' catch below turns into the password message.
                        ValidateUserCredentials(loadPageForDomain, pc)
                    End If
                End If
            Finally
                If pc IsNot Nothing Then pc.Dispose()
            End Try

            ' Read Credentials for Impersonation and Permission Grant
            credential = GetCredential()

            ' Default access account is the configured Exchange username; later branches may
            ' replace it with the alternative or a resolved account.
            exchangeAccessUser = New NTAccount(_ExchangeUsername)
            LogMessage("Exchange User NT Account created: " + exchangeAccessUser.Value)
            LogActionDone("Exchange User NT Account created: " + exchangeAccessUser.Value)

            ' For this layout the service URL is only looked up and logged with the configured
            ' Exchange credentials. Any failure is logged and does not stop the grant.
            If config.BodyLayoutFor = "norneno" Then
                Try
                    ' Built from the configured Exchange account, not the user's credential,
                    ' unlike the lookup in the alternative-server block below.
                    Dim creds As NetworkCredential = New NetworkCredential(config.ExchangeUsername, config.ExchangePassword)
                    exchangeServiceUrl = _PermissionManager.GetExchangeServiceUrlForEmail(_userCtx, creds)
                    If String.IsNullOrEmpty(exchangeServiceUrl) Then
                        LogMessage("Exchange Service Url is empty.")
                    Else
                        LogMessage("Exchange Service Url: " & exchangeServiceUrl)
                    End If
                Catch exEsu As Exception
                    LogMessage("Error when reading exchange Service Url")
                    LogException(exEsu)
                End Try
            End If

            ' Instead of a check in the UserSynchronizationContext, we call the Permission Manager directly for this check.
            If ServerSettingsExtensions.ExchangeServerAlternativeExists(config) Then
                LogMessage("Exchange Server Alternative detected")
                ' Overwrites any URL found above. If the user's mailbox is served by the
                ' alternative front end (compared case-insensitively), the alternative access
                ' account is used instead.
                exchangeServiceUrl = _PermissionManager.GetExchangeServiceUrlForEmail(_userCtx, credential)
                If exchangeServiceUrl.ToLower.Equals(config.ExchangeFrontendServerUrlAlternative.ToLower) Then
                    exchangeAccessUser = New NTAccount(config.ExchangeUsernameAlternative)
                End If
            End If

            ' The interfaces are loaded with their assembly name. If an old assembly
            ' exists, an exception will be thrown.
            ' Therefore the assemblies are checked here.
            LogMessage("Assembly validation")
            LogActionDone("Assembly validation")
            ' Runs before any GrantPermissions call so that a stale interface assembly fails here
            ' and is caught as FileLoadException with its IIS_IUSRS hint.
            _PermissionManager.EnsureAssembliesAreLoaded()
            LogMessage("Assembly validation done")
            LogActionDone("Assembly validation done")


            ' Three grant modes: the layout handled by GrantPermissionsForZalviVik, a layout that
            ' grants with no access-account SID and no impersonation, and the default mode below.
            If config.BodyLayoutFor = "ZalviVik" Then

                ' Its returned account replaces exchangeAccessUser so the error data shows the
                ' account that was actually translated.
                exchangeAccessUser = GrantPermissionsForZalviVik(credential, exchangeAccessUser, config)

            Else

                If config.BodyLayoutFor = "TELLERIOOl" Then
                    LogActionDone($"TELLERIO Ol: Setting permission for EMail Address '{_userCtx.EMail}'")
                    LogMessage($"TELLERIO Ol: Setting permission for EMail Address '{_userCtx.EMail}'")
                    _PermissionManager.GrantPermissions(_userCtx, Nothing, credential)
                Else

                    ' Impersonate the NetworkCredential provided
                    Using impScope As New InfiniTec.Security.ImpersonationScope(_ExchangeUsername, _ExchangePassword, InfiniTec.Security.LogonType.Network, True)
                        LogMessage($"Impersonation started. Now setting permission for EMail Address '{_userCtx.EMail}'")
                        LogActionDone($"Impersonation started. Now setting permission for EMail Address '{_userCtx.EMail}'")
                        ' The access account name is translated to a SecurityIdentifier while
                        ' impersonating the configured Exchange account, so the lookup runs under
                        ' that account's rights.
                        _PermissionManager.GrantPermissions(_userCtx, exchangeAccessUser.Translate(GetType(SecurityIdentifier)), credential)
                    End Using

                End If
            End If

            ' These panel switches mark success; the block after the Try checks
            ' SuccessPanel.Visible to decide whether to clear the stored failure state.
            LogMessage("Permissions successfully set.")

            ' Show success message
            SuccessPanel.Visible = True
            PermissionAlreadyGrantedPanel.Visible = False
            ErrorPanel.Visible = False
            ControlPanel.Visible = False

        Catch ex As UnauthorizedAccessException
            ' Catch order matters: the two specific handlers must come before the generic one,
            ' otherwise the password and assembly cases would get the generic message.
            ErrorPanel.Visible = True
            ErrorDescription.Text = String.Format(C_ERROR_MSG_AuthenticationFailedPleaseVerifyYourPassword, _userCtx.WindowsAccount)
            ' Logged as a warning only; the password message replaces ExceptionShow here, so the
            ' error header text is not set.
            _traceLog.Warning(ex)
            SuccessPanel.Visible = False
            PermissionAlreadyGrantedPanel.Visible = False

            ' Write permission grant failure reason to database.
            If useUserIdGuid Then WriteGrantFailureReasonToDb(userId, ex)

        Catch ex As IO.FileLoadException
            Dim sExchangeAccessAccount As String = ""
            If exchangeAccessUser IsNot Nothing Then
                sExchangeAccessAccount = exchangeAccessUser.ToString
            End If
            ' The hint names the access account in effect when loading failed, or is left blank if
            ' none was set.
            ex.HelpLink = String.Format("Please add {0} to local group IIS_IUSRS", sExchangeAccessAccount)
            ExceptionShow(ex)

            ' Write permission grant failure reason to database.
            If useUserIdGuid Then WriteGrantFailureReasonToDb(userId, ex)

        Catch ex As Exception
            ' Context for the error report: the account, user names, service URL and the
            ' _ActionsDone trail up to the failure.
            ex.Data.Add("exchangeAccessUser", exchangeAccessUser.ToString)
            ex.Data.Add("windowsAccount", _userCtx.WindowsAccount)
            ex.Data.Add("user", credential.UserName)
            ex.Data.Add("exchangeServiceUrl", exchangeServiceUrl)
            ex.Data.Add("actionsDone", _ActionsDone.ToString())
            ex.HelpLink = String.Format("Please see Garvilix Log in Event Viewer for details", exchangeAccessUser)
            ExceptionShow(ex)

            ' Write permission grant failure reason to database.
            If useUserIdGuid Then WriteGrantFailureReasonToDb(userId, ex)

            ' Log exception
            LogMessage("Exception while setting permissions: " & ex.Message)
            If ex.InnerException IsNot Nothing Then
                LogMessage("InnerException: " & ex.InnerException.Message)
            End If

        Finally
            ' Detaches the per-click logger so later LogMessage calls in this page instance write
            ' nothing.
            _logger = Nothing
        End Try

        ' Remove permission grant failure reason from database, if permission grant was successful and userID GUID is used.
        If SuccessPanel.Visible Then
            ' On success the stored failure reason and request date are cleared. The cleared date
            ' is what makes a later Page_Load for the same GUID show the already-granted panel.
            Using hscInstance As HSC = GetHscInstance()
                If useUserIdGuid Then
                    ' Reset failure reason and request date in the user settings
                    Dim cfg As ClientConfiguration.ClientConfigurationRow = hscInstance.UserSettingsRead(userId)

                    cfg.SetPermissionGrantFailedReasonNull()
                    cfg.SetPermissionRequestSentOnNull()

                    hscInstance.IHDA.UserSettingsUpdate(cfg)
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Only looks for an '@'; for example "a@b" and "@" both count as e-mail addresses.
    ''' </summary>
    Private Function IsEmailAddress(ByVal value As String) As Boolean
        Return value.Contains("@")
    End Function

    ''' <summary>
    ''' Grants using a SID resolved while impersonating a fixed account with the configured Exchange
    ''' password. The account name is tried in up to three forms, and the form that resolved is
    ''' returned to the caller.
    ''' </summary>
    Private Function GrantPermissionsForZalviVik(ByVal credential As NetworkCredential, ByVal exchangeAccessUser As NTAccount, ByVal serverSettings As ConfigData.ConfigRow) As NTAccount
        Dim translatedExchangeAccessAccount As SecurityIdentifier

        Using impScope As New InfiniTec.Security.ImpersonationScope("partnerdom\relayuser", _ExchangePassword, InfiniTec.Security.LogonType.Network, True)
            LogActionDone("Impersonation started")

            Try
                ' First attempt uses the name as passed in, normally the configured Exchange
                ' username.
                translatedExchangeAccessAccount = exchangeAccessUser.Translate(GetType(SecurityIdentifier))
            Catch ex2 As Exception
                LogActionDone("Translation for exchangeAccessUser failed")
                LogActionDone("(a) Name: " & exchangeAccessUser.ToString)

                ' Normally the translatedExchangeAccessAccount is resolved through this code line:
                ' exchangeAccessUser.Translate(GetType(SecurityIdentifier))
                ' Here the Active Directory has accounts in two domains, and automatic UPN routing
                ' may not find the user in the second domain.
                ' Therefore we need a fallback here:

                ' Try to resolve from Web.config setting: Replace the first domain suffix with the second one
                Try
                    ' Set exchangeAccessUser based on value of _ExchangeUsername setting in web.config
                    exchangeAccessUser = New NTAccount(_ExchangeUsername.Replace("@partner.example", "@partner-ad.example"))
                    ' Try to translate 
                    translatedExchangeAccessAccount = exchangeAccessUser.Translate(GetType(SecurityIdentifier))
                Catch ex3 As Exception
                    ' Log for debugging purposes
                    LogActionDone("(b) Translation for exchangeAccessUser failed")
                    ' Third form: the configured username without that suffix, prefixed with a
                    ' fixed down-level domain. If this translation also throws, the exception
                    ' leaves the method and reaches the submit handler's generic catch.
                    LogActionDone("(b) Name: " & exchangeAccessUser.ToString)
                    ' Try last fallback: Create user with domain prefix
                    exchangeAccessUser = New NTAccount("partnerdom\" & _ExchangeUsername.Replace("@partner.example", ""))
                    translatedExchangeAccessAccount = exchangeAccessUser.Translate(GetType(SecurityIdentifier))
                End Try

            End Try
            ' Reached with translatedExchangeAccessAccount set by whichever of the three attempts
            ' succeeded.
            LogActionDone("Start TryGrantPermissions")

            LogActionDone("Exchange Access User: " + exchangeAccessUser.ToString())

            ' Grant Permissions for User
            _PermissionManager.GrantPermissions(_userCtx, translatedExchangeAccessAccount, credential)

        End Using
        ' Returns the account form that succeeded, which may differ from the one passed in.
        Return exchangeAccessUser
    End Function

    Private Function ValidateUserCredentials(domain As String, context As PrincipalContext) As Boolean
        ' Checks the user's own Windows account against the password typed on the page.
        Dim credentialsValid As Boolean = context.ValidateCredentials(_userCtx.WindowsAccount, PasswordTextBox.Text)

        LogMessage("Credential validation completed with result: " & credentialsValid.ToString())
        LogActionDone("Credential validation: " & credentialsValid.ToString())
        If credentialsValid = False Then
            ' The domain is the exception message, but the catch in SubmitButton_Click shows its
            ' own password text instead. When this method returns, the result is always True.
            Throw New UnauthorizedAccessException(domain)
        End If

        Return credentialsValid
    End Function

    ''' <summary>
    ''' Both the domain and context parameters are ByRef: a server mapping for the user replaces the
    ''' caller's PrincipalContext with one bound to the mapped domain controller, and sets domain to
    ''' that controller's name.
    ''' </summary>
    Private Sub GetContextForNorneno(ByRef domain As String, serverSettings As ConfigData.ConfigRow, ByRef context As PrincipalContext)

        LogMessage("Try getting AD Mapping for User")
        Dim adsMappingManager As ActiveDirectoryServerMappingManager = New ActiveDirectoryServerMappingManager(serverSettings.ActiveDirectoryServerMappings)
        Dim userToAdMapping As ActiveDirectoryServerMapping = adsMappingManager.TryGetActiveDirectoryServerMappingForUser(_userCtx.WindowsAccount)
        If userToAdMapping IsNot Nothing Then
            ' User Mapping found
            domain = userToAdMapping.DomainController
            LogMessage(String.Format("Mapping found! AD Controller for user {0} in domain '{1}': {2}", _userCtx.WindowsAccount, userToAdMapping.Domainname, userToAdMapping.DomainController))

            ' Get AD Context 
            Try
                ' The caller's default context is disposed before replacement, because the
                ' caller's Finally only disposes the object pc refers to at the end.
                If context IsNot Nothing Then context.Dispose()
                ' Binding with the user's own account and typed password; if that fails, a context
                ' for the same controller without explicit credentials is used instead.
                context = New PrincipalContext(ContextType.Domain, domain, _userCtx.WindowsAccount, PasswordTextBox.Text)
                LogMessage("PrincipalContext with Authentication successfully created.")
            Catch ex As Exception
                context = New PrincipalContext(ContextType.Domain, domain)
                LogMessage("PrincipalContext without Authentication created.")
            End Try
        Else
            ' No user mapping found, read configuration
            LogMessage("No mapping found for user. Default settings will be used.")
            ' Without a mapping the domain is a fixed value and the caller's original context
            ' stays in use.
            domain = "emea"
        End If

    End Sub

    ''' <summary>
    ''' Stores the exception text in the user's settings row so a failed grant can be seen later.
    ''' SubmitButton_Click clears it again after a success.
    ''' </summary>
    Private Sub WriteGrantFailureReasonToDb(userId As Guid, ex As Exception)
        Dim hscInstance = GetHscInstance()

        Try
            ' Write row for this user in database
            Dim config As ClientConfiguration.ClientConfigurationRow = hscInstance.UserSettingsRead(userId)
            Dim exMsg As String = ex.ToString
            ' Caps the stored text at 1023 characters: a 5000-character exception string keeps its
            ' first 1023, a 200-character one is stored whole.
            exMsg = exMsg.Substring(0, Math.Min(1023, exMsg.Length))
            config.PermissionGrantFailedReason = exMsg
            hscInstance.IHDA.UserSettingsUpdate(config)
        Finally
            If hscInstance IsNot Nothing Then
                hscInstance.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the NetworkCredential used for the grant from the user's Windows account and typed
    ''' password. Where possible the account is turned into a UPN with an empty domain, otherwise it
    ''' is kept as a user name plus domain.
    ''' </summary>
    Public Function GetCredential() As NetworkCredential

        Dim win As String = _userCtx.WindowsAccount

        Dim config As ConfigData.ConfigRow
        ' Settings are read again through a short-lived HSC rather than taken from Page_Load's
        ' copy.
        Using hscSettings As HSC = GetHscInstance()
            config = hscSettings.ServerSettings
        End Using
        Dim domain As String = ""
        Dim c As NetworkCredential

        LogMessage("Start getting credentials for user.")
        LogActionDone("Start GetCredentials for: " + win)

        ' Set username and domain from the Windows account
        ' Supported Login Values:
        ' Format DomainName\UserName
        ' Format User principal name ( UPN )
        ' Format SamAccountName
        Dim parts() As String = Split(win, "\", 2, CompareMethod.Binary)


        If parts.Length = 2 Then
            ' UserName with Domain Name
            win = parts(1)
            domain = parts(0)

            LogMessage(String.Format("Name: {0}, Domain: {1}", win, domain))
            LogActionDone(String.Format("GetCredentials: Name={0} Domain={1}", win, domain))

            ' For this layout, the domains "am" and "ap" (any letter case) are resolved through
            ' GetWindowsAccountForNornenoAmApDomain and returned early with the domain kept.
            If config.BodyLayoutFor = "norneno" Then
                ' Special norneno case: Domain is "am" or "ap"
                If domain.ToLower = "am" OrElse domain.ToLower = "ap" Then
                    ' return here
                    win = GetWindowsAccountForNornenoAmApDomain(win, config, domain)
                    Return New NetworkCredential(win, PasswordTextBox.Text, domain)
                End If
            End If


            ' Get UPN when username is given as SamAccountName and an AD Connection has to be created.
            If config.ExchangeInterface = ESCType.GarvilixWindowsService.ToString Then
                Dim allocAD = New SolbeNex.ActiveDirectory.ADLayer(config, config.ActiveDirectoryDomainController, config.UseTlsForActiveDirectoryAccess, config.ExchangeUsername, config.ExchangePassword, True)
                LogActionDone("(a) AD Connection created: " & config.ExchangeUsername)
                win = allocAD.GetUpnFromSamAccountName(win, False)
                LogActionDone("(a) Resolved UPN from AD: " & win)
                domain = ""
            End If

        Else

            ' It is UserPrincipalName or SamAccountName

            win = parts(0)
            LogActionDone("(b) WinAccount: " & win)
            ' A name without '@' is treated as a SamAccountName and resolved to a UPN through AD;
            ' a UPN is used as is. In both cases the domain is empty.
            If Not IsUPN(win) Then
                Dim allocAD = New SolbeNex.ActiveDirectory.ADLayer(config, config.ActiveDirectoryDomainController, config.UseTlsForActiveDirectoryAccess, config.ExchangeUsername, config.ExchangePassword, True)
                LogActionDone("(b) AD Connection created: " & config.ExchangeUsername)
                win = allocAD.GetUpnFromSamAccountName(win, False)
            End If
            domain = ""
        End If

        ' Set the credential for all Login values
        c = New NetworkCredential(win, PasswordTextBox.Text, domain)

        Return c

    End Function

    ''' <summary>
    ''' Resolves the user's UPN by trying several directory queries in turn. It then updates
    ''' _userCtx.EMail from AD, or rebuilds it from the local part and the domain. Each query runs
    ''' only while the result still lacks an '@', and query errors are logged and swallowed.
    ''' </summary>
    Private Function GetWindowsAccountForNornenoAmApDomain(ByVal winAccount As String, serverSettings As ConfigData.ConfigRow, domain As String) As String

        Dim activeDirectoryDomainController As String = serverSettings.ActiveDirectoryDomainController

        Dim adsMappingManager As ActiveDirectoryServerMappingManager = New ActiveDirectoryServerMappingManager(serverSettings.ActiveDirectoryServerMappings)
        Dim userToAdMapping As ActiveDirectoryServerMapping = adsMappingManager.TryGetActiveDirectoryServerMappingForUser(_userCtx.WindowsAccount)
        If userToAdMapping IsNot Nothing Then
            ' A server mapping for the user overrides the configured domain controller for the
            ' first two queries and for credential validation.
            activeDirectoryDomainController = userToAdMapping.DomainController
        End If

        LogMessage(String.Format("DC for '{0}' user: {1}", domain, activeDirectoryDomainController))

        Dim directoryLayer As ADLayer

        directoryLayer = New ADLayer(serverSettings, activeDirectoryDomainController, serverSettings.UseTlsForActiveDirectoryAccess, serverSettings.ExchangeUsername, serverSettings.ExchangePassword, True)
        LogMessage(String.Format("Try getting UPN of user '{0}' via LDAP query.", winAccount))
        Try
            ' The False flag selects the query the log calls LDAP; on failure winAccount keeps its
            ' short name and the next query is tried.
            winAccount = directoryLayer.GetUpnFromSamAccountName(winAccount, False)
        Catch ex As Exception
            LogMessage("LDAP failed with error: " & ex.Message)
            If ex.InnerException IsNot Nothing Then
                LogMessage("Inner Exception: " & ex.InnerException.Message)
            End If
        End Try

        If Not winAccount.Contains("@") Then
            LogMessage(String.Format("Try getting UPN of user '{0}' via GC query.", winAccount))
            Try
                ' Same layer, with the flag set to True for the query logged as a global catalog
                ' lookup.
                winAccount = directoryLayer.GetUpnFromSamAccountName(winAccount, True)
            Catch ex As Exception
                LogMessage("GC failed with error: " & ex.Message)
                If ex.InnerException IsNot Nothing Then
                    LogMessage("Inner Exception: " & ex.InnerException.Message)
                End If
            End Try
        End If

        If Not winAccount.Contains("@") Then
            LogMessage(String.Format("Try getting UPN of user '{0}' via GC query with DC specified in Server Settings: {1}.", winAccount, serverSettings.ActiveDirectoryDomainController))
            Try
                ' Retries the global catalog query against the configured controller, in case the
                ' mapped one failed; directoryLayer now points at this controller for the e-mail
                ' lookup below.
                directoryLayer = New ADLayer(serverSettings, serverSettings.ActiveDirectoryDomainController, serverSettings.UseTlsForActiveDirectoryAccess, serverSettings.ExchangeUsername, serverSettings.ExchangePassword, True)
                winAccount = directoryLayer.GetUpnFromSamAccountName(winAccount, True)
            Catch ex As Exception
                LogMessage("GC failed with error: " & ex.Message)
                If ex.InnerException IsNot Nothing Then
                    LogMessage("Inner Exception: " & ex.InnerException.Message)
                End If
            End Try
        End If

        If Not winAccount.Contains("@") Then
            LogMessage(String.Format("Try getting UPN of user '{0}' via GC query with DC not specified.", winAccount))
            Try
                ' Last query attempt leaves the controller empty, which replaces directoryLayer
                ' again.
                directoryLayer = New ADLayer(serverSettings, String.Empty, serverSettings.UseTlsForActiveDirectoryAccess, serverSettings.ExchangeUsername, serverSettings.ExchangePassword, True)
                winAccount = directoryLayer.GetUpnFromSamAccountName(winAccount, True)
            Catch ex As Exception
                LogMessage("GC failed with error: " & ex.Message)
                If ex.InnerException IsNot Nothing Then
                    LogMessage("Inner Exception: " & ex.InnerException.Message)
                End If
            End Try
        End If

        If Not winAccount.Contains("@") Then
            ' Fallback when every query failed: name, '@', domain and a fixed suffix, e.g. "user"
            ' with domain "ap" becomes "user@ap." followed by that suffix.
            winAccount = String.Format("{0}@{1}.corp.example", winAccount, domain)
            LogMessage("Since none of the queries worked, the UPN is manually set.")
        End If
        LogMessage("UPN: " & winAccount)

        Dim passwordValid As Boolean
        Try
            Using pc = New PrincipalContext(ContextType.Domain, activeDirectoryDomainController, _userCtx.WindowsAccount, PasswordTextBox.Text)
                passwordValid = pc.ValidateCredentials(winAccount, PasswordTextBox.Text)
            End Using
            LogMessage("Validation of this UPN with given password successful: " & passwordValid.ToString)
        Catch ex As Exception
            ' do nothing
        End Try

        Dim email As String = String.Empty
        Try
            ' Uses whichever directoryLayer the last query attempt created.
            email = directoryLayer.ResolvePrimaryEmailAddress(winAccount)
            If String.IsNullOrEmpty(email) Then
                LogMessage("Resolving email address from AD: Mail is empty.")
            Else
                LogMessage("Resolving email address from AD: " & email)
            End If
        Catch ex As Exception
            LogMessage("Resolving email address from AD: Exception thrown: " & ex.Message)
        End Try

        If Not String.IsNullOrEmpty(email) Then
            ' We have found a primary SMTP address, use this for updating the _userCtx.EMail
            LogMessage("Email address set to " & email)
            _userCtx.EMail = email
        Else
            LogMessage("Try to create email address manually for " & winAccount)
            Try
                ' If the current address has no '@', IndexOf returns -1 and Substring throws. The
                ' catch then leaves EMail unchanged, as it also does when EMail is Nothing.
                Dim ati As Integer = _userCtx.EMail.IndexOf("@")

                LogMessage("Index of @: " & ati.ToString)

                Dim sMail0 As String = _userCtx.EMail.Substring(0, ati)
                LogMessage("First mail part: " & sMail0)

                _userCtx.EMail = String.Format("{0}@{1}.corp.example", sMail0, domain)
                LogMessage("EMail Address set to: " & _userCtx.EMail)
            Catch ex As Exception
                LogMessage("Error when changing EMail Address")
            End Try
        End If

        Return winAccount

    End Function

    ''' <summary>
    ''' Same rule as IsEmailAddress: any name containing '@' counts as a full UPN.
    ''' </summary>
    Private Function IsUPN(ByVal account As String) As Boolean
        ' Determines if the provided account/name is a full UPN (rather than short).

        If (account.Contains("@")) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes the full exception, with stack and inner exceptions via ToString, to the trace log.
    ''' It then shows it on the page with carriage returns turned into HTML breaks, and leaves only
    ''' the error panel visible.
    ''' </summary>
    Private Sub ExceptionShow(ex As Exception)

        Dim errMsgUserFriendly As New StringBuilder
        ' Write info about exception to Evet Log 

        errMsgUserFriendly.Append(ex.ToString)
        _traceLog.Error(errMsgUserFriendly.ToString)

        ' Show exception info to the user
        ' The detailed info is also sent to the logging address
        Dim msgCodeless = errMsgUserFriendly.Replace(vbCr, "<br/>").ToString

        ErrorDescription.Text = msgCodeless.ToString
        ' Depends on _serverSettings from Page_Load; each ';' in the recipient list becomes a line
        ' break.
        ErrorHeader.Text = String.Format(C_DEFAULT_ESCAuthPageUniversalErrorMessage, _serverSettings.ToAddress.Replace(";", "<br/>"))
        ErrorPanel.Visible = True
        ControlPanel.Visible = False
        SuccessPanel.Visible = False
        PermissionAlreadyGrantedPanel.Visible = False

    End Sub

    Private Sub SubmitButton_Load(sender As Object, e As EventArgs) Handles SubmitButton.Load
    End Sub

    ''' <summary>
    ''' No-op whenever _logger is Nothing, which is everywhere outside the submit handler's logged
    ''' window.
    ''' </summary>
    Private Sub LogMessage(message As String)
        If _logger IsNot Nothing Then
            _logger.Info(message)
        End If
    End Sub

    Private Sub LogException(ex As Exception)
        If _logger IsNot Nothing Then
            _logger.Info("Exception details: ")
            _logger.Info("Message: " & ex.Message)
            If ex.InnerException IsNot Nothing Then
                _logger.Info("Inner Exception: " & ex.InnerException.Message)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike LogMessage this always records, so the trail is available even when log4net setup
    ''' failed.
    ''' </summary>
    Private Sub LogActionDone(ByVal msg As String)
        _ActionsDone.Append(msg & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' Sends whatever ErrorDescription currently shows, converting any remaining carriage returns
    ''' to HTML breaks, to the configured error address through Mail.Service.
    ''' </summary>
    Protected Sub SendExceptionButton_Click(sender As Object, e As EventArgs) Handles SendExceptionButton.Click
        ' Send an e-mail with detailed info to the specified e-mail address

        Dim errMsgUserFriendly As New StringBuilder

        errMsgUserFriendly.Append(ErrorDescription.Text)

        ' Replace cr with a html line feed
        Dim msgCodeless = errMsgUserFriendly.Replace(vbCr, "<br/>").ToString

        Dim errMail As New Mail.Service(_traceLog)
        errMail.SendError(msgCodeless, _serverSettings)

    End Sub

    Protected Sub ShowExceptionInfo_Click(sender As Object, e As EventArgs) Handles ShowExceptionInfo.Click

        ' Toggles the detailed error text; the button label always names the opposite action.
        If ErrorDescription.Visible = False Then
            ShowExceptionInfo.Text = C_DEFAULT_ESCAuthPageBtnLblShowLessInfo
            ErrorDescription.Visible = True
            Exit Sub
        End If
        ShowExceptionInfo.Text = C_DEFAULT_ESCAuthPageBtnLblShowMoreInfo
        ErrorDescription.Visible = False

    End Sub

    Private Sub EscAuthorizationPage_Init(sender As Object, e As EventArgs) Handles Me.Init
        ' Must run before any other handler, since GetHscInstance, the error paths and the
        ' Disposed handler all use _traceLog.
        _traceLog = New TraceLog(Caller.Web)
    End Sub

    Private Sub EscAuthorizationPage_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        _traceLog.Dispose()
    End Sub
End Class
