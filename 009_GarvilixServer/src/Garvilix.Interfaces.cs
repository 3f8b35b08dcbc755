/*
 * Declares the shared contracts of the synchronization server: enums for settings, states and
 * results, plus interfaces to the storages and the log. IHDA holds users, user settings,
 * subscriptions (Abos), apps, mappings and history, and compares app sets into change logs. IPSC
 * reads and writes resources, projects and assignments, and exposes SetAutoCommit, Commit and
 * Rollback. IESC reads and writes items on the other side. IUserSynchronizationContext carries one
 * user's state, including an IESC and an IPSC, and is passed by ref into Init and logging calls,
 * so the callee may replace the caller's reference.
 */
namespace Garvilix.Server {
    
    
    /// <summary>
    /// No member has value 0, so a default-initialised ActionTypes field equals none of its names
    /// and ToString gives "0".
    /// </summary>
    public enum ActionTypes {
        
        Create = 1,
        
        Update = 2,
        
        Delete = 3,

        /// <summary>
        /// New and Linked are aliases of Create (1). A value tested against Linked is true for
        /// every Create, and no comparison can tell the three apart.
        /// </summary>
        New = Create,

        Linked = Create,
    }
    
    /// <summary>
    /// Single (0) is also the default value of a field of this type.
    /// </summary>
    public enum AppointmentType {
        
        Single = 0,
        
        Occurrence = 1,
        
        Exception = 2,
        
        RecurringMaster = 3,
    }

    public enum AuthenticationProvider {

        WindowsAccount = 0,

        EMailAddress = 1,
    }
    
    public enum BottomUpPlanningMode {
        
        MoveFirstSplitToFutureStandard = 0,
        
        MoveFirstSplitToFutureWithinLimitDays = 1,

        Unlimited = MoveFirstSplitToFutureStandard,

        Limited = MoveFirstSplitToFutureWithinLimitDays,
    }

    /// <summary>
    /// The ol-prefixed members carry the numbers, ascending Free 0, Tentative 1, Busy 2,
    /// OutOfOffice 3. The unprefixed names below are aliases of them, so either spelling compares
    /// equal.
    /// </summary>
    public enum BusyStatus {
        
        olBusy = 2,
        
        olFree = 0,
        
        olOutOfOffice = 3,
        
        olTentative = 1,

        Free = olFree,

        Busy = olBusy,

        Tentative = olTentative,

        OutOfOffice = olOutOfOffice,
    }
    
    /// <summary>
    /// WinService and WindowsService share 0, and WebService, Service and Web share 1. Casting the
    /// int 1 gives a value equal to all three of those names.
    /// </summary>
    public enum Caller {
        
        WinService = 0,
        
        WebService = 1,
        
        Tests = 2,

        Application = 3,

        Manager = 4,

        WindowsService = WinService,

        /// <summary>
        /// The caller that loads the licence in HSC: the web service and the sync service's start.
        /// </summary>
        Service = WebService,

        Web = WebService,

        Test = Tests,
    }

    /// <summary>
    /// Success is 0, so a default-initialised result compares equal to CancelSuccess and OK. Values
    /// 6 to 9 have no name.
    /// </summary>
    public enum CancelSubscriptionResult {
        
        CancelSuccess = 0,
        
        PartOfSplitItem = 1,
        
        DoNotExists = 2,
        
        ErrorInStoredProcDelete = 3,
        
        /// <summary>
        /// The same number as IHDA.CancelSubscriptionResult.NoDelete, which HSC returns when nothing may be deleted.
        /// </summary>
        NoDelete = 4,
        
        UnexspectedError = 5,
        
        /// <summary>
        /// ExceptionOccurs sits at 10, apart from the 0 to 5 run. IHDA.CancelSubscriptionResult
        /// gives 10 the same name, so a cast between the two types lands on ExceptionOccurs in
        /// both.
        /// </summary>
        ExceptionOccurs = 10,

        OK = CancelSuccess,
    }
    
    /// <summary>
    /// SQL and its alias SQLDB share 0, so a default DBType field reads as SQL.
    /// </summary>
    public enum DBType {
        
        SQL = 0,
        
        Access = 1,

        SQLDB = SQL,
    }
    
    /// <summary>
    /// Numbering starts at 2; 0 and 1 are not assigned, so a zero-initialised field holds no named
    /// member. The names compared as text with the ExchangeInterface setting (AZURE, OAuth,
    /// Schedule, GarvilixWindowsService, GRAPH) each have a value of their own, so ToString gives
    /// exactly that name; a case-insensitive parse of "GRAPH" finds Graph first (lower value).
    /// </summary>
    public enum ESCType {
        
