Imports Garvilix.Server.HDA
Imports System
Imports System.IO
Imports System.Text
Imports Garvilix.Server.HDA.DataSets
Imports Garvilix.Server.PSC
Imports Garvilix.HSC
Imports Garvilix.Server.Model
Imports Garvilix.Interfaces
Imports SolbeNex.ActiveDirectory
Imports Garvilix.Configuration

''' <summary>
''' Exposes SOAP web methods through which clients read server settings, register their
''' configuration, create and cancel task subscriptions ("abos"), exchange open actions and
''' appointment changes, and submit project plans and status updates. Almost every method works
''' through a lazily created HSC instance held in _hsc, and many release it in a Finally block with
''' DisposeHSC. Because the ServerSettings property itself calls GetHscInstance, any later settings
''' read creates a fresh instance. Database calls that bypass HSC use a lazily built SQLHelper,
''' released the same way, while the PrC methods create a service per call, run one operation,
''' Commit and dispose it. Errors are logged to a trace log shared by all instances, with the
''' caller's host name attached, and are then rethrown, wrapped, or turned into Nothing, False, a
''' message string or a result code, depending on the method.
''' </summary>
<System.Web.Services.WebService(Namespace:="http://www.jalvenix.com/Garvilix/Webservice", Description:="Garvilix Web Services 3.8.331  (c) Jalvenix GmbH 2004-2023")>
Public Class Webservice
    Inherits System.Web.Services.WebService

#Region " Fields "

    ''' <summary>
    ''' SubscribeAssignments throws this message when the licensing state reads as Error. That
    ''' method returns exception messages as its result, so this text reaches the client.
    ''' </summary>
    Private Const C_EXPIRED_MSG = "This service has no valid license. Please contact your administrator."
    Private Const C_WEBSERVICE_COULD_NOT_STARTGetHSCInstance_MSG = "The Webservice could not start the underlying engine."

    ''' <summary>
    ''' Composite format: {0} is the caller host name, {1} is a line break (used three times) and
    ''' {2} is the assignee list built in CreateAssignAbosFailedException.
    ''' </summary>
    Private Const C_WEBSERVICE_ASSIGN_ABOS_FAILED_MSG =
        "From the host '{0}' it was tried to assign an abo to the below listed Outlook distribution list. " &
        "If this was done with the Feature 'My Linked Tasks' of the Garvilix Client by using the command 'Assign to' in the context menu, then please check if the distribution list contains only valid users, clean the queue on the client and try again.{1}{1}" &
        "Outlook distribution list:{1}{2}"

    Private Const SQL_TASK_UPDATES_ROWS_READ As String =
        "SELECT * FROM ImportFromCATS WHERE (ProjectUID = '{0}') AND (ApprovalStatus <= 1) ORDER BY ProjectUID, TaskUID, WorkDate"

    ''' <summary>
    ''' Stamps the caller host name into the exception's Data dictionary before writing it to the
    ''' shared trace log, so each logged error shows which machine made the request. The reverse DNS
    ''' lookup happens at log time.
    ''' </summary>
    Private Sub LogException(ex As Exception)
        ex.Data.Item("CallerHostName") = GetCallerHostName()
        _traceLog.Error(ex)
    End Sub

    Private Sub LogWarning(message As String)
        _traceLog.Warning(message)
    End Sub

#End Region

#Region " Haupt - Shared Properties / Methoden / Funktionen "

    ''' <summary>
    ''' Reads the server settings
    ''' </summary>
    Private ReadOnly Property ServerSettings As ConfigData.ConfigRow
        Get
            ' Each read goes through GetHscInstance, so reading settings after DisposeHSC
            ' recreates the instance. The row returned belongs to that instance.
            Dim hsc = GetHscInstance()
            Return hsc.ServerSettings
        End Get
    End Property


#End Region

#Region " Componentes & Clases "

    ''' <summary>
    ''' Runs the designer setup and then the shared logging setup. A failure here is logged rather
    ''' than thrown, so the web service instance is still created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            'This call is required by the Web Services Designer.
            Call InitializeComponent()

            Call InitializeGarvilixComponents()
        Catch ex As Exception
            LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Created on first use by GetHscInstance and cleared by DisposeHSC. Many web methods release
    ''' it in Finally, so it does not outlive their request.
    ''' </summary>
    Private _hsc As HSC
    Private _helper As Helper
    ''' <summary>
    ''' Built lazily by GetSQLData from the server database connection string and the configured
    ''' command timeout. SendActionsToClient and SetActionDone dispose and clear it when they
    ''' finish.
    ''' </summary>
    Private _sqldata As SQLHelper

    ''' <summary>
    ''' Shared by all instances: the first instance creates it and every later one reuses it. Each
    ''' constructor still calls Init on it again with the log level read at that time.
    ''' </summary>
    Private Shared _traceLog As ITraceLog

    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Web Services Designer
    ' It can be modified using the Web Services Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        'CODEGEN: This procedure is required by the Web Services Designer
        'Do not modify it using the code editor.
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing"></param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Standard dispose pattern: the designer components are released only on an explicit
        ' Dispose, not from a finalizer, and the base class is disposed in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Instanz Handling "
    ''' <summary>
    ''' Order matters. The trace log must exist before the helper because the helper is constructed
    ''' with it, and the helper must exist before Init because the log level comes from it.
    ''' </summary>
    Private Sub InitializeGarvilixComponents()
        If _traceLog Is Nothing Then
            _traceLog = New TraceLog(Caller.WebService)
        End If
        If _helper Is Nothing Then
            _helper = New Helper(_traceLog)
        End If

        Call _traceLog.Init(True, _helper.GetLogLevel)

    End Sub

    ''' <summary>
    ''' The first call in a request builds the instance with the helper and the shared trace log.
    ''' Later calls return the same object until DisposeHSC clears the field.
    ''' </summary>
    Private Function GetHscInstance() As HSC
        If _hsc Is Nothing Then
            _hsc = New HSC(Caller.WebService, _helper, _traceLog)
        End If
        Return _hsc
    End Function

    ''' <summary>
    ''' Disposes the instance and clears the field. When no instance exists it only resets the field
    ''' to Nothing, so Finally blocks can call it unconditionally.
    ''' </summary>
    Private Sub DisposeHSC()
        If _hsc IsNot Nothing Then
            _hsc.Dispose()
        End If
        _hsc = Nothing
    End Sub

    ''' <summary>
    ''' Reading ServerSettings here creates the HSC instance if needed, so the command timeout comes
    ''' from the current settings row.
    ''' </summary>
    Private Function GetSQLData() As SQLHelper
        If _sqldata Is Nothing Then
            _sqldata = New SQLHelper(_helper.GetConnectionStringGarvilixServerDB, ServerSettings.CommandTimeout)
        End If
        Return _sqldata
    End Function

#End Region

#End Region

#Region "Exceptions"

    ''' <summary>
    ''' Exception type that carries only a message. It adds nothing to the base Exception
    ''' constructor.
    ''' </summary>
    Public Class HSCException
        Inherits Exception

        Public Sub New(msg As String)
            MyBase.New(msg)

        End Sub

    End Class
#End Region

#Region " WebServices "

    ''' <summary>
    ''' Older-client form of ReadyToReceiveChanges, called with an empty Windows account. It maps
    ''' the integer code to True only for 0 or 10, so any version offset or other code yields False.
    ''' For example, 10 returns True, while 410 returns False.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    <Obsolete()>
    Public Function ReadyToRecieveChanges(localUserprofileguidString As String, LastSyncDate As String) _
        As Boolean
        Dim result = ReadyToReceiveChanges(localUserprofileguidString, "", LastSyncDate)

        Return result = 0 Or result = 10
    End Function

    ''' <summary>
    ''' Returns a status code instead of throwing. The disabled-clients and read-only checks come
    ''' first and need only the settings. Otherwise an empty HDB version yields DBError, and any
    ''' other version returns the licensing result plus an optional version offset.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    Public Function ReadyToReceiveChanges(ByVal localUserprofileguidString As String,
                                          ByVal WindowsAccount As String,
                                          ByVal LastSyncDate As String) _
        As Integer
        If DisableClients() Then
            Return ReadyToReceiveChangesResult.ClientsDisabled
        ElseIf ServerSettings.ServerIsReadOnly Then
            Return ReadyToReceiveChangesResult.ServerIsReadOnly
        Else
            Try
                ' Testing prerequisites
                If GetHscInstance().GetHDBVersion() <> "" Then
                    Dim returnValue As Int32
                    returnValue = GetHscInstance().LicensingReadResult()
                    Dim DisableClientsOnlyVersionAndBelow = ServerSettings.DisableClientsOnlyVersionAndBelow
                    ' The offset is (DisableClientsOnlyVersionAndBelow + 1) * 100, except when the
                    ' setting is 0 or 1, which add nothing. For example, licensing result 10 with
                    ' the setting 3 gives 10 + 400 = 410. With the setting -1 the offset is 0 *
                    ' 100 = 0, so 10 is returned.
                    Dim clientResult = returnValue +
                                   If(DisableClientsOnlyVersionAndBelow >= 0 AndAlso DisableClientsOnlyVersionAndBelow <= 1, 0,
                                      (ServerSettings.DisableClientsOnlyVersionAndBelow + 1) * 100)
                    Return clientResult
                Else
                    Return ReadyToReceiveChangesResult.DBError
                End If

            Catch exc As Exception
                ' The profile and account go into the exception data so the log shows whose
                ' request failed. The caller only receives the Exception code.
                exc.Data("UserProfileGuid") = localUserprofileguidString
                exc.Data("WindowsAccount") = WindowsAccount
                LogException(exc)
                Return ReadyToReceiveChangesResult.Exception
            Finally
                ' Runs on every path through the Try, including the early returns inside it.
                DisposeHSC()
            End Try
        End If
    End Function

    'receive hdb version
    <System.Web.Services.WebMethod()>
    Public Function HDBVersion() As String
        ' On any failure the fixed string "1.2" is returned, so a failed read reaches the caller
        ' as that version.
        Try
            Return GetHscInstance().GetHDBVersion()
        Catch ex As Exception
            LogException(ex)
            Return "1.2" 'HSC support starts at 1.2 and does not have a version yet
        Finally
            DisposeHSC()
        End Try

    End Function


    ''' <summary>
    ''' Reports ImageRuntimeVersion, the runtime version string recorded in the metadata of the
    ''' assembly that contains this class, not a version number of the service itself. Returns
    ''' Nothing after logging on failure.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    Public Function Version() As String
        Try

            Dim dll As System.Reflection.Assembly
            dll = System.Reflection.Assembly.GetAssembly([GetType]())

            ' Assigning to the function name sets the return value.
            Version = dll.ImageRuntimeVersion
        Catch ex As Exception
            LogException(ex)
            Return Nothing
        End Try
    End Function

#Region "Hydra-Client"
    ''' <summary>
    ''' Deprecated functions - checks if HydraClient (physical Version <=1.0) uses the webservice
    ''' </summary>
    ''' <param name="localSettings"></param>
    Private Function IsHydraClient(ByVal localSettings As ClientConfiguration.ClientConfigurationRow) As Boolean
        'this column is empty only for hydra clients
        Try
            If localSettings.IsSendChangesToServerNull Then
                Return True
            End If
        Catch
            Return True
        End Try
        Return False
    End Function
#End Region