        GarvilixClient = 2,
        
        EWS = 3,
        
        EWS365 = 4,
        
        Graph = 5,

        AZURE = 6,

        OAuth = 7,

        Schedule = 8,

        GarvilixWindowsService = 9,

        /// <summary>
        /// GRAPH (10) and Graph (5) are distinct values, so Graph == GRAPH is false. A value parsed
        /// case-sensitively from "GRAPH" does not equal ExchangeGraph either.
        /// </summary>
        GRAPH = 10,

        /// <summary>
        /// ODB, OutlookObjectsDB and Outlook are all aliases of GarvilixClient (2) and compare
        /// equal to it and to each other.
        /// </summary>
        ODB = GarvilixClient,

        OutlookObjectsDB = GarvilixClient,

        Outlook = GarvilixClient,

        ExchangeWebServices2007 = EWS,

        ExchangeWebServices2010 = EWS365,

        ExchangeGraph = Graph,
    }

    /// <summary>
    /// Oauth here is 5, while ESCType.OAuth is 7. The two belong to separate types, and a cast
    /// between them keeps the number, not the name.
    /// </summary>
    public enum ExchangeAuthenticationType {
        
        Basic = 0,
        
        Digest = 1,
        
        Ntlm = 2,
        
        Kerberos = 3,
        
        FormBasedAuthentication = 4,

        Oauth = 5
    }
    
    /// <summary>
    /// EsExpired carries three aliases, so a test against Error is true whenever the state is
    /// expired, and Indeterminatable cannot be told from either. Valid equals the default 0.
    /// </summary>
    public enum ExpireState {
        
        EsNone = 0,
        
        EsSoon = 1,
        
        EsExpired = 2,

        Valid = EsNone,

        IndeterminatableSoon = EsSoon,

        Indeterminatable = EsExpired,

        Error = EsExpired,
    }
    
    public enum GraphPermissionMode {
        
        Application = 0,
        
        Delegated = 1,
    }

    public enum GroupwareType {
        
        Outlook = 0,
        
        Notes = 1,
        
        Exchange = 2,
        
        Domino = 3,
    }

    /// <summary>
    /// Init takes traceLog and userCtx by ref, so an implementation may replace the caller's
    /// references. IHDA.Init takes its trace log first and its settings second, the reverse of this
    /// order.
    /// </summary>
    public interface IESC : System.IDisposable {

        bool Init(ConfigData.ConfigRow serverSettings, ref ITraceLog traceLog, ref IUserSynchronizationContext userCtx);

        void ServerAvailable();

        void PrepareMailbox();
        
        //
        // Functions for reading items from the DB
        //
        datasetApps ReadItem(System.Guid appId, ItemType itemType);
        
        datasetApps ReadItems(ItemType itemType, bool withBillingInformation, bool withCategory);
        
        //
        // Functions for writing items to the DB
        //
        void CreateItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType);
        
        void UpdateItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType);
        
        void DeleteItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType);

        /// <summary>
        /// Two overloads: one without arguments, and one that takes the user context by ref,
        /// through which the implementation may replace the caller's context.
        /// </summary>
        string ResolveEmailAddress();

        string ResolveEmailAddress(ref IUserSynchronizationContext userCtx);

        IEscPermissionManager GetPermissionmanager();

        IUserSynchronizationContext GetUserSynchronizationContext();

        System.TimeZoneInfo GetUserTimeZone();
    }

    /// <summary>
    /// GrantPermissions and GetExchangeServiceUrlForEmail take the user context by ref together
    /// with a NetworkCredential, so the caller's context reference may change across the call.
    /// </summary>
    public interface IEscPermissionManager {

        void GrantPermissions(ref IUserSynchronizationContext userCtx, System.Security.Principal.SecurityIdentifier identity, System.Net.NetworkCredential credentials);

        void EnsureAssembliesAreLoaded();

        string GetExchangeServiceUrlForEmail(ref IUserSynchronizationContext userCtx, System.Net.NetworkCredential credential);
    }
    
    /// <summary>
    /// Returns its data either as the dataset classes datasetUsers, datasetAbos, datasetApps,
    /// datasetMappings and datasetHistory, or as a plain System.Data.DataSet. Writes take the same
    /// classes back.
    /// </summary>
    public interface IHDA : System.IDisposable {

        //
        // General functions of the interface
        //

        bool Init(ref ITraceLog _traceLog, ConfigData.ConfigRow configRow);
        
        bool ServerAvailable();

        bool IsMaintenanceDue();

        bool HasFastLaneExtensions();

        bool HasCaldarexExtensions();

        void DoMaintenance();

        void SetMaintenanceExecTimeAndLastRunToMidNight();

        void SetIniFastLaneLastCheck(System.DateTime timeStamp);

        void FillEmptyHistory();

        System.DateTime GetIniFastLaneLastCheck();

        //
        // Functions to access Versions and Users-Data/Subscriptions-Data
        //
        string GetHdbVersion();
        
        /// <summary>
        /// resourceName is optional, so a call with only the account and resEuid passes the
        /// declared default.
        /// </summary>
        System.Guid UserCreate(string windowsAccount, int resEuid, string resourceName="");
        
        datasetUsers UsersRead();

        datasetUsers DuplicatedUsersWithoutEmailAddressRead();

        void UserSettingsValidate(ClientConfiguration.ClientConfigurationRow userSettings);

        /// <summary>
        /// UserRead is overloaded on string and System.Guid. A Guid argument picks the Guid
        /// overload, while the Guid's text form picks the account overload.
        /// </summary>
        System.Guid UserGuidRead(string windowsAccount);
        
        datasetUsers UserRead(string windowsAccount);

        datasetUsers UserRead(System.Guid userGuid);
        
        int UserSettingsCount();
        
        /// <summary>
        /// There are three UserSettingsRead overloads. The one with no argument returns a whole
        /// ClientConfiguration, the Guid one a single row, and the string-account one a
        /// ClientConfiguration again.
        /// </summary>
        ClientConfiguration UserSettingsRead();

        ClientConfiguration.ClientConfigurationRow UserSettingsRead(System.Guid userGuid);
     
        ClientConfiguration UserSettingsRead(string windowsAccount);

        bool GetSplitInfos(bool isMyTask, ConfigData.ConfigRow serverSettings, ClientConfiguration.ClientConfigurationRow userSettings);

        void UpdateUsers(datasetUsers users);

        void UserSettingsUpdate(ClientConfiguration.ClientConfigurationRow configData);

        void UserSettingsUpdate2(ClientConfiguration.ClientConfigurationRow configData);

        /// <summary>
        /// UserDelete and UserSettingsDelete take the user key as a string, while the reads take a
        /// System.Guid.
        /// </summary>
        void UserDelete(string userGuid);

        void UserSettingsDelete(string userGuid);
        
        /// <summary>
        /// The string is the return value, and the subscription Guid comes back through
        /// returnedAboGuid. Being ref, that argument must be assigned before the call.
        /// </summary>
        string SubscribeTask(System.Guid userGuid, int wassnId, int assnUid, System.Data.DataSet dts, ref System.Guid returnedAboGuid);
        
        void AboAdd(datasetAbos.AbosRow rowAbo);
        
        datasetAbos AboRead(System.Guid aboGuid);

        datasetAbos AbosRead(string filter);

        datasetAbos AbosRead(System.Guid userGuid);
        
        System.Data.DataSet AbosReadByWindowsAccount(string windowsAccount);

        System.Guid AboGuidRead(int projectId, int taskUid, System.Guid userGuid);

        System.Data.DataSet GetUserAutolinkAbos(System.Guid userGuid, System.DateTime startDate, System.DateTime endDate);
        
        System.Data.DataSet GetAbosForUnlink(System.Guid userId, System.DateTime endDate);

        string AboProjectNameRead(System.Guid aboGuid);
        
        System.Guid AboProjectGuidRead(System.Guid aboGuid);
        
        string AboProjectNameFromHistoryRead(System.Guid aboGuid);

        bool IsAbsenceTask(System.Guid aboGuid);

        void AbosUpdate(datasetAbos dtsAbos, System.Guid userGuid);
        
        /// <summary>
        /// Inside IHDA the name CancelSubscriptionResult resolves to the nested enum declared
        /// below, not the namespace-level one. Both methods therefore return
        /// IHDA.CancelSubscriptionResult, and comparing with the outer type needs a cast.
        /// </summary>
        CancelSubscriptionResult CancelSubscriptionbyAppGuid(System.Guid appGuid, bool manualUnlinked);

        CancelSubscriptionResult CancelSubscriptionbyAboGuid(System.Guid aboGuid, bool manualUnlinked);

        int HscAppsWoAboGuidCount();
        
        datasetApps HscAppRead(System.Guid appGuid);

        datasetApps HscAppsRead(System.Guid userGuid);
       
        datasetApps HscAppsReadAll();
       
        /// <summary>
        /// Overload of IsAbsenceTask that takes an app row instead of a subscription Guid.
        /// </summary>
        bool IsAbsenceTask(datasetApps.AppsRow rowApp);
        
        void HscAppCreate(datasetApps dtsApps);

        void HscAppsUpdate(datasetApps dtsApps);

        void HscAppDelete(System.Guid appGuid);

        void HscAppsDeleteByUser(System.Guid userGuid);
        
        /// <summary>
        /// syncCycle is a long, the type GetNewSyncCycle returns and
        /// IUserSynchronizationContext.CycleNumber holds.
        /// </summary>
        void PscAppCreate(datasetApps.AppsRow rowApp, long syncCycle, System.Guid psGuid);
        
        int PscAppsCount();

        datasetSplitParts PscAppsReadByAboGuid(System.Guid aboGuid);
        
        void PscAppUpdate(datasetApps dtsApps);

        void PscAppDelete(System.Guid appGuid);

        System.Data.DataSet ReadAboSplitsByUser(System.Guid userGuid);

        void CommitAboSplitsChanges(System.Data.DataSet abosSplits);

        int MappingsCount();

        /// <summary>
        /// Mappings are added, updated and read as datasetMappings; reading and deleting a single
        /// mapping are keyed by the app Guid.
        /// </summary>
        void MappingAdd(datasetMappings dtsMap);

        datasetMappings MappingRead(System.Guid appGuid);

        void MappingUpdate(datasetMappings dtsMap);

        void MappingUpdateAll(datasetMappings maps);

        void MappingDelete(System.Guid appGuid);

        /// <summary>
        /// History is added and updated as datasetHistory and read back through a string filter.
        /// HistoryMarkEventswithoutChangeAsSent is keyed by a user Guid.
        /// </summary>
        void HistoryAdd(datasetHistory dtsHistory);

        datasetHistory HistoryRead(string filter);

        void HistoryMarkEventswithoutChangeAsSent(System.Guid userGuid);

        void HistoryUpdate(datasetHistory history);

        long GetNewSyncCycle();
        
        /// <summary>
        /// The SyncWay parameter is an int, not the SyncWay enum, so an enum value needs an
        /// explicit cast such as (int)SyncWay.PSCtoHSC, which is 1. Both compares take and return a
        /// datasetChangeLog, and ESCompareApps adds an autoUpdate flag.
        /// </summary>
        datasetChangeLog PSCompareApps(ClientConfiguration.ClientConfigurationRow userSettings, long syncCycle, int SyncWay, datasetApps dtsPSCApps, datasetApps dtsHSCApps, datasetChangeLog dtsChangeLog);
        
        datasetChangeLog ESCompareApps(ClientConfiguration.ClientConfigurationRow userSettings, long syncCycle, int SyncWay, datasetApps dtsESCApps, datasetApps dtsHSCApps, datasetChangeLog dtsChangeLog, bool autoUpdate);
        
        void LogChangesToDiffGramHistory(datasetChangeLog dtsChanges);

        datasetApps GetODBAppsbyWindowsAccount(string windowsAccount);
        
        /// <summary>
        /// Counts actions for the user that came from profiles other than
        /// currentGarvilixClientProfileGuid.
        /// </summary>
        int CountUserODBActionsDoneFromOtherGarvilixClients(System.Guid userGuid, System.Guid currentGarvilixClientProfileGuid);

        datasetValidationErrorsSent ValidationErrorsSentRead(System.Guid appGuid, int errorType);
        
        void ValidationErrorsSentAdd(System.Guid appGuid, int errorType);
       
        datasetPrC ReadProject(System.Guid projGuid);

        /// <summary>
        /// ProcessPublishQueue returns a bool, while ProcessStatusingQueue returns nothing.
        /// </summary>
        bool ProcessPublishQueue();

        void ProcessStatusingQueue();

        /// <summary>
        /// Nested enum with the same numbers as the namespace-level CancelSubscriptionResult, but
        /// its members are listed out of numeric order (NoDelete 4 comes after 10). It adds the
        /// aliases SubscriptionNotFound and Exception and has no OK.
        /// </summary>
        public enum CancelSubscriptionResult {

            CancelSuccess = 0,

            PartOfSplitItem = 1,

            DoNotExists = 2,

            ErrorInStoredProcDelete = 3,

            UnexspectedError = 5,

            ExceptionOccurs = 10,

            NoDelete = 4,

            SubscriptionNotFound = DoNotExists,

            Exception = ExceptionOccurs,
        }

        /// <summary>
        /// AddedInPSC, ModifiedInPSC and DeletedInPSC are 1 to 3; the ESC names are 4 to 6. No
        /// member is 0, so a default ChangeType has no name.
        /// </summary>
        public enum ChangeType {

            /// <summary>
            /// New and Created name the same values as AddedInPSC and AddedInESC; declared first,
            /// they leave ToString to the longer names.
            /// </summary>
            New = AddedInPSC,

            Created = AddedInESC,

            AddedInPSC = 1,

            ModifiedInPSC = 2,

            DeletedInPSC = 3,

            AddedInESC = 4,

            ModifiedInESC = 5,

            DeletedInESC = 6,
        }
    }

    /// <summary>
    /// Besides lookups by Windows account, project id, task and time frame, the interface writes
    /// assignments and status. SetAutoCommit, Commit and Rollback are declared alongside those
    /// writes.
    /// </summary>
    public interface IPSC : System.IDisposable {

        mailInfo GetSmtpInfo();
        
        //
        // General functions of the interface
        //
        string GetPwaUrl();
        
        int GetResEUIDFromWindowsAccount(string winAccount);
        
        /// <summary>
        /// projId and taskUid are ref, so the caller must initialise both before the call. Their
        /// values afterwards come from the implementation, next to the bool result.
        /// </summary>
        bool GetProjIdAndTaskUIDFromWassnID(int wassnId, ref int projId, ref int taskUid);

        int GetWassnIdByWinAndProjIdAndTaskUid(string winAccount, int wProjectID, int taskUid);

        int GetWResIDFromWindowsAccount(string strWindowsAccount);
        
        int GetWProjIDFromProjId(int projId);
        
        //
        // Functions to access resource and task data
        //
        datasetUsers UsersRead();

        System.Data.DataSet UserSettingsRead();

        bool UserExists(string windowsAccount);

        datasetWebResources WebResourceRead(int wresId);
        
        string GetEMailAddress(string windowsAccount);
        
        ClientConfiguration.ClientConfigurationRow ResourceRead(string windowsAccount);
        
        /// <summary>
        /// The only member returning a type from Garvilix.DBModelFramework. It returns an
        /// IEnumerable, which an implementation may produce lazily.
        /// </summary>
        System.Collections.Generic.IEnumerable<Garvilix.DBModelFramework.Resources> ResourcesRead();
       
        System.Data.DataSet GetProjectList();

        datasetWebProjects WebProjectsRead(int wprojID);
        
        System.Data.DataSet WebTaskReadByWProjIdAndTaskId(int wprojID, int TaskId);
       
        bool IsMyWebAssignment(string winAccount, datasetAbos.AbosRow rowAbo);
        
        bool IsAssignment(datasetAbos.AbosRow rowAbo);

        string CreateFilter(datasetAbos.AbosRow rowAbo);
        
        System.Data.DataSet WebAssignmentReadAsTaskInfoByWassnId(int wassnId);

        System.Data.DataSet GetWebAssignmentsByTimeFrameAndResEUID(int resEuid, System.DateTime Startdate, System.DateTime EndDate, string fil);
        
        datasetWebAssignments WebAssignmentsReadByTimeFrameAndResEUID(int ResEUID, System.DateTime Startdate, System.DateTime EndDate, string fil);
        
        datasetWebWork GetWorkValueByWassnID(int wassnId);
        
        bool ServerAvailable();

        void Init(ref ITraceLog _traceLog, ConfigData.ConfigRow conf, bool connectToServer);

        /// <summary>
        /// Both dates default to default(DateTime), that is DateTime.MinValue, when the caller
        /// omits them.
        /// </summary>
        System.Collections.Specialized.StringCollection FastLaneUsersReadAndDeleteQueue(System.DateTime fromDate = default, System.DateTime toDate = default);

        Projects ProjectsRead();

        datasetAbos.AbosRow WebTaskRead(datasetAbos.AbosRow abo);

        datasetAbos.AbosRow WebAssignmentRead(datasetAbos.AbosRow abo);

        void AssignmentCreate(ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo);

        datasetAbos AssignmentsRead(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings,string filter);

        datasetWebWork AssignmentReadTD(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow abo, WorkType tdWorkType);
       
        void AssignmentUpdate(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo);

        /// <summary>
        /// Takes actual and remaining work as decimal values with a remaining-work start, a
        /// separate tdActWork with its tdDate, and two bool flags, alwaysMarkEdited and updRemWork.
        /// </summary>
        void AssignmentUpdateWithTD(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo, decimal actWork, decimal remWork, System.DateTime remWorkStart, decimal tdActWork, System.DateTime tdDate, bool alwaysMarkEdited, bool updRemWork);

        void AssignmentDelete(datasetAbos.AbosRow rowAbo);

        void StatusSubmit(System.Guid[] assnUids, ClientConfiguration.ClientConfigurationRow userSettings, string transComment);

        /// <summary>
        /// The same Commit and Rollback pair also appears on IUserSynchronizationContext.
        /// </summary>
        void SetAutoCommit(bool autoCommit);

        void Commit();

        void Rollback();

        /// <summary>
        /// mailInfo is a value type, so GetSmtpInfo hands the caller its own copy. A default
        /// instance has both strings null.
        /// </summary>
        public struct mailInfo {

            public string fromAddress;

            public string smtpServer;
        }
    }

    /// <summary>
    /// Information, Verbose, Critical, Warning and Error each have three overloads: message only,
    /// exception only, or both. Force and WriteMessage take the LogEntryType explicitly instead.
    /// </summary>
    public interface ITraceLog : System.IDisposable {

        void Init(bool enableDiagnosticLogging, LogEntryType logLevel);

        void UpdateConfig(ConfigData.ConfigRow config);

        /// <summary>
        /// userCtx is passed by ref, so the caller's context reference may be replaced.
        /// </summary>
        void SetUserCtx(ref IUserSynchronizationContext userCtx);

        void StartNewRun();

        void StartNewFileIfApplicable();

        void Information(string message);

        void Information(System.Exception ex);

        void Information(System.Exception ex, string message);

        void Verbose(string message);

        void Verbose(System.Exception ex);

        void Verbose(System.Exception ex, string message);

        void Critical(string message);

        void Critical(System.Exception ex);

        void Critical(System.Exception ex, string message);

        void Warning(string message);

        void Warning(System.Exception ex);

        void Warning(System.Exception ex, string message);

        void Error(string message);

        void Error(System.Exception ex);

        void Error(System.Exception ex, string message);

        void Force(string message, LogEntryType traceLevel);

        void Force(System.Exception ex, LogEntryType traceLevel);

        void Force(System.Exception ex, string message, LogEntryType traceLevel);

        void WriteMessage(string message, LogEntryType traceLevel);

        System.Collections.Generic.List<ITraceWriter> GetLogWriters();
    }

    /// <summary>
    /// A writer receives the user context and a run Guid, then messages at a LogEntryType.
    /// WriteTrace takes an exception and a message together.
    /// </summary>
    public interface ITraceWriter : System.IDisposable {

        void SetUserCtx(ref IUserSynchronizationContext userCtx);

        void SetRunGuid(System.Guid runGuid);

        void WriteTrace(System.Exception ex, string message, LogEntryType traceLevel);

        void WriteMessage(string message, LogEntryType traceLevel);
    }

    /// <summary>
    /// Every property has a setter, so any holder of the context can swap the Esc, the Psc, the
    /// settings, the user or the time zone.
    /// </summary>
    public interface IUserSynchronizationContext : System.IDisposable {

        datasetAbos HscAbos { get; set; }

        datasetAbos DeletedHscAbos { get; set; }

        IESC Esc { get; set; }

        IPSC Psc { get; set; }

        /// <summary>
        /// CycleNumber is a long, the type IHDA.GetNewSyncCycle returns.
        /// </summary>
        long CycleNumber { get; set; }

        ClientConfiguration.ClientConfigurationRow UserSettings { get; set; }

        datasetUsers.UsersRow User { get; set; }

        System.TimeZoneInfo TimeZone { get; set; }

        string WindowsAccount { get; set; }

        string EMail { get; set; }

        datasetAbos.AbosRow FindAbo(System.Guid aboGuid);

        void Commit();

        void Rollback();
    }

    /// <summary>
    /// Members are listed out of numeric order: Task 1, Appointment 0, Undefined 256,
    /// AllDayAppointment 2. App and ItemAppointment alias Appointment, so the default 0 reads as
    /// Appointment.
    /// </summary>
    public enum ItemType {

        Task = 1,

        Appointment = 0,

        Undefined = 256,

        AllDayAppointment = 2,

        App = Appointment,

        ItemAppointment = Appointment,
    }
    
    /// <summary>
    /// Values rise from Critical 0 to Information 4, with All at 5, above every level an entry is
    /// written at.
    /// </summary>
    public enum LogEntryType {
        
        Critical = 0,
        
        Error = 1,
        
        Warning = 2,
        
        Verbose = 3,

        /// <summary>
        /// Same level as Information. ToString of a value with two names picks one by a binary
        /// search over the sorted values; declared before Information, it leaves that name to 4.
        /// </summary>
        Notice = Information,
        
        Information = 4,

        /// <summary>
        /// A LogLevel setting that lets every entry pass; no entry is written at this level.
        /// </summary>
        All = 5,
    }
    
    /// <summary>
    /// Three values, 0 to 2, with the short aliases NoMap, Unique and Multi.
    /// </summary>
    public enum MappingType {
        
        NoMapping = 0,
        
        MappingFound = 1,
        
        DuplicateMappings = 2,

        NoMap = NoMapping,

        Unique = MappingFound,

        Multi = DuplicateMappings,
    }
    
    /// <summary>
    /// IgnoreAndStopSync equals LogWarning (1) and IgnoreAndContinueSync equals LogInformation (2).
    /// Neither equals StopSync (0), so a test against StopSync is false for both.
    /// </summary>
    public enum MultipleClientsPerUserHandling {
        
        StopSync = 0,
        
        LogWarning = 1,
        
        LogInformation = 2,

        IgnoreAndStopSync = LogWarning,

        IgnoreAndContinueSync = LogInformation,
    }

    /// <summary>
    /// AllAssignments aliases AssignmentOwnerAndResource (0), which is also the default value.
    /// </summary>
    public enum MyTaskMode
    {

        AssignmentOwnerAndResource = 0,

        AssignmentOwnerOnly = 1,

        AllAssignments = AssignmentOwnerAndResource,
    }

    /// <summary>
    /// The lower-case aliases current and others share 0 and 1 with MyItem and ForeignItem.
    /// </summary>
    public enum OwnerType
    {

        MyItem = 0,

        ForeignItem = 1,

        current = MyItem,

        others = ForeignItem,
    }
    
    /// <summary>
    /// Values are not contiguous: 0, 2, 3, 4, then 11, 12, 14, 15, 16, 17. Casting an int such as 1
    /// or 13 gives a value with no name.
    /// </summary>
    public enum PSCType {
        
        StudIP = 0,
        
        PrC = 2,
        
        CSOMOnline = 3,
        
        oDataOnline = 4,

        SQL11 = 11,

        PSI12 = 12,

        PSI14 = 14,

        PSI15 = 15,

        CSOM16 = 16,

        oData = 17,
    }
    
    /// <summary>
    /// A default field reads as OK and EsNone (0); Unknown is -1. The licence values 10 and 15
    /// differ from ExpireState's 1 and 2, so casting ExpireState.EsSoon (1) to this type gives the
    /// unnamed value 1, not LicenseExpiresSoon.
    /// </summary>
    public enum ReadyToReceiveChangesResult {
        
        Unknown = -1,
        
        EsNone = 0,
        
        Exception = 2,
        
        ServerIsReadOnly = 3,
        
        ClientsDisabled = 4,
        
        DBError = 5,
        
        EsSoon = 10,
        
        EsExpired = 15,

        OK = EsNone,

        LicenseExpiresSoon = EsSoon,

        LicenseExpired = EsExpired,
    }
    
    /// <summary>
    /// SplitStartOnBreakStart here is 2 (FlexStartWithBreak), while
    /// SplitStartOnTaskStartMode.SplitStartOnBreakStart is 1. The name is the same, but the types
    /// and numbers differ.
    /// </summary>
    public enum SplitMode {
        
        FixStartWithBreak = 0,
        
        FlexStartNoBreak = 1,
        
        FlexStartWithBreak = 2,

        SplitStartOnRegularInterval = FixStartWithBreak,

        SplitWorkInterval = FlexStartNoBreak,

        SplitStartOnBreakStart = FlexStartWithBreak,
    }
    
    public enum SplitStartOnTaskStartMode {
        
        FirstDayWithoutBreakIfLessThan8Hours = 0,
        
        FirstDayWithBreak = 1,

        SplitDurationExceptionByDayWork = FirstDayWithoutBreakIfLessThan8Hours,

        SplitStartOnBreakStart = FirstDayWithBreak,
    }

    /// <summary>
    /// 3 equals the bitwise OR of IgnoreSubjectAndBody (1) and IgnoreBusyStatus (2), and 5 is that
    /// of 1 and IgnoreCategories (4). The enum has no Flags attribute, so ToString of an unnamed
    /// combination such as 6 yields "6".
    /// </summary>
    public enum SyncMode {

        FullyBidirectional = 0,
        
        IgnoreSubjectAndBody = 1,
        
        IgnoreSubjectBodyAndBusyStatus = 3,
        
        IgnoreBusyStatus = 2,
        
        IgnoreCategories = 4,
        
        IgnoreSubjectBodyAndCategories = 5,
    }

    /// <summary>
    /// No member has value 0, so a default SyncWay field matches none of the four directions, which
    /// run from 1 to 4.
    /// </summary>
    public enum SyncWay {

        /// <summary>
        /// From the Project server to the Client mirror storage
        /// </summary>
        PSCtoHSC = 1,

        /// <summary>
        /// From the Client mirror storage to the Local Product Storage
        /// </summary>
        HSCtoESC = 2,

        /// <summary>
        /// From the Lpc to the Client Mirror Storage
        /// </summary>
        ESCtoHSC = 3,

        /// <summary>
        /// From the Client Mirror Storage to the project server
        /// </summary>
        HSCtoPSC = 4,
    }
    
    /// <summary>
    /// Several names share each configured mode: AllUpToCalcDate, BeforeMidnight and
    /// UpdateFromToday are all 0, UpdateAll is 1, and two aliases are 2.
    /// </summary>
    public enum UpdateMode {
        
        StartRemWorkLastMidnight = 0,
        
        ActualWorkOnly = 1,
        
        StartRemWorkNextMidnight = 2,
        
        ActualWorkExplicit = 3,

        /// <summary>
        /// Used only inside the rules; matches none of the configured modes.
        /// </summary>
        Append = 4,

        /// <summary>
        /// Used only inside the rules; matches none of the configured modes.
        /// </summary>
        WithoutFinish = 5,

        AllUpToCalcDate = StartRemWorkLastMidnight,

        BeforeMidnight = StartRemWorkLastMidnight,

        UpdateFromToday = StartRemWorkLastMidnight,

        UpdateAll = ActualWorkOnly,

        AllUpToCalcDateOtherWorkRemaining = StartRemWorkNextMidnight,

        UpdateCompleted = StartRemWorkNextMidnight,

        AllDirectly = ActualWorkExplicit,
    }
    
    /// <summary>
    /// All, Total, Work and TimephasedNormalWork are aliases of SchWork (2), not a combination of
    /// the other values. Backward aliases ActWork (0) and Forward aliases RemWork (1).
    /// </summary>
    public enum WorkType {

        ActWork = 0,

        RemWork = 1,
        
        SchWork = 2,

        ActualWork = ActWork,

        Backward = ActWork,

        TimePhasedRegularWork = ActWork,

        RemainingWork = RemWork,

        Forward = RemWork,

        Work = SchWork,

        All = SchWork,

        Total = SchWork,

        TimephasedNormalWork = SchWork,
    }
    
    public enum WriteBackMode {

        TaskUpdateByPercentComplete = 0,

        TaskUpdateByActualWork = 1,
    }

    /// <summary>
    /// Name under which the rules read the WriteBackMode setting: proportional to total work is
    /// the update by percent complete.
    /// </summary>
    public enum WriteBackModes {

        /// <summary>
        /// The cast is needed because a member of one enum type is not a constant of another; the
        /// resulting value is 0.
        /// </summary>
        WriteBackProportionalToTotalWork = (int)WriteBackMode.TaskUpdateByPercentComplete,
    }

    /// <summary>
    /// Name under which the rules read the ProjectServerComponent setting.
    /// </summary>
    public enum PSComponent {

        /// <summary>
        /// The same cast rule applies here; the value is PrC's 2.
        /// </summary>
        PSComponentServerCaseSchedule = (int)PSCType.PrC,
    }
}