#Region "Xenia - Client"
    ''' <summary>
    ''' Returns True when the SendUpdate column of the uploaded row is null, and also when the null
    ''' check itself throws. Only a present, non-null value yields False.
    ''' </summary>
    Private Function IsXeniaClient(ByVal localSettings As ClientConfiguration.ClientConfigurationRow) As Boolean
        Try
            If localSettings.IsSendUpdateNull Then
                Return True
            End If
        Catch
            Return True
        End Try
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Reads the flag through ServerSettings, which creates the HSC instance if none exists.
    ''' </summary>
    Private Function DisableClients() As Boolean
        DisableClients = ServerSettings.DisableClients
    End Function

    <System.Web.Services.WebMethod()>
    Public Function AddressOfProjectServer() As String
        ' Returns the PWA URL held by the HSC instance, or Nothing after logging if it cannot be
        ' read. The instance is released in either case.
        Try
            Dim pwaUrl$ = GetHscInstance().GetPwaUrl
            Return pwaUrl
        Catch ex As Exception
            LogException(ex)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetBodyLayout() As String
        ' The settings getters from here on read through GetHscInstance and do not call
        ' DisposeHSC. An exception in them reaches the client as a SOAP fault.
        Return GetHscInstance.ServerSettings.BodyLayoutFor
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetWriteBackEnabled() As Boolean
        Return GetHscInstance.ServerSettings.WriteBack
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetAbsenceProjectNameFilter() As String
        Return GetHscInstance.ServerSettings.AbsenceFilterProjNameLike
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetUserGUID(winAccount As String) As System.Guid
        ' Returns whatever GUID the HSC lookup gives for the account. No user is created here,
        ' unlike the GetOrCreateUserGuid path in SetClientConfiguration.
        Dim userGuid = GetHscInstance.UserGuidReadByWinAccount(winAccount)
        Return userGuid
    End Function

    <System.Web.Services.WebMethod()>
    Public Function SetClientConfiguration(ByVal configData As ClientConfiguration) As Boolean
        ' Only the first row of the uploaded table is used. The flow resolves or creates the user
        ' for that row's account and stamps the GUID into the row. When IsXeniaClient is False, it
        ' also validates the row and stores it as user settings.
        If DisableClients() Then
            Return False ' will never exist. DisableClients prevents an login, so that the client is sleeping.
        Else
            Dim windowsAccount$ = ""
            Try
                ' Evaluated before the row is modified, so the client type depends only on what
                ' the client sent.
                Dim bIsXeniaClient As Boolean = IsXeniaClient(configData._ClientConfiguration(0))
                windowsAccount = configData._ClientConfiguration(0).WindowsAccount

                'Benutzer anlegen wenn er noch nicht existiert bzw UserGuid ermitteln
                Dim userGuid As Guid = GetHscInstance.GetOrCreateUserGuid(windowsAccount,
                                                                          ServerSettings.
                                                                              UserManagementClientUserCreationEnabled,
                                                                          Nothing)
                ' An empty GUID means the account is unknown and was not created. The upload is
                ' refused with False after a warning.
                If userGuid = Guid.Empty Then
                    LogWarning(
                        "UserManagementClientUserCreation is false. No new Garvilix user will be created automatically for " &
                        windowsAccount)
                    Return False
                End If
                configData._ClientConfiguration(0).UserGUID = userGuid

                ' For rows that IsXeniaClient flags, nothing is stored, yet the method still
                ' returns True.
                If Not bIsXeniaClient Then
                    'this code exists if the global settings of Hydra-Clients (physical Version <=1.0) or of clients with Xenia profile are uploaded 
                    If CType(configData._ClientConfiguration, DataTable).Columns.Contains("OutlookProfile") Then
                        CType(configData._ClientConfiguration, DataTable).Columns.Remove("OutlookProfile")
                    End If

                    'read global settings
                    Dim clienttable As New ClientConfiguration.ClientConfigurationDataTable

                    CType(configData._ClientConfiguration, DataTable).TableName = "UserClientSettings"
                    ' The merge copies the uploaded row into a new typed table, with
                    ' preserveChanges set to True. MissingSchemaAction.Add adds any extra uploaded
                    ' columns instead of failing. The first merged row is then validated and
                    ' saved.
                    CType(clienttable, DataTable).Merge(configData._ClientConfiguration, True,
                                                        MissingSchemaAction.Add)

                    ' Validation runs first. If it throws, the update is skipped and the catch
                    ' returns False.
                    GetHscInstance().IHDA.UserSettingsValidate(clienttable(0))
                    GetHscInstance().IHDA.UserSettingsUpdate2(clienttable(0))
                End If

                Return True
            Catch exc As Exception
                exc.Data("WindowsAccount") = windowsAccount
                LogException(exc)
                Return False
            Finally
                DisposeHSC()
            End Try
        End If
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetClientConfiguration(windowsAccount As String) As ClientConfiguration
        ' Returns the settings dataset for the account, or Nothing after logging on any failure.
        ' The HSC instance is released either way.
        Try
            Dim clienttable = GetHscInstance.UserSettingsRead(windowsAccount)
            Return clienttable
        Catch exc As Exception
            exc.Data("WindowsAccount") = windowsAccount
            LogException(exc)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    ''' <summary>
    ''' creates users with link to AD
    ''' </summary>
    ''' <param name="userInfos">Windows account and optional display name</param>
    Private Sub UsersCreateWithSettings(userInfos As IEnumerable(Of KeyValuePair(Of String, String)))
        ' Loads the user configuration once, adds every account not yet present together with its
        ' display name, and saves only if at least one was added. For example, three accounts of
        ' which one is new give one AddUser and one Save, and none new gives no Save. Errors are
        ' logged here and rethrown to TryAssignAbos.
        Try
            Dim userMgmt As New UserManagement(_traceLog, GetHscInstance.ServerSettings)
            userMgmt.Initialize()
            Dim changed = False
            For Each userInfo In userInfos
                Dim windowsAccount = userInfo.Key
                Dim displayName = userInfo.Value
                If Not userMgmt.Contains(windowsAccount) Then
                    userMgmt.AddUser(windowsAccount, displayName)
                    changed = True
                End If
            Next
            If changed Then userMgmt.Save()
        Catch ex As Exception
            LogException(ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' create user if it does not exist, config file is read and rewritten only if something changes.
    ''' </summary>
    ''' <param name="windowsAccount"></param>
    ''' <param name="displayName"></param>
    Public Sub UserCreateWithSettings(windowsAccount As String, displayName As String)
        ' Same steps as UsersCreateWithSettings for a single account. Errors are logged and then
        ' rethrown unchanged to the caller.
        Try
            Dim userMgmt As New UserManagement(_traceLog, GetHscInstance.ServerSettings)
            userMgmt.Initialize()
            Dim changed = False
            If Not userMgmt.Contains(windowsAccount) Then
                userMgmt.AddUser(windowsAccount, displayName)
                changed = True
            End If
            If changed Then userMgmt.Save()
        Catch ex As Exception
            LogException(ex)
            Throw
        End Try
    End Sub

    <System.Web.Services.WebMethod()>
    Public Function ServerSettingsRead() As List(Of ServerSetting)
        ' Builds a fixed list of exactly two name/value pairs, Category and BodyLayoutFor, both
        ' taken from the current settings row.
        Return New List(Of ServerSetting) From {
                   New ServerSetting With {.Name = "Category", .Value = ServerSettings.Category},
                   New ServerSetting With {.Name = "BodyLayoutFor", .Value = ServerSettings.BodyLayoutFor}}
    End Function

    ''' <summary>
    ''' The web method stays callable but only answers with HTTP status 410 Gone. The enable
    ''' argument is ignored.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    <Obsolete("This method is deprecated and has been disabled.")>
    Public Sub EnableWriteBack(ByVal enable As Boolean)
        'No longer supported.
        Me.Context.Response.StatusCode = 410
    End Sub


#Region "AssignAbos"

    ''' <summary>
    ''' Assign abos to users
    ''' </summary>
    ''' <param name="dsRequest"></param>
    ''' <remarks>
    ''' needed members of dsRequest:
    ''' Assignees with Identifier, NameHint and Name
    ''' AboGuids
    ''' </remarks>
    <System.Web.Services.WebMethod()>
    Public Sub AssignAbos(dsRequest As datasetAboRequest)
        ' Any failure is replaced by an exception whose message lists the assignees and the caller
        ' host, with the original as InnerException. That wrapped exception is logged and then
        ' thrown to the client.
        Try
            TryAssignAbos(dsRequest)
        Catch ex As Exception
            Dim failedException = CreateAssignAbosFailedException(dsRequest, ex)
            LogException(failedException)
            Throw failedException
        End Try
    End Sub

    ''' <summary>
    ''' Order matters. Names are resolved to accounts first. Missing users are created next, so the
    ''' per-user GUID lookups in AssignAbosToUsers can find them. Only then are the abos copied.
    ''' </summary>
    Private Sub TryAssignAbos(dsRequest As datasetAboRequest)
        Dim request = CreateAssignAboRequest(dsRequest)
        Dim userInfos = WindowsAccountReadByDestinguishedName(request)
        UsersCreateWithSettings(userInfos)
        AssignAbosToUsers(request.AboGuids, userInfos)
    End Sub

    ''' <summary>
    ''' Each assignee adds one "-&gt; Name" line, and the list ends with a blank line. With a null
    ''' request the list is empty, but the message is still built around it.
    ''' </summary>
    Private Function CreateAssignAbosFailedException(dsRequest As datasetAboRequest, ex As Exception) As Exception
        Dim sb = New StringBuilder
        If dsRequest IsNot Nothing Then
            For Each assigneeRow As datasetAboRequest.AssigneesRow In dsRequest.Assignees.Rows
                sb.AppendFormat("-> {0}{1}", assigneeRow.Name, Environment.NewLine)
            Next
        End If
        sb.AppendLine()
        Dim message As String = String.Format(C_WEBSERVICE_ASSIGN_ABOS_FAILED_MSG, GetCallerHostName(),
                                              Environment.NewLine, sb.ToString)
        Dim failedException As New Exception(message, ex)
        Return failedException
    End Function

    ''' <summary>
    ''' Abos form the outer loop and users the inner one, and each pair adds one copy for that user,
    ''' so 2 abos and 3 users make 6 AboAddAsCopy calls. An abo GUID with no row stops the whole
    ''' loop with an exception, and copies already added for earlier abos remain.
    ''' </summary>
    Private Sub AssignAbosToUsers(aboGuids As List(Of Guid), userInfos As IEnumerable(Of KeyValuePair(Of String, String)))
        For Each aboGuid In aboGuids
            Dim abo As datasetAbos = GetHscInstance.AboRead(aboGuid)
            If abo.Abos.Rows.Count = 0 Then
                Throw New Exception("Abo with AboGuid " & aboGuid.ToString & " not found")
            End If
            For Each userInfo As KeyValuePair(Of String, String) In userInfos
                ' The user GUID is looked up by account again for every abo. This relies on the
                ' accounts that UsersCreateWithSettings has just created.
                Dim userGuid As Guid = GetHscInstance.UserGuidReadByWinAccount(userInfo.Key)
                GetHscInstance.AboAddAsCopy(abo, userGuid)
            Next
        Next
    End Sub

    ''' <summary>
    ''' creates an AssignAboRequest from the dsRequest
    ''' </summary>
    ''' <param name="dsRequest"></param>
    Private Function CreateAssignAboRequest(dsRequest As datasetAboRequest) As AssignAboRequest
        ' Copies the typed dataset into plain lists. Going through ToString lets the Guid
        ' constructor accept the value whatever its stored type, as long as its text is a valid
        ' GUID; otherwise the constructor throws. NameHint is cast to the enum, so only its
        ' numeric value matters.
        Dim request = New AssignAboRequest
        request.AboGuids = New List(Of Guid)
        request.Assignees = New List(Of Assignee)
        For Each aboGuidRow As datasetAboRequest.AboGuidsRow In dsRequest.AboGuids.Rows
            request.AboGuids.Add(New Guid(aboGuidRow.AboGuid.ToString))
        Next
        For Each assigneeRow As datasetAboRequest.AssigneesRow In dsRequest.Assignees.Rows
            Dim newAssignee = New Assignee
            newAssignee.Name = assigneeRow.Name
            newAssignee.NameHint = CType(assigneeRow.NameHint, NameHint)
            request.Assignees.Add(newAssignee)
        Next
        Return request
    End Function


    ''' <summary>
    ''' Names hinted as LegacyExchangeDistinguishedName are first resolved to accounts, while names
    ''' hinted as WindowsAccount are taken as they are. Union merges both lists and drops duplicate
    ''' strings, and assignees with any other hint are ignored. The combined list is then resolved
    ''' to pairs whose key is the account and whose value is the display name, as
    ''' UsersCreateWithSettings reads them.
    ''' </summary>
    Private Function WindowsAccountReadByDestinguishedName(request As AssignAboRequest) As IEnumerable(Of KeyValuePair(Of String, String))
        ' The directory layer is built from the configured domain controller and TLS setting. It
        ' is disposed when the Using block exits, after the return value has been computed.
        Using adLayerInstance = New ADLayer(ServerSettings, ServerSettings.ActiveDirectoryDomainController, ServerSettings.UseTlsForActiveDirectoryAccess)
            Return adLayerInstance.ResolveDisplaynames(
                adLayerInstance.ResolveExchangeDistinguishedNames(
                    From name
                        In request.Assignees
                    Where name.NameHint = NameHint.LegacyExchangeDistinguishedName
                    Select name.Name).Union(
                    From name
                        In request.Assignees
                    Where name.NameHint = NameHint.WindowsAccount
                    Select name.Name))
        End Using
    End Function


#End Region

    <System.Web.Services.WebMethod()>
    Public Function SubscribeAssignments(ByVal windowsAccount As String, wassnIds As String) As String
        ' Errors come back as the return value: the exception message replaces the normal result,
        ' so callers must inspect the string. A missing or blank account and an Error license
        ' state both become such messages.
        Try
            If windowsAccount Is Nothing OrElse windowsAccount.Trim = "" Then
                Throw New Exception(
                    "Username was not transferred, please check registration of client components")
            Else
                ' Only ExpireState.Error blocks the call; every other license state proceeds to
                ' AbosAdd.
                If GetHscInstance.LicensingReadState = ExpireState.Error Then
                    Throw New Exception(C_EXPIRED_MSG)
                Else
                    Return GetHscInstance.AbosAdd(windowsAccount, wassnIds)
                End If
            End If
        Catch exc As Exception
            exc.Data("WindowsAccount") = windowsAccount
            LogException(exc)
            Return exc.Message
        Finally
            DisposeHSC()
        End Try
    End Function

    ''' <summary>
    ''' Creates subscriptions for all specified taskGuids and the specified windows account
    ''' </summary>
    ''' <param name="windowsAccount">windows account of the user</param>
    ''' <param name="projGuid">project guid</param>
    ''' <param name="taskGuids">array of task guids</param>
    <System.Web.Services.WebMethod()>
    Public Sub SubscribeTasks2(ByVal windowsAccount As String, emailAddress As String, ByVal projGuid As Guid, ByVal taskGuids As Guid())
        ' A separate log4net file is created for each call to record the parameters and each step.
        ' If creating it fails, the logger is Nothing and those messages are skipped.
        Dim logger As log4net.ILog = CreateLogger("SubscribeTasks2")
        LogMessageWithLog4Net(
            String.Format("SubscribeTasks2, Parameters: WindowsAccount='{0}', emailAddress={1} projGuid='{2}', Number of Task Guids: {3}",
                          windowsAccount, emailAddress, projGuid, taskGuids.Count), logger)

        Try
            ' Strips a claims prefix up to the first "|", so the lookup and user creation below
            ' use the bare account.
            windowsAccount = ClaimsRemovePrefix(windowsAccount)
            LogMessageWithLog4Net("Windows Account without Claims: " & windowsAccount, logger)

            ' A single row object is created once and filled again for each task, with a new
            ' AboGUID each time, before it is checked and passed to AboAdd.
            Dim _ds As New datasetAbos
            Dim _t As datasetAbos.AbosDataTable = _ds.Abos

            Dim abo As datasetAbos.AbosRow = _t.NewAbosRow

            ' The user is resolved once for all tasks, with creation enabled and the e-mail
            ' address passed along.
            Dim userGuid As Guid = GetHscInstance.GetOrCreateUserGuid(windowsAccount, True, emailAddress)
            LogMessageWithLog4Net("Garvilix User Guid: " & userGuid.ToString, logger)

            For Each taskGuid In taskGuids
                abo.ProjGUID = projGuid
                abo.TaskGUID = taskGuid
                abo.UserGUID = userGuid

                If Not abo Is Nothing Then

                    LogMessageWithLog4Net("Create Abo for task: " & taskGuid.ToString, logger)

                    abo.AboGUID = System.Guid.NewGuid
                    abo.SubscribedOn = Now
                    ' A new subscription starts as not unlinked and with no update pending. Both
                    ' dates are set to the current time and WassnId to -1.
                    abo.ManualUnlinked = 0
                    abo.UpdateNeeded = False
                    abo.StartDate = DateTime.Now
                    abo.EndDate = DateTime.Now
                    abo.WassnId = -1

                    ' Duplicate check by user and task GUID: when a subscription already exists,
                    ' it is only logged and no second one is added.
                    If (AboForThisUserAndTaskAlreadyExists(abo)) Then
                        LogMessageWithLog4Net("Abo for this task already exists for this user.", logger)
                    Else
                        GetHscInstance.AboAdd(abo)
                    End If
                End If
            Next
        Catch ex As Exception
            LogMessageWithLog4Net(ex.Message, logger)
            LogException(ex)
            ' The original exception is kept as InnerException, and the message names the project,
            ' the tasks and the account.
            Throw New Exception(
                "Subscription for project " & projGuid.ToString & " and task" & taskGuids.ToString & " for user " &
                windowsAccount & " failed", ex)
        End Try
    End Sub

    <System.Web.Services.WebMethod()>
    Public Sub SubscribeTasksForMultipleUsers(ByVal windowsAccounts As String(), emailAddresses As String(),
                                              ByVal projGuid As Guid, ByVal taskGuids As Guid())
        Dim logger As log4net.ILog = CreateLogger("SubscribeTasksForMultipleUsers")
        LogMessageWithLog4Net(
            String.Format(
                "SubscribeTasksForMultipleUsers, Parameters: NumberOfWindowsAccounts='{0}', NumberOfEmailAddresses='{1}', projGuid='{2}', Number of Task Guids: {3}",
                windowsAccounts.Length, emailAddresses.Length, projGuid, taskGuids.Count), logger)
        ' Tasks form the outer loop and accounts the inner one, so 2 tasks and 3 accounts mean 6
        ' existence checks and up to 6 new subscriptions. The first failure stops the rest and is
        ' rethrown wrapped.
        Try
            For Each taskGuid In taskGuids
                LogMessageWithLog4Net(String.Format("Creating abos for Task: {0}", taskGuid), logger)
                CreateAbosForUsers(taskGuid, projGuid, windowsAccounts, emailAddresses, logger)
            Next
        Catch ex As Exception
            LogMessageWithLog4Net(ex.Message, logger)
            LogException(ex)
            Throw New Exception("Subscription for project " & projGuid.ToString & " failed", ex)
        End Try
    End Sub

    Private Sub CreateAbosForUsers(taskGuid As Guid, projGuid As Guid, windowsAccounts As String(),
                                   emailAddresses As String(),
                                   logger As log4net.ILog)
        ' One template row per task holds the shared fields. The placeholder Guid.Empty and the
        ' AboGUID are overwritten for each account in CreateAboForUser before the row is stored.
        Dim _ds As New datasetAbos
        Dim _t As datasetAbos.AbosDataTable = _ds.Abos

        Dim abo As datasetAbos.AbosRow = _t.NewAbosRow

        abo.ProjGUID = projGuid
        abo.TaskGUID = taskGuid
        abo.SubscribedOn = Now
        abo.ManualUnlinked = 0
        abo.UpdateNeeded = False
        abo.UserGUID = Guid.Empty
        abo.StartDate = DateTime.Now
        abo.EndDate = DateTime.Now
        abo.WassnId = -1
        ' Accounts and addresses are paired by index, so emailAddresses needs at least as many
        ' entries as windowsAccounts. A shorter array throws IndexOutOfRangeException, which
        ' reaches the wrapping catch in SubscribeTasksForMultipleUsers.
        For i = 0 To windowsAccounts.Length - 1
            CreateAboForUser(logger, abo, windowsAccounts(i), emailAddresses(i))
        Next
    End Sub

    Private Sub CreateAboForUser(logger As log4net.ILog, ByRef abo As datasetAbos.AbosRow, ByRef windowsAccount As String, ByRef emailAddress As String)
        ' windowsAccount is ByRef and receives an array element, so the stripped account is also
        ' written back into the caller's array.
        windowsAccount = ClaimsRemovePrefix(windowsAccount)
        LogMessageWithLog4Net("    WindowsAccount: " & windowsAccount, logger)
        LogMessageWithLog4Net("    Email: " & emailAddress, logger)
        Dim userGuid As Guid = GetHscInstance.GetOrCreateUserGuid(windowsAccount, True, emailAddress)
        abo.UserGUID = userGuid
        abo.AboGUID = System.Guid.NewGuid
        If (AboForThisUserAndTaskAlreadyExists(abo)) Then
            LogMessageWithLog4Net("Abo for this task already exists for this user.", logger)
        Else
            GetHscInstance.AboAdd(abo)
            LogMessageWithLog4Net("    Abo created.", logger)
        End If
    End Sub

    Private Function AboForThisUserAndTaskAlreadyExists(abo As datasetAbos.AbosRow) As Boolean

        ' Builds a row filter on the user GUID and the task GUID. A Nothing result and an empty
        ' Abos table both mean that no subscription exists.
        Dim ds = GetHscInstance.AbosRead(String.Format("Abos.UserGUID='{0}' and TaskGuid='{1}'",
                                                       abo.UserGUID, abo.TaskGUID))
        If ds IsNot Nothing AndAlso ds.Abos.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function CreateLogger(name As String) As log4net.ILog
        Try
            Dim logName As String = String.Empty
            ' For example, the name "Test" gives ".\Log\Test_", then the timestamp in
            ' yyyy-MM-dd__HH-mm-ss form, an underscore, a new GUID and ".txt". The GUID keeps two
            ' calls in the same second apart.
            logName = String.Format("{0}{1}_{2}_{3}.txt", ".\Log\", name,
                                    DateTime.Now.ToString("yyyy-MM-dd__HH-mm-ss"), Guid.NewGuid)
            ' The name is placed in a global log4net property before the XML configuration is
            ' reloaded, so a configuration that refers to LogFileNameProperty picks it up. The
            ' property is process-wide, not per request.
            log4net.GlobalContext.Properties("LogFileNameProperty") = logName

            log4net.Config.XmlConfigurator.Configure()
            Dim logger As log4net.ILog =
                    log4net.LogManager.GetLogger(name)

            Return logger
        Catch ex As Exception

            ' Any failure yields Nothing instead of an exception, so logging setup cannot
            ' interrupt the web method. LogMessageWithLog4Net skips a Nothing logger.
            Return Nothing
        End Try
    End Function

    Private Sub LogMessageWithLog4Net(message As String, logger As log4net.ILog)
        If logger IsNot Nothing Then
            logger.Info(message)
        End If
    End Sub

    Private Function EscapeFilterValue(value As String) As String
        ' Doubles single quotes so the value can sit inside a quoted filter literal; for example,
        ' it's becomes it''s. Nothing becomes an empty string.
        Return If(value, String.Empty).Replace("'", "''")
    End Function


    <System.Web.Services.WebMethod()>
    Public Function GetSubscriptionInfos(windowsAccount As String) As DataSet
        Try

            ' With AbsenceTaskSendOnly set, only subscriptions whose project name contains
            ' AbsenceFilterProjNameLike are returned. Otherwise all subscriptions of the account
            ' are read.
            If ServerSettings.AbsenceTaskSendOnly Then
                Dim filter As String = String.Format("(Users.WindowsAccount = N'{0}') AND (Abos.ProjectName like N'%{1}%')",
                                                     EscapeFilterValue(windowsAccount), ServerSettings.AbsenceFilterProjNameLike)
                Return GetHscInstance.AbosRead(filter)
            Else
                Return GetHscInstance.AbosReadByWindowsAccount(windowsAccount)
            End If

        Catch ex As Exception
            ex.Data("WindowsAccount") = windowsAccount
            LogException(ex)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetSubscriptionInfosProject(windowsAccount As String, project As String) As DataSet
        Try
            ' Both branches filter on the account and on a project name substring. The
            ' absence-only branch adds a second substring condition from the absence filter, so a
            ' row must contain both strings.
            If ServerSettings.AbsenceTaskSendOnly Then
                Dim filter As String =
                        String.Format(
                            "(Users.WindowsAccount = N'{0}') AND (Abos.ProjectName like N'%{1}%') AND (Abos.ProjectName like N'%{2}%')",
                            EscapeFilterValue(windowsAccount), ServerSettings.AbsenceFilterProjNameLike, EscapeFilterValue(project))
                Return GetHscInstance.AbosRead(filter)
            Else
                Dim filter As String =
                        String.Format("(Users.WindowsAccount = N'{0}') AND (Abos.ProjectName like N'%{1}%')",
                                      EscapeFilterValue(windowsAccount), EscapeFilterValue(project))
                Return GetHscInstance.AbosRead(filter)
            End If
        Catch ex As Exception
            ex.Data("WindowsAccount") = windowsAccount
            ex.Data("Project") = project
            LogException(ex)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetSubscriptionInfosRange(windowsAccount As String, startDate As DateTime, endDate As DateTime) _
        As DataSet
        Try
            ' The three OR groups select subscriptions that start inside the range, end inside it,
            ' or span it. For example, with a range from day 10 to day 20, a subscription from day
            ' 5 to day 25 matches the third group, one from day 15 to day 30 matches the first,
            ' and one from day 5 to day 8 matches none. The bounds are passed as yyyy-MM-dd, so
            ' their time of day is dropped.
            If ServerSettings.AbsenceTaskSendOnly Then
                Dim filter As String = String.Format("(Users.WindowsAccount = N'{0}') AND (Abos.ProjectName like N'%{1}%') AND
                                        (((Abos.StartDate >= '{2}') AND (Abos.StartDate <= '{3}')) OR
                                        ((Abos.EndDate >= '{2}') AND (Abos.EndDate <= '{3}')) OR
                                        ((Abos.StartDate <= '{2}') AND (Abos.EndDate >= '{3}')))",
                                                     EscapeFilterValue(windowsAccount), ServerSettings.AbsenceFilterProjNameLike,
                                                     startDate.ToString("yyyy-MM-dd"),
                                                     endDate.ToString("yyyy-MM-dd"))

                Return GetHscInstance.AbosRead(filter)
            Else
                Dim filter As String =
                        String.Format("(Users.WindowsAccount = N'{0}') AND
                                        (((Abos.StartDate >= '{1}') AND (Abos.StartDate <= '{2}')) OR
                                        ((Abos.EndDate >= '{1}') AND (Abos.EndDate <= '{2}')) OR
                                        ((Abos.StartDate <= '{1}') AND (Abos.EndDate >= '{2}')))", EscapeFilterValue(windowsAccount),
                                      startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))
                Return GetHscInstance.AbosRead(filter)
            End If
        Catch ex As Exception
            ex.Data("WindowsAccount") = windowsAccount
            ex.Data("StartDate") = startDate.ToString("yyyy-MM-dd")
            ex.Data("EndDate") = endDate.ToString("yyyy-MM-dd")
            LogException(ex)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Function GetSubscriptionInfosProjectRange(windowsAccount As String, project As String,
                                                     startDate As DateTime,
                                                     endDate As DateTime) As DataSet
        Try
            ' Applies the same overlap test as GetSubscriptionInfosRange, combined with the
            ' project name condition and, when AbsenceTaskSendOnly is set, with the absence filter
            ' too.
            If ServerSettings.AbsenceTaskSendOnly Then
                Dim filter As String = String.Format("(Users.WindowsAccount = N'{0}') AND (Abos.ProjectName like N'%{1}%') AND (Abos.ProjectName like N'%{2}%') AND
                                        (((Abos.StartDate >= '{3}') AND (Abos.StartDate <= '{4}')) OR
                                        ((Abos.EndDate >= '{3}') AND (Abos.EndDate <= '{4}')) OR
                                        ((Abos.StartDate <= '{3}') AND (Abos.EndDate >= '{4}')))",
                                                     EscapeFilterValue(windowsAccount), ServerSettings.AbsenceFilterProjNameLike,
                                                     EscapeFilterValue(project),
                                                     startDate.ToString("yyyy-MM-dd"),
                                                     endDate.ToString("yyyy-MM-dd"))
                Return GetHscInstance.AbosRead(filter)
            Else
                Dim filter As String =
                        String.Format("(Users.WindowsAccount = N'{0}') AND (Abos.ProjectName like N'%{1}%') AND
                                        (((Abos.StartDate >= '{2}') AND (Abos.StartDate <= '{3}')) OR
                                        ((Abos.EndDate >= '{2}') AND (Abos.EndDate <= '{3}')) OR
                                        ((Abos.StartDate <= '{2}') AND (Abos.EndDate >= '{3}')))", EscapeFilterValue(windowsAccount),
                                      EscapeFilterValue(project),
                                      startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))
                Return GetHscInstance.AbosRead(filter)
            End If

        Catch ex As Exception
            ex.Data("WindowsAccount") = windowsAccount
            ex.Data("StartDate") = startDate.ToString("yyyy-MM-dd")
            ex.Data("EndDate") = endDate.ToString("yyyy-MM-dd")
            LogException(ex)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Function CancelSubscription(windowsAccount As String, aboGuid As Guid) As Boolean
        ' Returns True only for CancelSubscriptionResult.OK; every other result maps to False.
        Dim result As CancelSubscriptionResult = CancelSubscription_by_AboGuid(windowsAccount, aboGuid)
        Return result = CancelSubscriptionResult.OK
    End Function

    <System.Web.Services.WebMethod()>
    Public Function CancelSubscription_by_AboGuid(windowsAccount As String, aboGuid As Guid) _
        As CancelSubscriptionResult
        Try
            ' The attempt is logged before cancelling, and the result of the HSC call is passed
            ' through unchanged.
            _traceLog.Information("User " & windowsAccount & " attempts to cancel subscription with aboGUID: " &
                                  aboGuid.ToString)
            Return GetHscInstance.CancelSubscriptionbyAboGuid(aboGuid, True)
        Catch exc As Exception
            exc.Data("WindowsAccount") = windowsAccount
            LogException(exc)
        Finally
            DisposeHSC()
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Function CancelSubscription_by_AppGuid(windowsAccount As String, appGuid As Guid) _
        As CancelSubscriptionResult
        Try
            ' Same flow as CancelSubscription_by_AboGuid, but keyed by the app GUID, which is also
            ' added to the exception data.
            _traceLog.Information("User " & windowsAccount & " attempts to cancel subscription with appGuid: " &
                                  appGuid.ToString)
            Return GetHscInstance.CancelSubscriptionbyAppGuid(appGuid, True)
        Catch exc As Exception
            exc.Data("WindowsAccount") = windowsAccount
            exc.Data("AppGuid") = appGuid
            LogException(exc)
        Finally
            DisposeHSC()
        End Try
    End Function


    <System.Web.Services.WebMethod()>
    Public Function ODBGetAppsbyWindowsAccount(ByVal windowsAccount As String) As datasetApps
        Try
            ' Order matters. The context is built from the user and the first settings row, the
            ' ESC is created with that context and then stored back into it, and only the complete
            ' context is passed to EscAppsReadAndManage.
            Dim hscInstance = GetHscInstance()
            Dim syncContext As IUserSynchronizationContext =
                    New UserSynchronizationContext With {.User = hscInstance.UserRead(windowsAccount), .UserSettings = hscInstance.UserSettingsRead(windowsAccount)._ClientConfiguration(0)}
            syncContext.Esc = hscInstance.CreateAndInitIESC(ServerSettings.AppPath, ESCType.Outlook, syncContext)
            Dim ds = hscInstance.EscAppsReadAndManage(syncContext, ItemType.App, Nothing)

            Return ds
        Catch exc As Exception
            exc.Data("WindowsAccount") = windowsAccount
            LogException(exc)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    ''' <summary>
    ''' Reads matching appointments for a project
    ''' </summary>
    ''' <param name="projectGuid"></param>
    ''' <remarks>Used to read matching Outlook items before slots are reserved. Will only return appointments if the project is not ancored yet. </remarks>
    <System.Web.Services.WebMethod()>
    Public Function GetAllAppointmentsOfProject(projectGuid As Guid) As ProjectAppointmentList
        Try
            Return GetHscInstance.GetAllAppointmentsOfProject(projectGuid)
        Catch exc As Exception
            exc.Data("projectGuid") = projectGuid
            LogException(exc)
            Return Nothing
        Finally
            DisposeHSC()
        End Try
    End Function

    ''' <summary>
    ''' Direkter Zugriff auf ODB/OpenActions
    ''' </summary>
    ''' <param name="localUserprofileguidString"></param>
    ''' <param name="LastSyncDate"></param>
    <System.Web.Services.WebMethod()>
    Public Function SendActionsToClient(windowsAccount As String, localUserprofileguidString As String, LastSyncDate As String) _
        As datasetOpenActions
        Try
            Dim ds As datasetOpenActions = New datasetOpenActions

            ' The profile string must be a valid GUID; otherwise the Guid constructor throws, the
            ' error is logged and Nothing is returned. The stored procedure receives the account
            ' and the profile GUID in that order and fills the typed dataset.
            Dim localUserprofileguid As Guid = New Guid(localUserprofileguidString)
            GetSQLData().GetDataSet("odb_GetOpenActions", CommandType.StoredProcedure,
                                    New Object() {windowsAccount, localUserprofileguid}, CType(ds, DataSet))

            Return ds
        Catch exc As Exception
            exc.Data("UserProfileGuid") = localUserprofileguidString
            exc.Data("WindowsAccount") = windowsAccount
            LogException(exc)
            Return Nothing
        Finally
            ' Only the SQL helper is released here. Clearing the field makes the next GetSQLData
            ' call build a new one.
            If _sqldata IsNot Nothing Then
                _sqldata.Dispose()
            End If
            _sqldata = Nothing
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Sub SetActionDone(ByVal actionGUIDstr As String, ByVal profileGuidstr As String)
        Try
            Dim actionGUID As Guid = New Guid(actionGUIDstr)
            Dim profileGuid As Guid = New Guid(profileGuidstr)
            ' For this one layout value, the procedure gets two extra parameters: the client
            ' address and the caller host name. Other layouts pass only the action GUID and the
            ' profile GUID.
            If ServerSettings.BodyLayoutFor = "Caldarex" Then
                Dim VisitorIPAddress As String
                ' When the forwarded header is present it is used as it stands, and it can hold a
                ' comma-separated list of addresses. The direct remote address is the fallback,
                ' and the fixed text comes last.
                VisitorIPAddress = System.Web.HttpContext.Current.Request.ServerVariables("HTTP_X_FORWARDED_FOR")
                If String.IsNullOrEmpty(VisitorIPAddress) Then
                    VisitorIPAddress = System.Web.HttpContext.Current.Request.ServerVariables("REMOTE_ADDR")
                End If
                If String.IsNullOrEmpty(VisitorIPAddress) Then
                    VisitorIPAddress = "No IP found"
                End If

                Dim thisComputerName As String
                thisComputerName = GetCallerHostName()
                GetSQLData().ExecuteNonQuery("odb_SetActionDone", CommandType.StoredProcedure,
                                             New Object() {actionGUID, profileGuid, VisitorIPAddress,
                                                           thisComputerName})
            Else
                GetSQLData().ExecuteNonQuery("odb_SetActionDone", CommandType.StoredProcedure,
                                             New Object() {actionGUID, profileGuid})
            End If
        Catch exc As Exception
            ' Errors are logged with the raw action and profile strings and are not rethrown, so
            ' the call completes normally for the client.
            exc.Data("UserProfileGuid") = profileGuidstr
            exc.Data("ActionGuid") = actionGUIDstr
            LogException(exc)
        Finally
            If _sqldata IsNot Nothing Then
                _sqldata.Dispose()
            End If
            _sqldata = Nothing
        End Try
    End Sub

    <System.Web.Services.WebMethod()>
    Public Function SendChangesToServer(ByVal localUserprofileguidString As String,
                                        ByVal dtsODBAppsChanges As datasetApps) _
        As Boolean
        Dim bChangesReceived As Boolean = False

        Dim esc As IESC

        ' Both arguments must be non-null; otherwise nothing is processed and False is returned.
        If localUserprofileguidString IsNot Nothing AndAlso dtsODBAppsChanges IsNot Nothing Then
            Try
                ' The ESC is created without a user context here, unlike in
                ' ODBGetAppsbyWindowsAccount.
                esc = GetHscInstance().CreateAndInitIESC(GetHscInstance().ServerSettings.AppPath,
                                                                ESCType.Outlook, Nothing)

                ' Each row is dispatched by the row state carried in the dataset: added rows are
                ' created, deleted rows are deleted and modified rows are updated, while unchanged
                ' rows are skipped. A failure midway leaves the earlier rows applied and returns
                ' False.
                For Each dr As datasetApps.AppsRow In dtsODBAppsChanges.Apps
                    Select Case dr.RowState
                        Case DataRowState.Added
                            esc.CreateItem(dr, False, ItemType.App)
                        Case DataRowState.Deleted
                            esc.DeleteItem(dr, False, ItemType.App)
                        Case DataRowState.Modified
                            esc.UpdateItem(dr, False, ItemType.App)
                    End Select
                Next

                bChangesReceived = True

            Catch exc As Exception
                exc.Data("UserProfileGuid") = localUserprofileguidString
                exc.Data("Action") = "Error while updating ODB_Apps"
                LogException(exc)
            End Try
        End If

        Return bChangesReceived
    End Function

    <System.Web.Services.WebMethod()>
    Public Sub MappingAdd(dtsMap As datasetMappings)
        Try
            ' Only the first mapping row is checked. An empty table throws when index 0 is read,
            ' and that error is logged and rethrown like the empty-GUID one.
            If dtsMap.Mappings(0).UserGUID.Equals(Guid.Empty) Then
                Throw New Exception("Creating mapping with empty UserGuid catched")
            Else
                GetHscInstance.MappingAdd(dtsMap)
            End If
        Catch exc As Exception
            LogException(exc)
            ' Throw without an argument rethrows the caught exception with its original stack
            ' trace.
            Throw
        End Try
    End Sub

    <System.Web.Services.WebMethod()>
    Public Function MappingRead(appGuid As Guid) As datasetMappings
        Try
            Return GetHscInstance.MappingRead(appGuid)
        Catch exc As Exception
            exc.Data("AppGuid") = appGuid
            LogException(exc)
            Throw
        End Try
    End Function

    <System.Web.Services.WebMethod()>
    Public Sub MappingUpdate(dtsMap As datasetMappings)
        Try
            ' Same first-row guard as MappingAdd, applied before an update.
            If dtsMap.Mappings(0).UserGUID.Equals(Guid.Empty) Then
                Throw New Exception("Updating mapping with empty UserGuid catched")
            Else
                GetHscInstance.MappingUpdate(dtsMap)
            End If
        Catch exc As Exception
            LogException(exc)
            Throw
        End Try
    End Sub

    <System.Web.Services.WebMethod()>
    <Obsolete()>
    Public Sub MappingDelete(appGuid As Guid)
        Try
            GetHscInstance().MappingDelete(appGuid)
        Catch exc As Exception
            exc.Data("AppGuid") = appGuid
            LogException(exc)
            Throw
        End Try
    End Sub

    <System.Web.Services.WebMethod()>
    Public Function Test() As String
        Dim logger As log4net.ILog = CreateLogger("Test")

        ' Resolves the caller's name by reverse DNS, logs it to a per-call log4net file and
        ' returns it inside a fixed sentence.
        Dim hostname As String = GetCallerHostName()
        LogMessageWithLog4Net("Test Method called, hostname = " & hostname, logger)
        Return String.Format("Caller's hostname: {0}", hostname)
    End Function

    Private Function GetCallerHostName() As String
        Try
            ' Performs a reverse DNS lookup of the client address. Any failure, including a
            ' missing HTTP context or an unresolvable address, returns "Unknown".
            Dim callerHostName As String = _
                System.Net.Dns.GetHostEntry(Web.HttpContext.Current.Request.UserHostAddress()).HostName

            Return callerHostName
        Catch
            Return "Unknown"
        End Try
    End Function

    Private Function Addbs(path As String) As String
        Return CStr(IIf(path.EndsWith("\"), path, path & "\"))
    End Function

    Private Function ClaimsRemovePrefix(windowsAccount As String) As String
        Dim resultAccount As String = windowsAccount
        Dim i = resultAccount.IndexOf("|")

        If i = -1 Then
            Return resultAccount
        Else
            resultAccount = resultAccount.Substring(i + 1)
            Return resultAccount
        End If
    End Function

#Region "Garvilix PSC - Project Status Reports and Project Check In Endpoints"

    ''' <summary>
    ''' Submits a Project Plan to the Project Service Center.
    ''' </summary>
    ''' <param name="prcState"></param>
    <System.Web.Services.WebMethod()>
    Public Sub PrC_SubmitProjectPlan(prcState As datasetPrC)
        ' Publishing is delegated to PublishProjectEvent, together with the submitted dataset and
        ' the current settings.
        Dim publishProjectPlanEvents As New PublishProjectEvent(prcState, ServerSettings)
        publishProjectPlanEvents.PublishProject()
    End Sub

    <System.Web.Services.WebMethod()>
    Public Sub PrC_DeleteProjectPlan(projectGuid As Guid)
        ' The PrC methods share one pattern: get a service from the factory with the shared trace
        ' log and the settings, run one operation, Commit, and then dispose the service through
        ' IDisposable.
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)

        prcService.DeleteProjectPlan(projectGuid)

        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' Returns all Projects the user has PrC privileges for
    ''' </summary>
    ''' <param name="userWindowsAccount">The current user's windows account name</param>
    ''' <returns>A filtered type of the projects table</returns>
    <System.Web.Services.WebMethod()>
    Public Function PrC_GetProjectsForUser(userWindowsAccount As String) As datasetPrC.ProjectsDataTable
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)
        Dim ents As IEnumerable(Of Garvilix.DBModelFramework.Projects) = prcService.GetProjects

        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()

        ' Each entity is copied field by field into a new typed row. The returned table holds one
        ' row per entity and is empty when the service returns none.
        Dim response As New datasetPrC.ProjectsDataTable
        For Each item As Garvilix.DBModelFramework.Projects In ents
            Dim newRow As datasetPrC.ProjectsRow = response.NewProjectsRow
            newRow.ProjectCustomFields = item.ProjectCustomFields
            newRow.ProjectFileLocation = item.ProjectFileLocation
            newRow.ProjectGUID = item.ProjectGUID
            newRow.ProjectInformation = item.ProjectInformation
            newRow.ProjectLastPublished = item.ProjectLastPublished
            newRow.ProjectLastPublishedBy = item.ProjectLastPublishedBy
            newRow.ProjectName = item.ProjectName
            newRow.ProjectNotes = item.ProjectNotes
            newRow.ProjectOwnerName = item.ProjectOwnerName
            newRow.ProjectOwnerWindowsAccount = item.ProjectOwnerWindowsAccount
            newRow.ProjectOwnerEmailAddress = item.ProjectOwnerEmailAddress

            response.AddProjectsRow(newRow)
        Next

        Return response
    End Function

    ''' <summary>
    ''' Checks the Projects table to verify if a project has been published in the Projects table
    ''' </summary>
    ''' <param name="projectGuid">The identifier of the project to check</param>
    <System.Web.Services.WebMethod()>
    Public Function PrC_IsProjectPublished(projectGuid As Guid) As Boolean
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)
        Dim response As Boolean = prcService.IsProjectPublished(projectGuid)

        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()

        Return response
    End Function

    <System.Web.Services.WebMethod()>
    Public Function PrC_GetEnvironmentType() As Integer
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)
        Dim response As Integer = prcService.GetEnvironmentType

        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()

        Return response
    End Function

    <System.Web.Services.WebMethod()>
    Public Function PrC_GetStatusUpdatesForProject(projectGuid As Guid, periodStart As DateTime, periodEnd As DateTime) _
        As datasetPrC.StatusingDataTable
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)
        Dim ents As IEnumerable(Of Garvilix.DBModelFramework.Statusing) = prcService.GetStatusUpdatesForProject(projectGuid, periodStart,
                                                                                       periodEnd)

        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()

        ' The same field-by-field copy as for projects. A column added to the entity or the table
        ' must be mapped here and in PrC_SubmitStatusUpdates, which maps the same fields in
        ' reverse.
        Dim response As New datasetPrC.StatusingDataTable
        For Each item As Garvilix.DBModelFramework.Statusing In ents
            Dim newRow As datasetPrC.StatusingRow = response.NewStatusingRow
            newRow.AboGuid = item.AboGuid
            newRow.AppEnd = item.AppEnd
            newRow.AppStart = item.AppStart
            newRow.AssignmentGuid = item.AssignmentGuid
            newRow.IsActual = item.IsActual
            newRow.IsAppointment = item.IsAppointment
            newRow.PercentWorkComplete = item.PercentWorkComplete
            newRow.PercentWorkCompleteOld = item.PercentWorkCompleteOld
            newRow.ProjectGuid = item.ProjectGuid
            newRow.ProjectName = item.ProjectName
            newRow.ResourceGuid = item.ResourceGuid
            newRow.ResourceName = item.ResourceName
            newRow.SendDate = item.SendDate
            newRow.Status = item.Status
            newRow.StatusUpdateGuid = item.StatusUpdateGuid
            newRow.TaskGuid = item.TaskGuid
            newRow.TaskName = item.TaskName
            newRow.TdDate = item.TdDate
            newRow.WorkValue = item.WorkValue
            newRow.WorkValueOld = item.WorkValueOld
            newRow.CustomFields = item.CustomFields
            newRow.Type = item.Type

            response.AddStatusingRow(newRow)
        Next

        Return response
    End Function


    <System.Web.Services.WebMethod()>
    Public Sub PrC_SubmitStatusUpdates(statusUpdates As datasetPrC.StatusingDataTable)
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)
        ' All rows are converted to entities first and submitted as one list, followed by a single
        ' Commit.
        Dim updateItems As New List(Of DBModelFramework.Statusing)

        For Each item As datasetPrC.StatusingRow In statusUpdates
            Dim newItem As New Garvilix.DBModelFramework.Statusing
            newItem.AboGuid = item.AboGuid
            newItem.AppEnd = item.AppEnd
            newItem.AppStart = item.AppStart
            newItem.AssignmentGuid = item.AssignmentGuid
            newItem.IsActual = item.IsActual
            newItem.IsAppointment = item.IsAppointment
            newItem.PercentWorkComplete = item.PercentWorkComplete
            newItem.PercentWorkCompleteOld = item.PercentWorkCompleteOld
            newItem.ProjectGuid = item.ProjectGuid
            newItem.ProjectName = item.ProjectName
            newItem.ResourceGuid = item.ResourceGuid
            newItem.ResourceName = item.ResourceName
            newItem.SendDate = item.SendDate
            newItem.Status = item.Status
            newItem.StatusUpdateGuid = item.StatusUpdateGuid
            newItem.TaskGuid = item.TaskGuid
            newItem.TaskName = item.TaskName
            newItem.TdDate = item.TdDate
            newItem.WorkValue = item.WorkValue
            newItem.WorkValueOld = item.WorkValueOld
            newItem.CustomFields = item.CustomFields
            newItem.Type = item.Type

            updateItems.Add(newItem)
        Next

        prcService.SubmitStatusUpdates(updateItems)
        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()
    End Sub

    <System.Web.Services.WebMethod()>
    Public Function PrC_GetStatusUpdateHistoryForAssignment(assignmentGuid As Guid) As datasetPrC.StatusingHistoryDataTable
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)
        Dim ents As IEnumerable(Of Garvilix.DBModelFramework.StatusingHistory) = prcService.GetStatusUpdateHistoryForAssignment(assignmentGuid)

        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()

        Dim response As New datasetPrC.StatusingHistoryDataTable
        For Each item As Garvilix.DBModelFramework.StatusingHistory In ents
            ' Unlike the Statusing mapping, this history mapping also copies StatusChangedDate.
            ' The row comes from NewRow with a cast and is added through Rows.Add.
            Dim newRow As datasetPrC.StatusingHistoryRow = CType(response.NewRow, datasetPrC.StatusingHistoryRow)
            newRow.StatusUpdateGuid = item.StatusUpdateGuid
            newRow.AboGuid = item.AboGuid
            newRow.AssignmentGuid = item.AssignmentGuid
            newRow.ProjectGuid = item.ProjectGuid
            newRow.TaskGuid = item.TaskGuid
            newRow.ResourceGuid = item.ResourceGuid
            newRow.IsAppointment = item.IsAppointment
            newRow.TdDate = item.TdDate
            newRow.WorkValue = item.WorkValue
            newRow.IsActual = item.IsActual
            newRow.PercentWorkComplete = item.PercentWorkComplete
            newRow.AppStart = item.AppStart
            newRow.AppEnd = item.AppEnd
            newRow.Status = item.Status
            newRow.SendDate = item.SendDate
            newRow.ProjectName = item.ProjectName
            newRow.TaskName = item.TaskName
            newRow.ResourceName = item.ResourceName
            newRow.WorkValueOld = item.WorkValueOld
            newRow.PercentWorkCompleteOld = item.PercentWorkCompleteOld
            newRow.StatusChangedDate = item.StatusChangedDate
            newRow.CustomFields = item.CustomFields
            newRow.Type = item.Type

            response.Rows.Add(newRow)
        Next

        Return response
    End Function

    <System.Web.Services.WebMethod()>
    Public Function PrC_GetConfiguration() As datasetPrC.ConfigurationDataTable
        Dim prcService As IPrCService = New PrCServiceFactory().GetPrCService(_traceLog, ServerSettings)
        Dim ents As IEnumerable(Of Garvilix.DBModelFramework.Configuration) = prcService.GetConfiguration

        prcService.Commit()
        DirectCast(prcService, IDisposable).Dispose()

        ' Copies each key/value pair from the service into the typed configuration table.
        Dim response As New datasetPrC.ConfigurationDataTable
        For Each item As Garvilix.DBModelFramework.Configuration In ents
            Dim newRow As datasetPrC.ConfigurationRow = response.NewConfigurationRow
            newRow.SettingKey = item.SettingKey
            newRow.SettingValue = item.SettingValue

            response.AddConfigurationRow(newRow)
        Next

        Return response
    End Function

    <System.Web.Services.WebMethod()>
    Public Function PrC_IsESCTaskStartFinishModificationEnabled() As Boolean

        ' Read through the HSC instance, which this method does not dispose.
        Return GetHscInstance.ServerSettings.PrCESCTaskStartFinishModificationEnabled
    End Function

#End Region

#End Region

#Region "TASK Updates Handling"

    ''' <summary>
    ''' The explicit values fix the numbers exposed to callers: Success is 0 and ConcurrencyProblem
    ''' is 1.
    ''' </summary>
    Public Enum TaskUpdates_UpdateResultEnum
        [Success] = 0
        ConcurrencyProblem = 1
    End Enum

#End Region

End Class
