/*
 * Runs synchronization per user across three sides: the project server interface (IPSC), a
 * groupware interface (IESC) created for each user, and the server's own data store (IHDA). It
 * also offers subscription, mapping and user helpers around that loop. The constructor validates
 * configuration, builds IHDA, the mail service and IPSC in that order, checks both interfaces are
 * reachable and, for the service caller, loads the license. DoAllCycles reloads settings and
 * license, runs migration and maintenance, manages users, then calls DoCycle for each user.
 * DoCycle compares groupware items and then assignment-generated apps against stored apps, and
 * hands each resulting change log to RulesProcessor. Apps, abos, mappings and split parts travel
 * as typed DataSets keyed by app, abo and user GUIDs, while m_serverSettings, the test-user lists
 * and _pscAppsGenerator are shared state renewed on each DoAllCycles run.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Data;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using System.Xml.Linq;
using Garvilix.Server.ESC;
using Garvilix.Server.Exceptions;
using Garvilix.Server.HDA;
using Garvilix.Server.Mail;
using Garvilix.Server.Model;
using Garvilix.Server.PSC;
using SolbeNex.ActiveDirectory;
using SolbeNex.Garvilix.License;
using Microsoft.VisualBasic.CompilerServices;
using CompareMethod = Microsoft.VisualBasic.CompareMethod;
using DateAndTime = Microsoft.VisualBasic.DateAndTime;
using DateInterval = Microsoft.VisualBasic.DateInterval;
using FirstDayOfWeek = Microsoft.VisualBasic.FirstDayOfWeek;
using FirstWeekOfYear = Microsoft.VisualBasic.FirstWeekOfYear;
using Information = Microsoft.VisualBasic.Information;
using Strings = Microsoft.VisualBasic.Strings;

namespace Garvilix.Server
{
    public sealed partial class HSC : IDisposable
    {
        private const string CONFIG_FILE = "configuration file, which is located in the Program Folder, e.g.C:\\Program Files\\Alocatus\\server\\bin\\config.xml ";

        /// <summary>
        /// Format strings filled through string.Format with a web assignment ID;
        /// STR_DTSTASKINFOS_NULL_EXCEPTION has no placeholder, so the ID passed along with it by
        /// AboAdd does not appear in the logged text.
        /// </summary>
        private const string STR_ASSIGNMENT_DELETED_PROJECT_TABLES = "One of the tasks was created in Project Web Access or has been deleted in Project (Web Assignment ID {0}). ";
        private const string STR_MULTIPLE_TASK_INFOS = "Multiple task Infos found for WASSN_ID= {0}. ";
        private const string STR_DTSTASKINFOS_NULL_EXCEPTION = "Can't access database ProjectServer. Please check connection string in config.xml and database";

        private const string TRY_ENTER_FAILED = "SyncCycle has not finished within the defined interval. The reason may be weak system performance. If this happens regulary, please increase <GarvilixIntervallSec> in configuration file, which is located in the Program Folder, e.g.C:\\Program Files\\Alocatus\\server\\bin\\config.xml ";

        private const string USER_IS_NOT_ENTERPRISE_RESOURCE = "User is not an Enterprise Resource. Please open Enterprise Resource Pool and add the user as Enterprise Ressource with Windows account. ";

        /// <summary>
        /// The three license texts below are picked by LicensingReadText from the state
        /// LicensingReadState returns: expired, expiring soon and valid. LicensingLogText writes
        /// the chosen one with a matching log level.
        /// </summary>
        private const string CONST_LICENSE_EXPIRED = "License is expired. \r\nPlease contact your partner to obtain a valid license.\r\nSee http://www.garvilix.com for a list of partners. ";

        private const string CONST_LICENSE_EXPIRE_SOON = "License will expire soon.\r\nPlease contact your partner to obtain a valid license.\r\nSee http://www.garvilix.com for a list of partners. ";

        private const string CONST_LICENSE_OK = @"Valid License found.";

        private const string CONST_LICENSE_GET = "\r\nPlease contact your partner to obtain a valid license.\r\nSee http://www.garvilix.com for a list of partners. ";

        /// <summary>
        /// Used as the message of the ApplicationException that CreateAndInitIESC wraps around any
        /// failure while creating or initializing a groupware interface, so callers see one message
        /// with the real cause as inner exception.
        /// </summary>
        private const string CONST_IESC_COULD_NOT_BE_STARTED = "Connection to Groupware Server failed. ";

        /// <summary>
        /// Thrown by SetIESCForUser when the "Exchange" connector is chosen but either credential
        /// in the server settings is null; the context already holds an ODB interface at that
        /// point.
        /// </summary>
        private const string CONST_EXCHANGE_USER_NAME_OR_PASSWORD_EMPTY = "Exchange Username or Password not configured. \r\nPlease check connection to Exchange Server in Garvilix Server Configuration. ";

        /// <summary>
        /// Data access object built by CreateAndInitIHDA in the constructor. Nearly every read and
        /// write in this class goes through it, so it must exist before IPSC and the mail service
        /// are created. Dispose disposes it and sets it to null.
        /// </summary>
        private IHDA m_IHDA;
        private Helper m_Helper;
        public ITraceLog _traceLog;
        /// <summary>
        /// Project server interface created in the constructor. DoAllCycles disposes it in its
        /// finally block at the end of every run.
        /// </summary>
        private IPSC m_IPSC;
        /// <summary>
        /// Replaced by each LoadLicense call; LicensingReadState calls Validate on it, so
        /// LoadLicense must have run before any licensing method is used.
        /// </summary>
        private SolbeNex.Garvilix.License.License m_license;
        /// <summary>
        /// Checked before each user in DoAllCycles; once set, the remaining users are skipped while
        /// the loop finishes its indexes.
        /// </summary>
        private bool m_isStopping;
        /// <summary>
        /// True while DoAllCycles is running; its finally block sets it back to false even when the
        /// run fails.
        /// </summary>
        private bool m_isRunning;
        /// <summary>
        /// Set on each non-read-only run from IHDA.IsMaintenanceDue and read by DoCycle to decide
        /// on user notifications. In read-only mode it keeps the value from the last run that set
        /// it.
        /// </summary>
        private bool m_UserNotificationsDue;

        /// <summary>
        /// Validated settings snapshot taken in the constructor and again at the start of every
        /// DoAllCycles. It differs from the ServerSettings property, which asks Helper for the
        /// configuration at each access.
        /// </summary>
        private ConfigData.ConfigRow m_serverSettings;
        /// <summary>
        /// Created lazily by AssignmentsToApps for the first user of a run and reused for every
        /// later user of that run. DoAllCycles disposes it and sets it to null, so the next run
        /// builds a new one.
        /// </summary>
        private PscAppsGenerator _pscAppsGenerator;
        /// <summary>
        /// Filled with the GUIDs of groupware items that were unlinked because they had no mapping.
        /// CreateItemDuplicateException reads it to give a more specific error when such a GUID is
        /// later recreated.
        /// </summary>
        private List<Guid> _escAppsWithoutMapping;
        /// <summary>
        /// Lowercased lists built from semicolon-separated settings at the start of each
        /// DoAllCycles. IsTestUser and IsAutoLinkFilterDeactivatedForUser iterate them, so they
        /// must be filled before either is called.
        /// </summary>
        private List<string> _testusers;
        private List<string> _AutoLinkFilterDeactivatedForUsers;
        /// <summary>
        /// Created in the constructor with the settings and IHDA. It gathers per-user errors into a
        /// summary during a run and sends the resulting mails in the finally block of DoAllCycles.
        /// </summary>
        public Mail.Service mailService;

        public IHDA IHDA
        {
            get { return m_IHDA; }
        }

        public Helper Helper
        {
            get { return m_Helper; }
        }

        public IPSC IPSC
        {
            get { return m_IPSC; }
        }

        /// <summary>
        /// Converts the Timer setting from seconds to milliseconds; the cast to long comes before
        /// the multiplication, so a large value does not overflow int. Example: Timer 30 gives
        /// 30000.
        /// </summary>
        public long DropFolderTimerInterval
        {
            get
            {

                return (long)m_serverSettings.Timer * 1000;
            }
        }

        /// <summary>
        /// Seconds to milliseconds, computed in long and then cast to int; a product above
        /// int.MaxValue does not fit the result. Example: 300 seconds gives 300000.
        /// </summary>
        public int GarvilixTimerInterval
        {
            get { return (int)(m_serverSettings.GarvilixIntervallSec * 1000L); }
        }

        /// <summary>
        /// Settable from outside the class. DoAllCycles reads it once per user index, so the user
        /// being synchronized at the time always finishes before the run stops.
        /// </summary>
        public bool IsStopping
        {
            get { return m_isStopping; }
            set { m_isStopping = value; }
        }

        public bool IsRunning
        {
            get { return m_isRunning; }
            set { m_isRunning = value; }
        }


        /// <summary>
        /// Null checks give a clear message when an interface was never created or was disposed.
        /// The ServerAvailable calls are relied on to signal failure by throwing, since their
        /// results are not used. DoAllCycles calls this before each user, outside the per-user try
        /// block, so a failure ends the whole run.
        /// </summary>
        private void EnsureHdaAndPscIsAvailable()
        {
            if (m_IHDA == null)
                throw new Exception("Garvilix Server Interface (IHDA) not available");

            if (m_IPSC == null)
                throw new Exception("Project Server Interface (IPSC) not available");

            // check if we can access the hda or the psc -> if not, throw an exception
            m_IHDA.ServerAvailable();
            m_IPSC.ServerAvailable();
        }

        /// <summary>
        /// Returns whatever Helper.ConfigItems gives at the moment of access, not the validated
        /// snapshot in m_serverSettings. Methods reading through this property, such as the
        /// groupware create, update and delete helpers, therefore see the current configuration.
        /// </summary>
        public ConfigData.ConfigRow ServerSettings
        {
            get
            {
                return Helper.ConfigItems();
            }
        }

        /// <summary>
        /// Starts at a fixed early date so that the first run finds more than 24 hours elapsed.
        /// After an auto update it is set to today's midnight, not to the current time.
        /// </summary>
        private DateTime m_AutoUpdateLastRun = DateTime.Parse("1984-01-01");

        public HSC(Caller calledBy, ref Helper helper, ref ITraceLog _traceLog)
        {
            // Fixing en-US on the current thread makes DateTime formatting predictable, for
            // example the #date# literals that AutoLinkFilterCreate writes into filters when it
            // runs on this thread.
            var newculInfo = new CultureInfo("en-US", false);
            System.Threading.Thread.CurrentThread.CurrentCulture = newculInfo;

            this._traceLog = _traceLog;

            m_Helper = helper;

            // May end the process through Environment.Exit when validation reports a fatal
            // problem; in that case nothing below runs.
            m_serverSettings = LoadServerSettingsAndValidate(calledBy);
            // HDA must be initialized before psc, since psc init makes use of the hda object and the conn string.
            m_IHDA = CreateAndInitIHDA(m_serverSettings.AppPath, DBType.SQL);

            // The mail service needs the IHDA instance, so it is created after CreateAndInitIHDA
            // and before IPSC.
            mailService = new Mail.Service(ref _traceLog, m_serverSettings, m_IHDA);

            // The Manager caller asks IPSC to connect to the server during Init, while the service
            // caller creates it without connecting; both use auto-commit.
            if (calledBy == Caller.Manager)
                m_IPSC = CreateAndInitIPSC(m_serverSettings, true, true);
            else // i.e. from the service
                m_IPSC = CreateAndInitIPSC(m_serverSettings, false, true);

            //after HSC, PSC and HDA have been initialized, perform a round of is available checks. If something goes wrong here, an exception will propagate to the outside world
            EnsureHdaAndPscIsAvailable();

            // load license only after HSC, PSC and HDA have been initialized, since the external ver # is being verifed for compatiblity and this will lead to an exception if incompatible. If HSC has a bad version,
            // the user will never get a chance to set up the HSA (if it has a compatible version #)

            // skip for hscImporter
            if (calledBy == Caller.Service)
            {
                // The license is loaded only for the service caller here; DoAllCycles loads it
                // again at the start of every run whoever created the instance.
                LoadLicense(m_serverSettings.AppPath);
            }
        }

        /// <summary>
        /// Validation returns a message and a fatal flag. When the flag is set, the message is
        /// logged as an error and the process ends with exit code 1 rather than throwing. Otherwise
        /// a non-blank message is logged as a warning. For the Manager caller, Helper is also asked
        /// to store changed settings; DoAllCycles always passes Manager, so every run takes that
        /// path.
        /// </summary>
        private ConfigData.ConfigRow LoadServerSettingsAndValidate(Caller calledBy)
        {
            var serverSettings = m_Helper.ConfigItems();

            var validationResult = Helper.SemanticConfigValidation(ref serverSettings, false);
            if (validationResult.Item2)
            {
                if (!string.IsNullOrWhiteSpace(validationResult.Item1)) _traceLog.Error(validationResult.Item1);
                Environment.Exit(1);
            }
            if (!string.IsNullOrWhiteSpace(validationResult.Item1)) _traceLog.Warning(validationResult.Item1);

            if (calledBy == Caller.Manager)
                m_Helper.ServerSettingsUpdateIfHasChanges();

            return serverSettings;
        }

        /// <summary>
        /// Disposes and clears both interfaces; the mail service and _pscAppsGenerator are left as
        /// they are. After this, EnsureHdaAndPscIsAvailable throws its "not available" exceptions.
        /// </summary>
        public void Dispose()
        {
            if (m_IHDA != null)
                m_IHDA.Dispose();

            m_IHDA = null;

            if (m_IPSC != null)
                m_IPSC.Dispose();

            m_IPSC = null;

        }

        /// <summary>
        /// Any failure from the factory or from Init is wrapped in an ApplicationException with a
        /// fixed message and the original as inner exception, so callers see a single error type
        /// for a failed data store connection.
        /// </summary>
        public IHDA CreateAndInitIHDA(string appPath, DBType dbType)
        {
            try
            {
                var hda = InterfaceFactory.CreateDAL(appPath, dbType);
                hda.Init(ref _traceLog, Helper.ConfigItems());

                return hda;
            }
            catch (Exception ex)
            {
                throw new ApplicationException("Connection to Garvilix database failed. ", ex);
            }
        }

        /// <summary>
        /// Init receives the user context by reference, so the new groupware interface can read and
        /// update it. Any failure is wrapped with CONST_IESC_COULD_NOT_BE_STARTED and the original
        /// kept as inner exception.
        /// </summary>
        public IESC CreateAndInitIESC(string appPath, ESCType escType, ref IUserSynchronizationContext userCtx)
        {
            try
            {
                var esc = InterfaceFactory.CreateESC(appPath, escType);
                esc.Init(Helper.ConfigItems(), ref _traceLog, ref userCtx);
                return esc;
            }
            catch (Exception ex)
            {
                throw new ApplicationException(CONST_IESC_COULD_NOT_BE_STARTED, ex);
            }
        }


        /// <summary>
        /// Unlike the IHDA and IESC creators, this one does not wrap exceptions, so factory or Init
        /// errors reach the caller unchanged.
        /// </summary>
        public IPSC CreateAndInitIPSC(ConfigData.ConfigRow serverSettings, bool ConnectToServer, bool autoCommit)
        {
            var psc = InterfaceFactory.CreatePSC(serverSettings);

            psc.Init(ref _traceLog, serverSettings, ConnectToServer);
            psc.SetAutoCommit(autoCommit);

            return psc;
        }

        // IESC must be initialized for each user sync context, since user dependent ESC interface might be necessary (ODB interface)
        internal void SetIESCForUser(ref IUserSynchronizationContext userCtx)
        {
            // The context's interface is cleared and its time zone set to local first. The
            // connector value then decides: null or "Outlook" yields ODB; "Exchange" requires both
            // credentials and takes the type from ExchangeInterface, parsed case-insensitively;
            // any other value throws NotSupportedException.
            userCtx.Esc = null;
            userCtx.TimeZone = TimeZoneInfo.Local;

            if (userCtx.UserSettings.IsGroupwareConnectorNull() == false)
            {
                var gwc = userCtx.UserSettings.GroupwareConnector ?? "";
                if (gwc == "Outlook")
                {
                    userCtx.Esc = CreateAndInitIESC(ServerSettings.AppPath, ESCType.ODB, ref userCtx);
                    return;
                }
                else if (gwc == "Exchange")
                {
                    if (ServerSettings.IsExchangeUsernameNull() || ServerSettings.IsExchangePasswordNull())
                    {
                        // The ODB interface is assigned before throwing, so a caller that catches
                        // the exception still finds a usable interface on the context.
                        userCtx.Esc = CreateAndInitIESC(ServerSettings.AppPath, ESCType.ODB, ref userCtx);
                        throw new Exception(CONST_EXCHANGE_USER_NAME_OR_PASSWORD_EMPTY);
                    }

                    var exchangeInterfaceType = ESCType.EWS;
                    Enum.TryParse(ServerSettings.ExchangeInterface, true, out exchangeInterfaceType);
                    userCtx.Esc = CreateAndInitIESC(ServerSettings.AppPath, exchangeInterfaceType, ref userCtx);
                    return;
                }
                else
                {
                    throw new NotSupportedException("The specified groupware connector is not supported");
                }
            }
            else
            {
                userCtx.Esc = CreateAndInitIESC(ServerSettings.AppPath, ESCType.ODB, ref userCtx);
            }
        }

        /// <summary>
        /// Builds a new stack of seven rules on each call, all sharing this instance, the user
        /// context and the validator. RulesProcessor calls it once per change row and walks the
        /// rules in this order, so the order decides which rule wins a priority tie and where an
        /// EndPoint rule stops the scan.
        /// </summary>
        private RuleStack AddRules(ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator)
        {
            RuleStack ruleStack = new RuleStack();
            ruleStack.Add(new RuleAddedInPSC(ref _traceLog, this, ref userCtx, ref escAppsValidator));
            ruleStack.Add(new RuleDeletedInPSC(ref _traceLog, this, ref userCtx, ref escAppsValidator));
            ruleStack.Add(new RuleModifiedInPSC(ref _traceLog, this, ref userCtx, ref escAppsValidator));
            ruleStack.Add(new RuleAddedInESC(ref _traceLog, this, ref userCtx, ref escAppsValidator));
            ruleStack.Add(new RuleDeletedInESC(ref _traceLog, this, ref userCtx, ref escAppsValidator));
            ruleStack.Add(new RuleModifiedInESC(ref _traceLog, this, ref userCtx, ref escAppsValidator));
            ruleStack.Add(new RuleIgnore(ref _traceLog, this, ref userCtx, ref escAppsValidator));

            return ruleStack;
        }

        /// <summary>
        /// An item counts as an Garvilix item only if it has categories, has billing information
        /// that is a non-empty, non-Guid.Empty string, and its categories contain the configured
        /// category. The category test is a substring Contains, not a match on a single category
        /// entry.
        /// </summary>
        private bool IsGarvilixItem(datasetApps.AppsRow row)
        {
            if (CategoriesNotNull(row) && BillingInfoValidGuid(row) && row.APP_CATEGORIES.Contains(m_serverSettings.Category))
            {
                return true;
            }

            return false;
        }

        /// <summary>
        /// Only checks for DBNull; an empty category string passes here and is then handled by the
        /// Contains test in IsGarvilixItem.
        /// </summary>
        private bool CategoriesNotNull(datasetApps.AppsRow row)
        {
            return row.IsAPP_CATEGORIESNull() == false;
        }

        /// <summary>
        /// The value is not parsed as a GUID: only DBNull, an empty string and text equal to
        /// Guid.Empty.ToString() are rejected, so any other text passes.
        /// </summary>
        private bool BillingInfoValidGuid(datasetApps.AppsRow row)
        {
            if (row.IsAPP_BILLING_INFORMATIONNull() == false
                && string.IsNullOrEmpty(row.APP_BILLING_INFORMATION) == false
                && (row.APP_BILLING_INFORMATION ?? "") != Guid.Empty.ToString())
            {
                return true;
            }

            return false;
        }

        /// <summary>
        /// DoAllCycles stores this value in the settings row on every run.
        /// </summary>
        public string GetPwaUrl()
        {
            return m_IPSC.GetPwaUrl();
        }

        public void DoAllCycles()
        {
            try
            {
                // Set before any work so outside callers can see a run in progress; the finally
                // block clears it.
                m_isRunning = true;
                Stopwatch stopWatchCompleteSync = new Stopwatch();
                stopWatchCompleteSync.Start();

                // Order: start a new log run, reload and revalidate the configuration, pass it to
                // the trace log, tidy file logs if diagnostic logging is on, then start a new log
                // file if due. Validation can end the process before any user is touched.
                _traceLog.StartNewRun();

                m_Helper.ReloadConfig();

                m_serverSettings = LoadServerSettingsAndValidate(Caller.Manager);
                _traceLog.UpdateConfig(m_serverSettings);

                if (m_serverSettings.DiagnosticLoggingEnabled)
                    FileLog.Maintenance(m_serverSettings);

                _traceLog.StartNewFileIfApplicable();

                // if this.hsc is not fresh from the factory, attempt to re-load the license.
                // The license will get loaded with exception throwing if wrong. This will shut down this
                // function and leave the exception to be picked up by the hsc manager.
                // BUT:we want to cover the license expire at the line below the check
                LoadLicense(m_serverSettings.AppPath);
                // if the license is not valid or if we don't have a current context, we cannot proceed.
                if (LicensingReadState() == ExpireState.Indeterminatable)
                {
                    LicensingLogText();
                    return;
                }

                // Rebuilt on every run from the current settings, so edited lists take effect on
                // the next cycle without a restart.
                _testusers = GetListFromSemicolonSeparatedString(m_serverSettings.TestUserWindowsAccount);
                _AutoLinkFilterDeactivatedForUsers = GetListFromSemicolonSeparatedString(m_serverSettings.AutoLinkFilterDeactivatedForUsers);

                // This GUID is passed unchanged to migration, FastLane synchronization and
                // DoCycle.
                Guid psGuid = new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB");

                // In read-only mode migration, health check and maintenance are all skipped, and
                // m_UserNotificationsDue keeps its previous value.
                if (m_serverSettings.ServerIsReadOnly == false)
                {
                    Migration(psGuid);
                    HealthCheck(psGuid);

                    if (m_IHDA.IsMaintenanceDue())
                    {
                        m_UserNotificationsDue = true;
                        _traceLog.Verbose("Maintenance due");
                        Maintenance();
                    }
                    else
                    {
                        m_UserNotificationsDue = false;
                        _traceLog.Verbose("Maintenance not due");
                    }
                }

                bool autoUpdate = false;
                // Example: the last auto update set midnight as the reference; a run at 09:00 the
                // next day is 33 hours later and qualifies, while a run at 23:00 the same day is
                // 23 hours later and does not. If settings block it, the reference stays unchanged
                // and the check repeats next run.
                if (DateTime.Now.Subtract(m_AutoUpdateLastRun).TotalHours > 24)
                {
                    if (m_serverSettings.WriteBack & !m_serverSettings.ServerIsReadOnly & m_serverSettings.AutoUpdateEnabled)
                    {
                        autoUpdate = true;
                        m_AutoUpdateLastRun = DateTime.Today;
                        _traceLog.Verbose("AutoUpdate: True");
                    }
                }
                else
                {
                    autoUpdate = false;
                    _traceLog.Verbose("AutoUpdate: False");
                }

                // The URL is written into the settings snapshot so code reading m_serverSettings
                // later in this run sees it.
                m_serverSettings.PwaUrl = GetPwaUrl();

                // Exactly one branch runs. The Default component always uses the Stud.IP user
                // management, whatever UserManagementEnabled says; Prc16 uses PrCUserManager only
                // when enabled; every other component uses UsersManage only when enabled.
                if (m_serverSettings.ProjectServerComponent == ProjectServerComponent.Default)
                    StudIPUsersManage();
                else if (m_serverSettings.ProjectServerComponent == ProjectServerComponent.Prc16 && m_serverSettings.UserManagementEnabled)
                {
                    var prCUserManager = new PrCUserManager(ref _traceLog, m_IPSC, m_IHDA, UsersRead(), m_IHDA.UserSettingsRead());
                    prCUserManager.PrCUsersManage();
                }
                else if (m_serverSettings.UserManagementEnabled)
                    UsersManage();

                // Users are read after user management, so accounts added or removed above are
                // already reflected. With no users the loop body never runs, so the queues are
                // processed once here instead.
                using (var users = UsersRead())
                {
                    if (users.Users.Count == 0)
                    {
                        ProcessPrCQueues();
                    }

                    for (int indexUsers = 0, loopTo = users.Users.Count - 1; indexUsers <= loopTo; indexUsers++)
                    {
                        // Both calls sit outside the per-user try block: an unavailable interface
                        // ends the whole run through the outer catch, while errors inside a user's
                        // sync only skip that user.
                        EnsureHdaAndPscIsAvailable();

                        ProcessPrCQueues();

                        try
                        {
                            if (IsStopping == false)
                            {
                                // FastLane users are served before each regular user. Their
                                // processing throttles itself to once a minute for non-default
                                // components, so most of these calls return quickly.
                                if (m_serverSettings.FastLaneEnabled)
                                {
                                    SynchronizeFastLaneUsers(psGuid, autoUpdate);
                                }
                                
                                var user = users.Users[indexUsers];
                                var windowsAccount = Conversions.ToString(user["WindowsAccount"]);
                                IUserSynchronizationContext userCtx = null;

                                try
                                {
                                    // Users filtered out by test-user settings or missing from the
                                    // project server are skipped. A user error is caught below and
                                    // logged, so the next user still runs; DoCycle has already
                                    // added it to the mail summary before rethrowing.
                                    if (ShouldUserBeSynced(windowsAccount, user.UserGUID))
                                    {
                                        userCtx = CreateAndInitUserContext(user);
                                        DoCycle(ref userCtx, psGuid, autoUpdate, indexUsers, users.Users.Count, "Regular");
                                    }
                                }
                                catch (PrimaryEmailAddressNotFoundException)
                                {
                                    _traceLog.Error("No Exchange mailbox for user " + TraceLog.GetSensitiveDataString(windowsAccount, m_serverSettings.LogSensitiveData));
                                }
                                catch (Exception ex)
                                {
                                    // The e-mail part of the message stays "<NOT KNOWN>" unless
                                    // the context was created and its settings carry an address.
                                    var windowsAccountAndUserEmailStringForSummary = "<NOT KNOWN>";
                                    if (userCtx != null && userCtx.UserSettings != null && !userCtx.UserSettings.IsEMailAddressNull())
                                        windowsAccountAndUserEmailStringForSummary = userCtx.EMail;
                                    
                                    _traceLog.Error(ex, string.Format("Failed to complete synchronization for user {0} with email address {1}", TraceLog.GetSensitiveDataString(windowsAccount, m_serverSettings.LogSensitiveData), TraceLog.GetSensitiveDataString(windowsAccountAndUserEmailStringForSummary, m_serverSettings.LogSensitiveData)));
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            _traceLog.Error(ex, "Unexpected error caught for DoAllCycles");
                        }
                    }
                    // Passing null clears the user context held by the trace log, so the closing
                    // timing message is not tied to the last user.
                    IUserSynchronizationContext userCtx1 = null;
                    _traceLog.SetUserCtx(ref userCtx1);
                    stopWatchCompleteSync.Stop();
                    _traceLog.Verbose($"Sync for all users completed in {(stopWatchCompleteSync.Elapsed).ToGarvilixFormat()}");
                }
            }

            catch (Exception ex)
            {
                // Nothing is rethrown, so callers of DoAllCycles never see exceptions from a run;
                // errors reach them only through the log and the summary mail.
                _traceLog.Error(ex, "DoAllCycles");
                mailService.AddErrorToSummary("DoAllCycles", ex.ToString());

            }
            finally
            {
                // Summary mails are sent and the mail service is reset before the generator and
                // IPSC are disposed. Disposing the generator and setting it to null makes
                // AssignmentsToApps build a new one next run.
                if (mailService != null)
                {
                    SendMailsResultingFromSyncIfNecessary();
                    mailService.PrepareForNextCycle();
                }

                if (_pscAppsGenerator != null)
                {
                    _pscAppsGenerator.Dispose();
                    _pscAppsGenerator = null;
                }

                m_IPSC.Dispose();
                m_isRunning = false;
            }
        }

        /// <summary>
        /// Only runs when Globals.IsAzure is set. The statusing queue is processed only when
        /// processing the publish queue returns true.
        /// </summary>
        private void ProcessPrCQueues()
        {
            if (Globals.IsAzure)
            {
                _traceLog.Verbose("Start processing of publish and statusing queue");
                var shouldProcessStatusingQueue = m_IHDA.ProcessPublishQueue();
                if (shouldProcessStatusingQueue) m_IHDA.ProcessStatusingQueue();
                _traceLog.Verbose("Finished processing of publish and statusing queue");
            }
        }

        /// <summary>
        /// The account is lowercased and matched against the test-user list as a case-insensitive
        /// substring. If both SyncTestUserOnly and DoNotSyncTestUser are set, every user is
        /// skipped: non-test users by the first check, test users by the second. The project server
        /// existence check applies only to the Default component with the "Stud.IP" layout.
        /// </summary>
        private bool ShouldUserBeSynced(string WindowsAccount, Guid UserGUID)
        {
            if (m_serverSettings.SyncTestUserOnly & !IsTestUser(WindowsAccount.ToLower()))
            {
                _traceLog.Warning("Exit, because only test users are synchronized. User " + TraceLog.GetSensitiveDataString(WindowsAccount, m_serverSettings.LogSensitiveData) + " is not a test user. User Guid: " + UserGUID);
                return false;
            }

            if (m_serverSettings.DoNotSyncTestUser & IsTestUser(WindowsAccount.ToLower()))
            {
                _traceLog.Warning("Exit, because test users will not be synchronized. User " + TraceLog.GetSensitiveDataString(WindowsAccount, m_serverSettings.LogSensitiveData) + " is a test user. User Guid: " + UserGUID);
                return false;
            }

            if (m_serverSettings.ProjectServerComponent == ProjectServerComponent.Default && m_serverSettings.BodyLayoutFor == "Stud.IP")
            {
                if (!m_IPSC.UserExists(WindowsAccount))
                {
                    _traceLog.Warning("User " + WindowsAccount + " doesn't exist anymore in PSC. He will be skipped.");
                    return false;
                }
            }
            return true;
        }

        /// <summary>
        /// For non-default components the queue is read for the window from the stored last check
        /// up to now, and at most once a minute. Now is captured before reading, so entries
        /// arriving during processing fall into the next window. The Default component reads with
        /// default dates, has no throttle and stores no check time.
        /// </summary>
        private void SynchronizeFastLaneUsers(Guid psGuid, bool autoUpdate)
        {
            var now = DateTime.Now;
            StringCollection fastLaneUsers;
            if (m_serverSettings.ProjectServerComponent != ProjectServerComponent.Default)
            {
                var lastCheck = m_IHDA.GetIniFastLaneLastCheck();
                if ((now - lastCheck).TotalMinutes < 1)
                {
                    return;
                }

                _traceLog.Verbose(string.Format("Read FastLane User from Project Published Queue for TimeSpan: {0} and {1}",
                    lastCheck.ToShortTimeString(), now.ToShortTimeString()));
                // Read and delete happen in one call, so a user whose FastLane sync fails is not
                // retried from the queue and is only synchronized again through the regular loop.
                fastLaneUsers = m_IPSC.FastLaneUsersReadAndDeleteQueue(lastCheck, now);
            }
            else
            {
                fastLaneUsers = m_IPSC.FastLaneUsersReadAndDeleteQueue(default(DateTime), default(DateTime));
            }

            _traceLog.Verbose(string.Format("FastLane sync started for {0} user(s)", fastLaneUsers.Count));
            
            for (int i = 0, loopTo = fastLaneUsers.Count - 1; i <= loopTo; i++)
            {
                SynchronizeFastLaneUser(fastLaneUsers[i], psGuid, autoUpdate, i, fastLaneUsers.Count);
            }

            if (m_serverSettings.ProjectServerComponent != ProjectServerComponent.Default)
            {
                // Stored even when individual users failed, since SynchronizeFastLaneUser swallows
                // their exceptions.
                m_IHDA.SetIniFastLaneLastCheck(now);
                _traceLog.Verbose("FastLane sync completed");
            }
        }

        /// <summary>
        /// Catches every exception, so one failing FastLane user neither stops the others nor
        /// blocks the check-time update.
        /// </summary>
        private void SynchronizeFastLaneUser(string windowsAccount, Guid psGuid, bool autoUpdate, int userIndex, int userCount)
        {
            try
            {
                TrySynchronizeFastLaneUser(windowsAccount, psGuid, autoUpdate, userIndex, userCount);
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex, "Failed to complete FastLane synch for user " + windowsAccount);
            }
        }

        /// <summary>
        /// The account must match exactly one stored user and pass ShouldUserBeSynced. An unknown
        /// account returns null from FindUserBy and is skipped without a log entry.
        /// </summary>
        private void TrySynchronizeFastLaneUser(string windowsAccount, Guid psGuid, bool autoUpdate, int userIndex, int userCount)
        {
            var user = FindUserBy(windowsAccount);
            if (user != null && ShouldUserBeSynced(windowsAccount, user.UserGUID))
            {
                var userCtx = CreateAndInitUserContext(user);
                DoCycle(ref userCtx, psGuid, autoUpdate, userIndex, userCount, "FastLane");
            }
        }

        /// <summary>
        /// Returns the single match, null for no match, and throws for several matches with the
        /// account stored in the exception's Data.
        /// </summary>
        private datasetUsers.UsersRow FindUserBy(string windowsAccount)
        {
            var users = m_IHDA.UserRead(windowsAccount).Users;
            var count = users.Count;

            if (count == 1)
                return users[0];

            if (count > 1)
            {
                Exception ex = new Exception("Multiple users for Windows account in table Users");
                ex.Data.Add("WindowsAccount", windowsAccount);
                throw ex;
            }

            return null;
        }

        internal void DoCycle(ref IUserSynchronizationContext userCtx, Guid psGuid, bool autoUpdate, int userIndex, int userCount, string userQueueType)
        {
            // Every catch block sets this flag, and the finally block rolls the context back when
            // it is set, so a failed user commits nothing through the context.
            bool chuckUserSettingsOnError = false;

            try
            {
                // The index is zero-based and printed plus one: index 0 of 5 users reads "1 of 5".
                _traceLog.Verbose($"Starting sync for user {TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, m_serverSettings.LogSensitiveData)} with the ID '{userCtx.User.UserGUID}' ({userQueueType}-queue: {userIndex + 1} of {userCount})");

                Stopwatch stopWatchOneUser = new Stopwatch();
                stopWatchOneUser.Start();
                // One validator per user cycle; it is passed by reference into the item-type
                // check, the reads and every rule.
                ExchangeAppsValidator escAppsValidator = new ExchangeAppsValidator(ref _traceLog, m_serverSettings, ref mailService);

                // ManageItemTypeChange is skipped for the Stud.IP and norneno layouts, even when
                // it is enabled in the settings.
                if (m_serverSettings.BodyLayoutFor != "Stud.IP" && m_serverSettings.BodyLayoutFor != "norneno")
                {
                    _traceLog.Verbose("ManageItemTypeChange");
                    if (m_serverSettings.ManageItemTypeChangeEnabled)
                        ManageItemTypeChange(ref userCtx, ref escAppsValidator);
                }
                else
                {
                    _traceLog.Information($"ManageItemTypeChange skipped since BodyLayoutFor: {m_serverSettings.BodyLayoutFor}");
                }

                _traceLog.Verbose("ESCAppsReadAndManage");
                // The user's CreateTaskAsOutlookType value picks tasks or appointments.
                // EscAppsReadAndManage returns only items with billing information whose mapping
                // belongs to this user, sorted by start.
                var itemType = (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType);
                using (var escApps = EscAppsReadAndManage(ref userCtx, itemType, ref escAppsValidator))
                {
                    // In appointment mode the configured category is removed from items that carry
                    // no billing information.
                    if (userCtx.UserSettings.CreateTaskAsOutlookType == (int)ItemType.Appointment)
                        RemoveGarvilixCategoryForAllNoBilling(ref userCtx, escAppsValidator);

                    _traceLog.Verbose("escApps count: " + escApps.Apps.Count);
                    _traceLog.Information("escApp: " + TraceLog.GetDatasetAppsString(escApps, m_serverSettings.LogSensitiveData));

                    bool clientIntegration;
                    // Only the "Outlook" connector counts as client integration; a null connector
                    // also leaves it false.
                    if (!(userCtx.UserSettings.IsGroupwareConnectorNull()))
                    {
                        if ((userCtx.UserSettings.GroupwareConnector??"")=="Outlook")
                            clientIntegration = true;
                        else 
                            clientIntegration = false;
                    }
                    else
                    {
                        clientIntegration = false;
                    }
                        

                    // Duplicate handling runs only when a connector is set and it is not
                    // "Outlook". A null connector skips it as well, although the log text names
                    // client integration.
                    if (userCtx.UserSettings.IsGroupwareConnectorNull() == false && !clientIntegration)
                    {
                        datasetApps DsApps = escApps;
                        HandleDuplicates(ref userCtx, ref DsApps);
                    }
                    else
                    {
                        _traceLog.Verbose("HandleDuplicates skipped since client integration");
                    }

                    _traceLog.Information("escApps: " + escApps.Apps.Count);
                    _traceLog.Information("escApp:" + TraceLog.GetDatasetAppsString(escApps, m_serverSettings.LogSensitiveData));

                    // Limit and overlap checks apply only to appointments, and only when WriteBack
                    // or AbsenceTaskSendOnly is on.
                    if (itemType == ItemType.Appointment)
                    {
                        if (m_serverSettings.WriteBack || m_serverSettings.AbsenceTaskSendOnly)
                            escAppsValidator.ValidateLimitsAndOverlaps(ref userCtx, escApps);
                    }

                    _traceLog.Information("escApps: " + escApps.Apps.Count);
                    _traceLog.Information("escApps:" + TraceLog.GetDatasetAppsString(escApps, m_serverSettings.LogSensitiveData));

                    datasetApps hscApps = null;

                    // These are the apps stored after the previous cycle; comparing them with the
                    // groupware items yields the groupware-side changes.
                    hscApps = m_IHDA.HscAppsRead(userCtx.User.UserGUID);

                    _traceLog.Information("hscApps: " + hscApps.Apps.Count);
                    _traceLog.Information("hscApps:" + TraceLog.GetDatasetAppsString(hscApps, m_serverSettings.LogSensitiveData));

                    _traceLog.Verbose("ESCompareApps");
                    datasetChangeLog dtsChanges = new datasetChangeLog();
                    // The groupware pass uses syncWay 3 and the project pass below uses 1; both
                    // write rows into a change log that RulesProcessor then works through.
                    dtsChanges = ESCompareApps(ref userCtx, 3, escApps, hscApps, dtsChanges, false);

                    // if the history is only written when we have a differentiating app,
                    // it is not good to search the history table
                    if (m_serverSettings.DiffGramHistoryEnabled)
                    {
                        LogChangesToDiffGramHistory(dtsChanges);
                    }


                    _traceLog.Verbose("ESC Rulesprocessor");
                    // The groupware changes are applied before the project side is read, so
                    // assignment updates made by these rules are visible to the project pass.
                    RulesProcessor(ref userCtx, ref escAppsValidator, dtsChanges);

                    // Setting this to null makes PSCompareApps start a new change log, so rows
                    // already handled in the first pass are not passed to RulesProcessor again.
                    dtsChanges = null;

                    AutoLinkUpdateAndDeleteAssignmentsAndUpdateAndDeleteManualLinkedTasks(ref userCtx);

                    // AssignmentsToApps builds the project-side apps from the rows in
                    // userCtx.HscAbos.
                    var pscApps = AssignmentsToApps(ref userCtx, psGuid);

                    _traceLog.Information("Number of apps from PSC: " + pscApps.Tables[0].Rows.Count);
                    _traceLog.Information("pscApp:" + TraceLog.GetDatasetAppsString(pscApps, m_serverSettings.LogSensitiveData));

                        // Read again after the first rules pass, so the project comparison works
                        // against the stored apps as they are now and not the copy read earlier.
                        hscApps = m_IHDA.HscAppsRead(userCtx.User.UserGUID);

                        _traceLog.Verbose("PSCompareApps");

                        dtsChanges = PSCompareApps(ref userCtx,
                            1,
                            pscApps,
                            hscApps,
                            dtsChanges);

                        // if the history is only written when we have a differentiating app,
                        // it is not good to search the history table
                        if (m_serverSettings.DiffGramHistoryEnabled)
                        {
                            LogChangesToDiffGramHistory(dtsChanges);
                        }


                        _traceLog.Verbose("PSC RulesProcessor");
                        RulesProcessor(ref userCtx, ref escAppsValidator, dtsChanges);

                    if (!ServerSettings.ServerIsReadOnly)
                    {
                        // ServerSettings is used here, so the current configuration decides, not
                        // the run snapshot.
                        AutoUpdateActualWork(ref userCtx, autoUpdate);
                    }

                    if (ServerSettings.SendUpdateForAllTasks)
                    {
                        _traceLog.Verbose("Start submit to PSC");
                        // A null first argument is passed to StatusSubmit when every task is to be
                        // submitted.
                        userCtx.Psc.StatusSubmit(null, userCtx.UserSettings, "sent by Garvilix Server");
                    }

                    // Notifications need the feature on plus either sending on each sync or a
                    // maintenance-due run.
                    if (m_serverSettings.UserNotificationsEnabled && (m_serverSettings.UserNotificationsSendOnSync || m_UserNotificationsDue))
                    {
                        _traceLog.Verbose("Start sending user notifications");
                        SendUserNotifications(ref userCtx);
                    }

                    // Clearing the date after a successful cycle lets a later authorization
                    // failure send a new request; HandleUnauthorizedEscAccess sends nothing while
                    // this date is set.
                    if (!userCtx.UserSettings.IsPermissionRequestSentOnNull())
                    {
                        userCtx.UserSettings.SetPermissionRequestSentOnNull();
                        _traceLog.Verbose($"Permissions for user {TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, m_serverSettings.LogSensitiveData)} have been modified. Synchronization cycle for this user has been completed successfully.");
                    }

                    // The success bookkeeping ends with Commit, so any exception before this point
                    // leads to a rollback in the finally block instead.
                    userCtx.UserSettings.PermissionGrantFailedReason = string.Empty;
                    userCtx.UserSettings.LastSyncDate = DateTime.UtcNow;
                    mailService.ResetUserError(userCtx.WindowsAccount);
                    userCtx.Commit();
                    stopWatchOneUser.Stop();
                    _traceLog.Force($"Sync for user {TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, m_serverSettings.LogSensitiveData)} completed successfully in {(stopWatchOneUser.Elapsed).ToGarvilixFormat()}", LogEntryType.Information);
                }
            }
            catch (EscAuthorizationException ex)
            {
                chuckUserSettingsOnError = true;
                try
                {
                    HandleUnauthorizedEscAccess(ref userCtx, ex);
                }
                catch(Exception autorzExpEx)
                {
                    userCtx.UserSettings.PermissionGrantFailedReason = autorzExpEx.ToString();
                    mailService.AddErrorToSummary(TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, userCtx.User.UserGUID.ToString(), m_serverSettings.LogSensitiveData), CreateSyncErrorStringForSummary(userCtx.UserSettings.PermissionGrantFailedReason, autorzExpEx));
                    throw;
                }
            }
            catch (ResourceNotFoundException)
            {
                chuckUserSettingsOnError = true;
                try
                {
                    _traceLog.Error($"Sync for user {TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, m_serverSettings.LogSensitiveData)} skipped\r\n");
                }
                catch (Exception Ex)
                {
                    throw;
                }
            }
            catch (Exception ex)
            {
                chuckUserSettingsOnError = true;
                if (userCtx.UserSettings != null)
                {
                    userCtx.UserSettings.PermissionGrantFailedReason = ex.ToString();
                    mailService.AddErrorToSummary(TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, userCtx.User.UserGUID.ToString(), m_serverSettings.LogSensitiveData), CreateSyncErrorStringForSummary(userCtx.UserSettings.PermissionGrantFailedReason, ex));
                }
                throw;
            }
            finally
            {
                // Order matters: roll back on error, save the user settings, then dispose the
                // context. The ref parameter is set to null so the caller's variable no longer
                // refers to the disposed context.
                if (chuckUserSettingsOnError && userCtx != null)
                {
                    userCtx.Rollback();
                }

                m_IHDA.UserSettingsUpdate(userCtx.UserSettings);

                if (userCtx != null)
                {
                    userCtx.Dispose();
                    userCtx = null;
                }
            }
        }

        /// <summary>
        /// Starts with the message and appends the help link of the exception and of its inner
        /// exception when they are set, each followed by a line break. Used for summary entries in
        /// DoCycle.
        /// </summary>
        private string CreateSyncErrorStringForSummary(string message, Exception ex)
        {
            StringBuilder stringBuilder = new StringBuilder(message);

            if (!String.IsNullOrEmpty(ex.HelpLink))
            {
                stringBuilder.AppendLine("Helplink: " + ex.HelpLink);
            }

            if (ex.InnerException !=null && !String.IsNullOrEmpty(ex.InnerException.HelpLink))
            {
                stringBuilder.AppendLine("Helplink inner exception: " + ex.InnerException.HelpLink);
            }

            return stringBuilder.ToString();
        }

        /// <summary>
        /// Only Outlook client users can have multiple Garvilix client instances to check.
        /// </summary>
        private bool ShouldCheckForMultipleGarvilixClientsUsage(ref IUserSynchronizationContext userCtx)
        {
            if (userCtx.UserSettings.IsGroupwareConnectorNull() == false
                && (userCtx.UserSettings.GroupwareConnector??"")=="Outlook")
            {
                return true;
            }

            return false;
        }

        /// <summary>
        /// Counts ODB actions recorded from client profiles other than the one in
        /// SetByLocalUserProfileGuid; any count above zero triggers
        /// HandleMultipleGarvilixClientsUsage.
        /// </summary>
        private void CheckForMultipleGarvilixClientsUsage(ref IUserSynchronizationContext userCtx)
        {
            var count = m_IHDA.CountUserODBActionsDoneFromOtherGarvilixClients(userCtx.User.UserGUID, userCtx.UserSettings.SetByLocalUserProfileGuid);
            if (count > 0)
            {
                HandleMultipleGarvilixClientsUsage(ref userCtx);
            }
        }

        /// <summary>
        /// The message keeps a {0} placeholder that the switch fills with the behavior text.
        /// StopSync throws and so ends the user's cycle; IgnoreAndStopSync logs a warning and
        /// IgnoreAndContinueSync logs information, both with the default text; any other value does
        /// nothing.
        /// </summary>
        private void HandleMultipleGarvilixClientsUsage(ref IUserSynchronizationContext userCtx)
        {
            StringBuilder message = new StringBuilder();
            message.Append("Garvilix has detected that the user has already used other instance(s) of Garvilix Client as the one currently registered with the user. ");
            message.AppendFormat("The user's currently registered local profile ID is '{0}'.", userCtx.UserSettings.SetByLocalUserProfileGuid).AppendLine();
            message.Append("Because Garvilix does not support the usage of multiple instances of Garvilix Client, {0}.").AppendLine();
            message.Append("Information about how to remediate the problem can be found on the Garvilix Community web site at http://community.garvilix.com/forums/thread/615.aspx.");

            string multipleClientsBehaviorText = "the sync of the user might produce unexpected results";
            switch (m_serverSettings.MultipleClientsPerUserHandling)
            {
                case (int)enumMultipleGarvilixClientsPerUserHandling.StopSync:
                    multipleClientsBehaviorText = "the sync of the user will be stopped";
                    throw new Exception(string.Format(message.ToString(), multipleClientsBehaviorText));
                case (int)enumMultipleGarvilixClientsPerUserHandling.IgnoreAndStopSync:
                    _traceLog.Warning(string.Format(message.ToString(), multipleClientsBehaviorText));
                    break;
                case (int)enumMultipleGarvilixClientsPerUserHandling.IgnoreAndContinueSync:
                    _traceLog.Information(string.Format(message.ToString(), multipleClientsBehaviorText));
                    break;
                default:

                    break;
            }
        }

        private void CleanUpEscApps(ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator)
        {
            // A ref parameter cannot be captured by a lambda in C#, so the Where predicate uses
            // this local copy of the same reference.
            var userCtxByRefCannotBeUsedInLambdaSoHereIsALocalCopy = userCtx;
            _traceLog.Verbose($"Begin cleanup esc apps older than {userCtx.UserSettings.CleanupDays} days");
            // ToList runs the filter once before deleting, so the deletes do not change the
            // sequence being filtered.
            var apps = ReadAllEscItems(ref userCtx, ref escAppsValidator).Apps.Where(a =>
                IsGoodForCleanup(ref userCtxByRefCannotBeUsedInLambdaSoHereIsALocalCopy, a)).ToList();
            foreach (var app in apps)
            {
                EscAppDelete(ref userCtx, app, (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType));
            }
            _traceLog.Verbose("Cleanup completed");
        }

        /// <summary>
        /// Example with CleanupDays 30: an item that ended 40 days ago is old enough. A recurring
        /// master is kept if it has no last-occurrence end or that end is at most 30 days back. A
        /// non-recurring item is never treated as an open series.
        /// </summary>
        private bool IsGoodForCleanup(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow app)
        {
            var isOlderThanCleanupDays = DateTime.Today.Subtract(app.APP_END.Date).TotalDays > userCtx.UserSettings.CleanupDays;
            var isOpenOrRecentRecurringSeries = app.APP_TYPE == (int)AppointmentType.RecurringMaster && (app.IsAPP_LASTOCCURRENCE_ENDNull() ||
                                             DateTime.Today.Subtract(app.APP_LASTOCCURRENCE_END.Date).TotalDays <= userCtx.UserSettings.CleanupDays);
            return isOlderThanCleanupDays && !isOpenOrRecentRecurringSeries;
        }

        private datasetApps ReadAllEscItems(ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator)
        {
            var itemType = (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType);
            // Items are read both with and without the billing-information filter, and the two
            // results are merged into one new dataset.
            var escAppsWithoutBillingInformation = ReadEscApps(ref userCtx, itemType, true, ref escAppsValidator);
            var escAppsWithBillingInformation = ReadEscApps(ref userCtx, itemType, false, ref escAppsValidator);
            datasetApps mergedEscApps = new datasetApps();
            mergedEscApps.Merge(escAppsWithoutBillingInformation);
            mergedEscApps.Merge(escAppsWithBillingInformation);
            return mergedEscApps;
        }

        /// <summary>
        /// Returns an empty dataset when neither the user's AutoLinkMyTasks nor the server's
        /// AutoLinkAllAssignments is on, so later steps see no auto-link assignments.
        /// </summary>
        private datasetAbos AssignmentsReadForAutoLink(ref IUserSynchronizationContext userCtx)
        {
            if (userCtx.UserSettings.AutoLinkMyTasks == false && m_serverSettings.AutoLinkAllAssignments == false)
            {
                _traceLog.Verbose("AutoLinkMyTask disabled");
                return new datasetAbos();
            }

            _traceLog.Verbose("Read auto link assignments from PSC");
            // Built with the project server column names first; for the three components below it
            // is rebuilt with abo column names and the first result is discarded.
            var autoLinkFilter = AutoLinkFilterCreate(m_serverSettings, userCtx.UserSettings, false);

            // For these components the filter is built with the Abos column names (forAbos true).
            // For the others it uses the PSC assignment column names.
            if (m_serverSettings.ProjectServerComponent == ProjectServerComponent.Prc17Api
                || m_serverSettings.ProjectServerComponent == ProjectServerComponent.Online
                || m_serverSettings.ProjectServerComponent == ProjectServerComponent.Prc16)
                autoLinkFilter = AutoLinkFilterCreate(m_serverSettings, userCtx.UserSettings, true);

            var autoLinkAssignments = userCtx.Psc.AssignmentsRead(userCtx.User, userCtx.UserSettings, autoLinkFilter);

            _traceLog.Information("Number of auto link assignments from PSC: " + autoLinkAssignments.Abos.Count);
            _traceLog.Information("pscAbos: " + TraceLog.GetDatasetAbosString(autoLinkAssignments, m_serverSettings.LogSensitiveData));

            return autoLinkAssignments;
        }

        /// <summary>
        /// Wraps one mapping row in a new dataset and stores it through MappingUpdateAll.
        /// </summary>
        private void CreateMapping(datasetApps.AppsRow app, datasetAbos.AbosRow newAbo)
        {
            var dbMappings = new datasetMappings();
            MappingAddToDataset(dbMappings, newAbo.AboGUID, app.APP_GUID, newAbo.UserGUID);
            m_IHDA.MappingUpdateAll(dbMappings);
        }

        /// <summary>
        /// Creates an unsaved abo from a groupware item. Work is the minute difference times 1000:
        /// 09:00 to 10:30 gives 90 minutes and 90000, and actual work equals planned work. Numeric
        /// IDs are set to -1, assignment and task GUIDs equal the new abo GUID, and the project
        /// GUID is a fixed value. The subject is cut to 149 characters and the body to 4000 for the
        /// task notes.
        /// </summary>
        private datasetAbos.AbosRow CreateNewAboFromApp(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow app)
        {
            var newAbos = new datasetAbos();
            var newAbo = newAbos.Abos.NewAbosRow();
            newAbo.AboGUID = Guid.NewGuid();
            newAbo.ASSN_UID = -1;
            newAbo.ASSN_WORK = DateAndTime.DateDiff(DateInterval.Minute, app.APP_START, app.APP_END, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) * 1000L;
            newAbo.ASSN_ACT_WORK = newAbo.ASSN_WORK;
            newAbo.EndDate = app.APP_END;
            newAbo.IsMyTask = true;
            newAbo.ManualUnlinked = 0;
            newAbo.PROJ_ID = -1;
            newAbo.ProjectName = string.Empty;
            newAbo.StartDate = app.APP_START;
            newAbo.TASK_UID = -1;
            newAbo.TaskName = app.APP_SUBJECT.Substring(0, Math.Min(app.APP_SUBJECT.Length, 149));
            newAbo.UserGUID = userCtx.User.UserGUID;
            newAbo.WassnId = -1;
            newAbo.AssnGUID = newAbo.AboGUID;
            newAbo.ProjGUID = new Guid("36C8789B-05D3-413d-A9FD-B944EA339528");
            newAbo.ResGUID = userCtx.User.UserGUID;
            newAbo.TaskGUID = newAbo.AboGUID;
            newAbo.UpdateNeeded = false;
            newAbo.CustomFields = string.Empty;
            newAbo.SubscribedOn = DateTime.Now;
            newAbo.AutoLinkUserGuid = userCtx.User.UserGUID;
            if (!app.IsAPP_MESSAGE_CLASSNull())
            {
                newAbo.Location = app.APP_MESSAGE_CLASS;
            }
            else
            {
                newAbo.Location = string.Empty;
            }

            newAbo.RES_EUID = -1;
            if (!app.IsAPP_BODYNull())
            {
                newAbo.TaskNotes = app.APP_BODY.Substring(0, Math.Min(app.APP_BODY.Length, 4000));
            }
            else
            {
                newAbo.TaskNotes = string.Empty;
            }

            return newAbo;
        }

        /// <summary>
        /// Logs guidance first, then checks preconditions: a permission request URL unless the
        /// interface is AZURE, and an SMTP server in every case. Next it resolves the e-mail, and
        /// only then returns early if a request was already sent, so missing settings throw even in
        /// that case.
        /// </summary>
        private void HandleUnauthorizedEscAccess(ref IUserSynchronizationContext userCtx, EscAuthorizationException ex)
        {
            if (ex == null) throw new ArgumentNullException(nameof(ex));

            if (string.IsNullOrEmpty(userCtx.WindowsAccount))
                throw new ArgumentNullException("windowsAccount");

            var message = new StringBuilder();
            message.AppendFormat(
                "Garvilix Server ({0}) does not have the required permissions to access the ",
                m_serverSettings.ExchangeUsername);
            message.AppendFormat(
                "Exchange mailbox of the user {0}. The error message was: {1} {2}{2}",
                userCtx.WindowsAccount,
                ex.Message,
                "\r\n");
            message.Append("For that reason Garvilix Server sends an e-mail to the user (Authorization mail). ");
            message.Append("The user needs to go to his/her Outlook inbox, click on the link 'Set Permissions' ");
            message.AppendFormat("and enter his/her password to grant Garvilix Server the required permissions.{0}{0}",
                "\r\n");
            message.Append("For more info on the Permission Manager feature go to:  ");
            message.AppendFormat("http://community.garvilix.com/forums/thread/567.aspx{0}{0}", "\r\n");
            _traceLog.Warning(ex, message.ToString());

            // Compared as exact, case-sensitive strings against the AZURE enum name.
            if ((m_serverSettings.ExchangeInterface ?? "") != (ESCType.AZURE.ToString() ?? ""))
            {
                if (m_serverSettings.IsESCPermissionRequestUrlNull() ||
                    m_serverSettings.ESCPermissionRequestUrl == string.Empty)
                    throw new ApplicationException(
                        "Can't send authorization mail, permission request URL is unset in server config.", ex);
            }

            if (m_serverSettings.IsSmtpServerNull() || m_serverSettings.SmtpServer == string.Empty)
                throw new ApplicationException("Can't send authorization, SMTP server is unset in server config.", ex);

            // The project server address takes precedence; if it is empty, the groupware interface
            // is asked to resolve it, except for AZURE, where nothing is resolved here.
            var emailAddress = userCtx.Psc.GetEMailAddress(userCtx.WindowsAccount);
            if (string.IsNullOrEmpty(emailAddress))
            {
                if ((m_serverSettings.ExchangeInterface ?? "") != (ESCType.AZURE.ToString() ?? ""))
                {
                    try
                    {
                        userCtx.Esc.ResolveEmailAddress();
                    }
                    catch (Exception exinner)
                    {
                        throw new ApplicationException("Could not get email address of user", exinner);
                    }
                }
            }
            else
            {
                userCtx.EMail = emailAddress;
            }
            if (!userCtx.UserSettings.IsPermissionRequestSentOnNull())
            {
                _traceLog.Verbose($"Authorization mail not sent to {userCtx.WindowsAccount}. It was already sent on {userCtx.UserSettings.PermissionRequestSentOn.ToString()}.\r\n\r\n");
                return;
            }

            // Picked from the inner exception: insufficient privileges or invalid grant request
            // additional permissions, an expired token asks for refreshed credentials, anything
            // else sends the welcome consent mail.
            Mail.Service.EscPermissionRequestMailType authRequestMailType = Mail.Service.EscPermissionRequestMailType.welcomePleaseGiveConsent;
            if (ex.InnerException != null)
            {
                if (ex.InnerException is GRAPH.Exceptions.InsufficientPrivilegesException |
                    ex.InnerException is GRAPH.Exceptions.InvalidGrantException)
                {
                    authRequestMailType = Mail.Service.EscPermissionRequestMailType.additionalPermissions;
                }
                else if (ex.InnerException is GRAPH.Exceptions.TokenExpiredException)
                {
                    authRequestMailType = Mail.Service.EscPermissionRequestMailType.credentialsRefresh;
                }
            }

            mailService.SendEscPermissionRequest(userCtx, authRequestMailType);
            // Recording the time blocks repeated mails until DoCycle clears it after a successful
            // cycle.
            userCtx.UserSettings.PermissionRequestSentOn = DateTime.Now;
            _traceLog.Verbose(ex, "An authorization request has been sent to the affected user.");
        }

        /// <summary>
        /// For Exchange users, this looks at the item kind the user is not configured for.
        /// Garvilix items still found there are deleted when the feature is on, otherwise an
        /// exception stops the sync. Deleting them clears the user's HSC apps, so everything is
        /// re-created in the new kind.
        /// </summary>
        private void ManageItemTypeChange(ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator)
        {

            // Read-only mode or a null connector skips the whole check; only the "Exchange"
            // connector is examined further.
            if ((m_serverSettings.ServerIsReadOnly == false) && (userCtx.UserSettings.IsGroupwareConnectorNull() == false))
            {
                bool shouldHdaOrSettingsBeUpdated = false;
                if ((userCtx.UserSettings.GroupwareConnector ?? "") == "Exchange")
                {
                    // In appointment mode (0), leftover Garvilix tasks are the old kind. In task
                    // mode, leftover appointments are.
                    if (userCtx.UserSettings.CreateTaskAsOutlookType == (int)ItemType.Appointment)
                    {
                        var allTasks = EscAppsReadAndManage(ref userCtx, ItemType.Task, ref escAppsValidator);
                        if (allTasks.Apps.Count > 0)
                        {
                            if (m_serverSettings.ManageItemTypeChangeEnabled)
                            {
                                shouldHdaOrSettingsBeUpdated = EscAppsDeleteAllGarvilixItems(ref userCtx, ItemType.Task, allTasks);
                            }
                            else
                            {
                                Exception ex = new Exception("Tasks found in task folder with field 'Billing Information' not empty.");
                                TraceLog.DataAddApps(ex, allTasks, m_serverSettings.LogSensitiveData);
                                ex.HelpLink = "http://community.garvilix.com/forums/thread/617.aspx";
                                throw ex;
                            }
                        }
                    }
                    else
                    {
                        var allAppointments = EscAppsReadAndManage(ref userCtx, ItemType.Appointment, ref escAppsValidator);
                        if (allAppointments.Apps.Count > 0)
                        {
                            if (m_serverSettings.ManageItemTypeChangeEnabled)
                            {
                                shouldHdaOrSettingsBeUpdated = EscAppsDeleteAllGarvilixItems(ref userCtx, ItemType.Appointment, allAppointments);
                            }
                            else
                            {
                                Exception ex = new Exception("Appointments found in calendar folder with field 'Billing Information' not empty.");
                                TraceLog.DataAddApps(ex, allAppointments, m_serverSettings.LogSensitiveData);
                                ex.HelpLink = "http://community.garvilix.com/forums/thread/617.aspx";
                                throw ex;
                            }
                        }
                    }
                }

                // True whenever the other item kind held items, even in read-only mode, so the
                // user's stored apps are removed and everything is created again in the configured
                // kind.
                if (shouldHdaOrSettingsBeUpdated)
                {
                    // delete all mappings and hscApps. This will make sure that all tasks will be synced
                    m_IHDA.HscAppsDeleteByUser(userCtx.UserSettings.UserGUID);
                }
            }
            else
            {
                _traceLog.Verbose("ManageItemChange skipped, because ServerIsReadOnly or IsGroupwareConnectorNull");
            }
        }
        private long GetNewSyncCycle(ref IUserSynchronizationContext userCtx)
        {
            long SyncCycle = -1;
            SyncCycle = m_IHDA.GetNewSyncCycle();

            if (userCtx.CycleNumber == -1)
            {
                Exception ex = new System.Exception("syncCycle equals -1");
                throw ex;
            }

            return SyncCycle;
        }

        /// <summary>
        /// Builds a DataView-style filter. The date part keeps rows that overlap the window:
        /// starting before and ending after it, starting inside it, or ending inside it. With
        /// all-assignment modes the window spans the fixed constant dates, otherwise today to today
        /// plus AutoLinkDays, for example a 14-day window. Dates are written between # signs with
        /// the current culture's format.
        /// </summary>
        private string AutoLinkFilterCreate(ConfigData.ConfigRow serverSettings, ClientConfiguration.ClientConfigurationRow userSettings, bool forAbos = false)
        {
            var days = userSettings.AutoLinkDays;

            DateTime startDate;
            DateTime finishDate;

            var startColumn = "ASSN_START_DATE";
            var finishColumn = "ASSN_FINISH_DATE";
            var projNameColumn = "PROJ_NAME";

            if (forAbos)
            {
                startColumn = "StartDate";
                finishColumn = "EndDate";
                projNameColumn = "ProjectName";
            }

            if (serverSettings.AutoLinkAllAssignments || serverSettings.AutoLinkAllAssignmentsWithFilter)
            {
                startDate = Constants.C_START_DATE;
                finishDate = Constants.C_FINISH_DATE;
            }
            else
            {
                startDate = DateTime.Today;
                finishDate = startDate.AddDays(days);
            }

            StringBuilder autoLinkFilter = new StringBuilder();
            autoLinkFilter.AppendFormat("(({0}<=#{2}# AND {1}>=#{3}#) OR ({0}>=#{2}# AND {0}<=#{3}#) OR ({1}>=#{2}# AND {1}<=#{3}#)) ",
                startColumn,
                finishColumn,
                startDate,
                finishDate);

            // Users listed in AutoLinkFilterDeactivatedForUsers, matched as a case-insensitive
            // substring, get only the date part and no project-name filter.
            if (IsAutoLinkFilterDeactivatedForUser(userSettings.WindowsAccount.ToLower()))
            {
                return autoLinkFilter.ToString();
            }

            if (serverSettings.AutoLinkAllAssignmentsWithFilter || serverSettings.AutoLinkAllAssignmentsWithFilterInvert)
            {
                if (string.IsNullOrEmpty(serverSettings.AutoLinkFilterProjNameLike))
                {
                    _traceLog.Verbose("No AutoLinkFilterProjNameLike found. Garvilix will proceed without a filter.");
                    return autoLinkFilter.ToString();
                }

                // In invert mode, NOT is placed before the whole group of LIKE clauses. The names
                // are joined with OR inside parentheses, so NOT applies to every pattern.
                if (serverSettings.AutoLinkAllAssignmentsWithFilterInvert)
                    autoLinkFilter.AppendFormat(" AND NOT (");
                else
                    autoLinkFilter.AppendFormat(" AND (");

                // Names come back lowercased. Example for "Alpha;Beta": " AND (PROJ_NAME like
                // '%alpha%' OR PROJ_NAME like '%beta%' )", with NOT before the parenthesis in
                // invert mode.
                List<string> autoLinkFilterNames = GetListFromSemicolonSeparatedString(serverSettings.AutoLinkFilterProjNameLike);

                for (int i = 0, loopTo = autoLinkFilterNames.Count - 1; i <= loopTo; i++)
                {
                    if (i == 0)
                        autoLinkFilter.AppendFormat("{0} like '%{1}%'", projNameColumn, autoLinkFilterNames[i]);
                    else
                        autoLinkFilter.AppendFormat(" OR {0} like '%{1}%' ", projNameColumn, autoLinkFilterNames[i]);
                }
                autoLinkFilter.Append(")");
            }

            return autoLinkFilter.ToString();
        }

        /// <summary>
        /// Adds a boolean AutoLink column to the first table and fills it for every row;
        /// AcceptChanges marks the rows unchanged afterwards. Returns an empty string on success
        /// and the exception message on failure, for example when the column already exists.
        /// </summary>
        private string AddAutolinkColumn(DataSet dts, bool autolink)
        {
            try
            {
                dts.Tables[0].Columns.Add("AutoLink", typeof(bool));
                foreach (DataRow row in dts.Tables[0].Rows)
                    row["AutoLink"] = autolink;
                dts.AcceptChanges();

                return "";
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex);
                return ex.Message;
            }
        }
        /// <summary>
        /// Creates a change log when none is given, which DoCycle relies on after setting its
        /// variable to null. The comparison itself is done by IHDA with the user's settings and
        /// cycle number.
        /// </summary>
        private datasetChangeLog PSCompareApps(ref IUserSynchronizationContext userCtx, int syncWay, datasetApps dtsPSCApps, datasetApps dtsHSCApps, datasetChangeLog dtsChanges)
        {
            if (dtsChanges == null)
                dtsChanges = new datasetChangeLog();

            dtsChanges = m_IHDA.PSCompareApps(userCtx.UserSettings, userCtx.CycleNumber, syncWay, dtsPSCApps, dtsHSCApps, dtsChanges);

            return dtsChanges;
        }
        /// <summary>
        /// There is no null check here; DoCycle always passes a new change log for this pass.
        /// </summary>
        private datasetChangeLog ESCompareApps(ref IUserSynchronizationContext userCtx, int syncWay, datasetApps dtsESCAppointments, datasetApps dtsHSCApps, datasetChangeLog dtsChanges, bool autoUpdate)
        {
            dtsChanges = m_IHDA.ESCompareApps(userCtx.UserSettings, userCtx.CycleNumber, syncWay, dtsESCAppointments, dtsHSCApps, dtsChanges, autoUpdate);

            return dtsChanges;
        }

        /// <summary>
        /// Sorting by billing information puts equal values next to each other, so one pass finds
        /// each group. Example for A, A, A, B, C: at index 1 rows 0 and 1 are collected, at index 2
        /// row 2 is added, at index 3 the A group is processed and cleared, and B and C form no
        /// group. Fewer than two rows need no work.
        /// </summary>
        private void HandleDuplicates(ref IUserSynchronizationContext userCtx, ref datasetApps escApps)
        {
            _traceLog.Verbose("HandleDuplicates");
            // create view for easy duplicates detection
            var viewApps = new DataView(escApps.Apps);
            viewApps.Sort = "APP_BILLING_INFORMATION ASC";
            if (viewApps.Count < 2)
            {
                return;
            }

            datasetApps.AppsRow rowApp;
            rowApp = (datasetApps.AppsRow)viewApps[0].Row;
            string lastBillingInfo = rowApp.APP_BILLING_INFORMATION;
            int indexFirstEqualBillingInfo = 0;
            var duplicates = new ArrayList();

            for (int i = 1, loopTo = viewApps.Count - 1; i <= loopTo; i++)
            {
                rowApp = (datasetApps.AppsRow)viewApps[i].Row;
                var curBillingInfo = rowApp.APP_BILLING_INFORMATION;

                if ((lastBillingInfo ?? "") == (curBillingInfo ?? ""))
                {
                    _traceLog.Verbose("-> Duplicate found " + TraceLog.GetAppString(rowApp, m_serverSettings.LogSensitiveData));
                    // The first row of a group is added only once, when the second row of that
                    // group is found; later matches add only themselves.
                    if (indexFirstEqualBillingInfo == i - 1)
                        duplicates.Add(viewApps[i - 1].Row);
                    duplicates.Add(viewApps[i].Row);
                }
                else
                {
                    if (duplicates.Count > 0)
                    {
                        ProcessDuplicates(ref userCtx, ref duplicates);
                        duplicates.Clear();
                    }
                    lastBillingInfo = curBillingInfo;
                    indexFirstEqualBillingInfo = i;
                }
            }

            // A group that runs to the end of the view is only processed here after the loop.
            if (duplicates.Count > 0)
            {

                ProcessDuplicates(ref userCtx, ref duplicates);
                duplicates.Clear();
            }
        }

        /// <summary>
        /// The first row equal to its stored app is kept as the original; every other row is
        /// repaired. When no row matches, every row in the group is repaired. A repair failure gets
        /// the app's text added to the exception Data before it is rethrown.
        /// </summary>
        private void ProcessDuplicates(ref IUserSynchronizationContext userCtx, ref ArrayList duplicates)
        {
            datasetApps.AppsRow appOriginal = null;

            // try to identify original
            foreach (datasetApps.AppsRow appDup in duplicates)
            {
                if (appOriginal == null && IsOriginalApp(appDup, userCtx.UserSettings))
                {
                    appOriginal = appDup;
                    _traceLog.Information("-> Original app " + TraceLog.GetAppString(appOriginal, m_serverSettings.LogSensitiveData));
                }
                else
                {
                    try
                    {
                        RepairDuplicate(ref userCtx, appDup);
                    }
                    catch (Exception ex)
                    {
                        ex.Data.Add("App", TraceLog.GetAppString(appDup, m_serverSettings.LogSensitiveData));
                        throw;
                    }
                }
            }
        }

        // returns tru if the two apps are equal in the comparable fields
        // if they are different they are treated as duplicates
        private bool IsOriginalApp(datasetApps.AppsRow app, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            // The stored app with the same GUID is the reference; without one the item cannot be
            // the original. Appointment mode also compares all-day flag and busy status, task mode
            // compares total work, actual work and percent complete, and both compare start, end
            // and subject.
            var hscApps = m_IHDA.HscAppRead(app.APP_GUID);
            if (hscApps.Apps.Count == 0)
                return false;

            var hscApp = hscApps.Apps[0];
            if (userSettings.CreateTaskAsOutlookType == (int)ItemType.Appointment)
            {
                if (hscApp.APP_ALL_DAY_EVENT != app.APP_ALL_DAY_EVENT)
                    return false;
            }

            if (hscApp.APP_START != app.APP_START)
                return false;
            if (hscApp.APP_END != app.APP_END)
                return false;
            if (userSettings.CreateTaskAsOutlookType == (int)ItemType.Appointment)
            {
                if (hscApp.APP_BUSY_STATUS != app.APP_BUSY_STATUS)
                    return false;
            }
            else
            {
                if (hscApp.APP_TOTAL_WORK != app.APP_TOTAL_WORK)
                    return false;
                if (hscApp.APP_ACTUAL_WORK != app.APP_ACTUAL_WORK)
                    return false;
                if (hscApp.APP_PERCENT_COMPLETE != app.APP_PERCENT_COMPLETE)
                    return false;
            }

            // dbNull => ""
            var hscSubject = hscApp.IsAPP_SUBJECTNull() ? "" : hscApp.APP_SUBJECT;
            var appSubject = app.IsAPP_SUBJECTNull() ? "" : app.APP_SUBJECT;
            if (hscSubject != appSubject)
                return false;

            return true;
        }

        // this function creates a new billing info for the app,
        // updates the billing infos in esc and in the mapping
        // and removes category Garvilix
        private void RepairDuplicate(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow appDup)
        {
            _traceLog.Verbose("Repair Duplicates");

            MappingType mapType = MappingType.NoMap;
            FindMapping(appDup, ref mapType);

            if (mapType == MappingType.Unique)
            {
                var g = Guid.NewGuid();
                appDup.APP_BILLING_INFORMATION = g.ToString();
                appDup.APP_GUID = g;
                appDup.EnsureCategory(m_serverSettings.Category);
                userCtx.Esc.UpdateItem(appDup, true, (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType));
                var map2 = GetAppAsMap(appDup);
                MappingAdd(map2);

                _traceLog.Verbose("-> UpdateAppInESC  " + TraceLog.GetAppString(appDup, m_serverSettings.LogSensitiveData));
            }
            else if (mapType == MappingType.NoMap)
            {
                var ex = new Exception("No Mapping found in RepairDuplicates");
                throw ex;
            }
            else if (mapType == MappingType.Multi)
            {
                var ex = new Exception("Multiple Mappings found in RepairDuplicates");
                throw ex;
            }
        }

        /// <summary>
        /// Runs only on an auto-update run, with WriteBack on and SplitMyTasks set for the user.
        /// </summary>
        private void AutoUpdateActualWork(ref IUserSynchronizationContext userCtx, bool autoUpdate)
        {
            if (autoUpdate
                && ServerSettings.WriteBack
                && userCtx.UserSettings.SplitMyTasks)
            {
                _traceLog.Verbose("AutoUpdate load hsc apps");
                var hscApps = m_IHDA.HscAppsRead(userCtx.User.UserGUID);

                AutoUpdateActualWorkForApps(ref userCtx, hscApps);
            }
        }

        /// <summary>
        /// The view sorts by abo and then start, so parts of one abo are adjacent. For each of the
        /// user's own tasks that split, only apps starting before the calc date are written. An
        /// all-day app is never split.
        /// </summary>
        private void AutoUpdateActualWorkForApps(ref IUserSynchronizationContext userCtx, datasetApps hscApps)
        {
            _traceLog.Verbose("AutoUpdate started");
            var viewHscApps = new DataView(hscApps.Apps,
                "",
                "ALL_ABOGUID, APP_START ASC",
                DataViewRowState.CurrentRows);

            for (int curRow = 0, loopTo = viewHscApps.Count - 1; curRow <= loopTo; curRow++)
            {
                var hscApp = (datasetApps.AppsRow)viewHscApps[curRow].Row;
                try
                {
                    bool isMyTask = IsMyTask(ref userCtx, hscApp.ALL_ABOGUID);
                    bool splitMyTasks = GetSplitInfos(isMyTask, m_serverSettings, userCtx.UserSettings);
                    if (hscApp.IsAPP_ALL_DAY_EVENTNull() == false && hscApp.APP_ALL_DAY_EVENT == true)
                    {
                        splitMyTasks = false;
                    }

                    if ((isMyTask) & (splitMyTasks))
                    {
                        var calcDate = CalcDateRead(m_serverSettings);
                        var updMode = (UpdateMode)Conversions.ToInteger(m_serverSettings.UpdateMode);

                        if (IsAbsenceTask(hscApp))
                        {
                            // Absence apps always update directly, and the MaxValue calc date lets
                            // every part of them pass the start check below.
                            updMode = UpdateMode.AllDirectly;
                            calcDate = DateTime.MaxValue;
                        }

                        if (hscApp.APP_START < calcDate)
                        {
                            bool lastPartOfApp;

                            // Marks the last part of each abo. Example rows X-Mon, X-Tue, Y-Mon
                            // give false, true, true. The value is passed as updRemWork, so
                            // remaining work is updated only with the last part.
                            if (curRow == viewHscApps.Count - 1)
                            {
                                lastPartOfApp = true;
                            }
                            else
                            {
                                var rowNextApp = (datasetApps.AppsRow)viewHscApps[curRow + 1].Row;
                                var aboGuidNextApp = rowNextApp.ALL_ABOGUID;
                                if ((hscApp.ALL_ABOGUID.Equals(aboGuidNextApp)) == false)
                                {
                                    lastPartOfApp = true;

                                }
                                else
                                {
                                    lastPartOfApp = false;

                                }
                            }

                            // withAutoUpdate is false here, which keeps UpdateInPSCBySplitParts
                            // from starting another auto-update pass and calling back into this
                            // method.
                            UpdateInPSCBySplitPartsWithEvent(ref userCtx, hscApp, false, updMode, lastPartOfApp, false);
                        }
                    }
                }
                catch (Exception Ex)
                {
                    throw;
                }
            }
            _traceLog.Verbose("AutoUpdate completed");
        }

        private void LogChangesToDiffGramHistory(datasetChangeLog dtsChanges)
        {
            m_IHDA.LogChangesToDiffGramHistory(dtsChanges);
        }

        /// <summary>
        /// First deletes every stored user whose account is not in the project server's settings
        /// rows; accounts are lowercased on both sides and DBNull accounts are ignored. The
        /// settings row is removed before the user row. Then it adds every project server account
        /// missing from the stored view.
        /// </summary>
        private void StudIPUsersManage()
        {
            var dts = m_IHDA.UsersRead();
            string sort = string.Empty;
            var viewHDA = new DataView(dts.Users, sort, "WindowsAccount", DataViewRowState.CurrentRows);
            var dtsUserSettingsIPSC = m_IPSC.UserSettingsRead();


            var dtsUsers = UsersRead();
            // delete Users
            for (int i = 0; i <= dtsUsers.Users.Count - 1; i++)
            {
                var user = dtsUsers.Users[i];
                var winAccount = Conversions.ToString(user["WindowsAccount"]).ToLower();
                bool found = false;
                foreach (DataRow rowUserSettingsIPSC in dtsUserSettingsIPSC.Tables[0].Rows)
                {
                    if (!Information.IsDBNull(rowUserSettingsIPSC["WindowsAccount"]))
                    {
                        string winAccountSTUDIP = Conversions.ToString(rowUserSettingsIPSC["WindowsAccount"]).ToLower();

                        if ((winAccountSTUDIP ?? "") == (winAccount ?? ""))
                        {
                            found = true;
                            break;
                        }
                    }
                }
                if (found == false)
                {
                    var UserGuid = user.UserGUID;
                    var sUserGuid = UserGuid.ToString();
                    // delete UserSettings
                    m_IHDA.UserSettingsDelete(sUserGuid);
                    // delete User
                    m_IHDA.UserDelete(sUserGuid);
                    _traceLog.Verbose("User " + winAccount + " will be deleted since user is not in STUD.IP Database");
                }
            }

            // add User
            foreach (DataRow rowUserSettingsIPSC in dtsUserSettingsIPSC.Tables[0].Rows)
            {
                if (!Information.IsDBNull(rowUserSettingsIPSC["WindowsAccount"]))
                {
                    string winAccount = Conversions.ToString(rowUserSettingsIPSC["WindowsAccount"]);
                    int find = viewHDA.Find(winAccount);
                    try
                    {
                        if (find == -1)
                        {
                            // The BrineNor layout creates every missing account, using the account
                            // as its e-mail. Other layouts create only accounts that resolve to a
                            // UPN in Active Directory, and any AD error counts as not found.
                            if (m_serverSettings.BodyLayoutFor == "BrineNor")
                            {
                                // The "BrineNor" layout creates every missing account and uses the
                                // account text as its e-mail address.
                                CreateUserWithSettings(winAccount, -1, winAccount);
                            }
                            else
                            {
                                bool isUserMemberOfAD;
                                try
                                {
                                    using (var adLayer = new ADLayer(m_serverSettings, m_serverSettings.ActiveDirectoryDomainController,
                                m_serverSettings.UseTlsForActiveDirectoryAccess, m_serverSettings.ExchangeUsername, m_serverSettings.ExchangePassword, true))
                                    {
                                        // The part after the last backslash is the SAM account
                                        // name: "DOMAIN\jdoe" gives "jdoe", and an account without
                                        // a backslash is used whole.
                                        string samAccountName = winAccount.Substring(winAccount.LastIndexOf('\\') + 1);
                                        string upn = adLayer.GetUpnFromSamAccountName(samAccountName);
                                        isUserMemberOfAD = upn != null;
                                    }

                                }
                                catch (Exception Ex)
                                {
                                    // Any directory error counts as not found, so the account is
                                    // not created this run and is tried again on the next.
                                    isUserMemberOfAD = false;
                                }
                                if (isUserMemberOfAD)
                                {
                                    CreateUserWithSettings(winAccount, -1, null);
                                }
                                else
                                {
                                    _traceLog.Verbose("User '" + winAccount + "' not added because it was not found in AD.");
                                }
                            }
                            _traceLog.Verbose("Added User " + winAccount + ".");
                        }
                    }
                    catch (Exception ex)
                    {
                        // Errors are logged for each account, so one failing account does not stop
                        // the rest.
                        _traceLog.Error(ex);
                    }
                }
            }
        }

        /// <summary>
        /// Case-insensitive lookup of each project server account in the stored users; missing ones
        /// are created with settings. This path never deletes stored users.
        /// </summary>
        private void UsersManage()
        {
            var dts = m_IHDA.UsersRead();
            string sort = string.Empty;
            dts.Users.CaseSensitive = false;
            var viewHDA = new DataView(dts.Users, sort, "WindowsAccount", DataViewRowState.CurrentRows);
            var dtsUsers = m_IPSC.UsersRead();
            foreach (datasetUsers.UsersRow user in dtsUsers.Users)
            {
                var winAccount = user.WindowsAccount;
                var find = viewHDA.Find(winAccount);
                try
                {
                    if (find == -1)
                    {
                        CreateUserWithSettings(winAccount);
                    }
                }
                catch (Exception ex)
                {
                    _traceLog.Error(ex);
                }
            }
        }

        /// <summary>
        /// Uses the domain controller on LDAP port 389 with the Exchange credentials. The domain is
        /// the text before the first backslash of the Exchange user name: "CORP\svc" gives "CORP".
        /// </summary>
        private string WinAccountReadFromAD(string email)
        {
            string pathDC;
            string adPassword;
            string adDomain;
            string adUsernameWin;

            pathDC = $"LDAP://{m_serverSettings.ActiveDirectoryDomainController}:389";
            adUsernameWin = m_serverSettings.ExchangeUsername;
            adPassword = m_serverSettings.ExchangePassword;

            adDomain = m_serverSettings.ExchangeUsername.Split('\\')[0];
            string winAccount;
            winAccount = SharedStandard.AD.GetWindowsAccountFromEMailAddress(email, pathDC, adDomain, adUsernameWin, adPassword);

            return winAccount;
        }

        /// <summary>
        /// An existing user's GUID is returned directly. An unknown account yields Guid.Empty
        /// unless client-side user creation is enabled in settings and the caller allows it. With
        /// an e-mail the user gets resource ID -1; without one the resource ID is looked up in the
        /// project server.
        /// </summary>
        public Guid GetOrCreateUserGuid(string windowsAccount, bool createUserIfNotExisting, string emailAddress = null)
        {
            Guid ret = UserGuidReadByWinAccount(windowsAccount);

            if (ret.Equals(Guid.Empty))
            {
                var shouldCreateUser = ServerSettings.UserManagementClientUserCreationEnabled && createUserIfNotExisting;
                if (!shouldCreateUser)
                {
                    return Guid.Empty;
                }

                if (string.IsNullOrEmpty(emailAddress))
                    ret = CreateUserWithSettings(windowsAccount);
                else
                    ret = CreateUserWithSettings(windowsAccount, -1, emailAddress);
            }

            return ret;
        }

        private Guid CreateUserWithSettings(string windowsAccount)
        {
            var resEuid = m_IPSC.GetResEUIDFromWindowsAccount(windowsAccount);
            return CreateUserWithSettings(windowsAccount, resEuid, "");
        }

        /// <summary>
        /// Copies the first settings row of "NT Authority\Everyone" as a template, so that row must
        /// exist. The user record is created first, then the copied settings with the new account,
        /// GUID and a non-empty e-mail are added to the table and saved. A failure while saving
        /// leaves the user without its own settings row.
        /// </summary>
        private Guid CreateUserWithSettings(string windowsAccount, int resEuid, string email)
        {
            // default settings
            var dts = UserSettingsRead("NT Authority\\Everyone");
            var userGuid = m_IHDA.UserCreate(windowsAccount, resEuid, "");
            var newRow = dts._ClientConfiguration.NewClientConfigurationRow();
            object[] arrvalues = (object[])dts._ClientConfiguration[0].ItemArray.Clone();
            newRow.BeginEdit();
            newRow.ItemArray = arrvalues;
            newRow.WindowsAccount = windowsAccount;
            if (string.IsNullOrEmpty(email) == false)
            {
                newRow.EMailAddress = email;
            }
            newRow.UserGUID = userGuid;
            newRow.EndEdit();
            dts._ClientConfiguration.AddClientConfigurationRow(newRow);

            m_IHDA.UserSettingsUpdate(newRow);
            newRow.AcceptChanges();
            return userGuid;
        }

        private datasetUsers UsersRead()
        {
            return m_IHDA.UsersRead();
        }

        public datasetUsers.UsersRow UserRead(string windowsAccount)
        {
            var users = m_IHDA.UserRead(windowsAccount);
            // The null-conditional only covers a null dataset; an empty Users table still throws
            // when index 0 is read.
            return users?.Users[0];
        }

        public Guid UserGuidReadByWinAccount(string windowsAccount)
        {
            return m_IHDA.UserGuidRead(windowsAccount);
        }

        public ClientConfiguration.ClientConfigurationRow UserSettingsRead(Guid userGuid)
        {
            return m_IHDA.UserSettingsRead(userGuid);
        }

        public ClientConfiguration UserSettingsRead(string windowsAccount)
        {
            return m_IHDA.UserSettingsRead(windowsAccount);
        }

        internal bool GetSplitInfos(bool isMyTask, ConfigData.ConfigRow serverSettings, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            return m_IHDA.GetSplitInfos(isMyTask, serverSettings, userSettings);
        }

        /// <summary>
        /// Only an abo GUID that resolves to exactly one abo is passed on to the project server;
        /// zero or several matches return false.
        /// </summary>
        internal bool IsMyTask(ref IUserSynchronizationContext userCtx, Guid aboGuid)
        {
            var abos = AboRead(aboGuid);
            if (abos.Abos.Rows.Count == 1)
            {
                var abo = abos.Abos[0];
                return userCtx.Psc.IsMyWebAssignment(userCtx.WindowsAccount, abo);
            }

            return false;
        }

        internal bool IsAbsenceTask(datasetApps.AppsRow rowApp)
        {
            return m_IHDA.IsAbsenceTask(rowApp);
        }

        private bool IsAbsenceTask(Guid aboGuid)
        {
            return m_IHDA.IsAbsenceTask(aboGuid);
        }

        /// <summary>
        /// For each auto-link assignment, an existing abo with the same AssnGUID keeps its
        /// auto-link user and subscription time and takes the assignment's other values through
        /// UpdateAbo. A new one gets the assignment's user as auto-link user, the current time, and
        /// a new abo GUID unless the "Lorvalix" layout reuses one from history.
        /// </summary>
        private void AbosAddAndUpdate(datasetAbos hscAbos, datasetAbos autoLinkAssignments)
        {
            _traceLog.Verbose("AbosAddAndUpdate");
            var viewAbos = new DataView(hscAbos.Abos, string.Empty, "AssnGUID", DataViewRowState.CurrentRows);
            // generell update
            for (int i = autoLinkAssignments.Abos.Rows.Count - 1; i >= 0; i -= 1)
            {
                var rowAssn = autoLinkAssignments.Abos[i];
                string search = $"{rowAssn.AssnGUID.ToString()}";
                var index = viewAbos.Find(search);
                if (index > -1)
                {
                    var rowAbo = (datasetAbos.AbosRow)viewAbos[index].Row;
                    rowAssn.AutoLinkUserGuid = rowAbo.AutoLinkUserGuid;
                    rowAssn.SubscribedOn = rowAbo.SubscribedOn;
                    UpdateAbo(rowAssn, rowAbo);
                }
                else
                {
                    rowAssn.AutoLinkUserGuid = rowAssn.UserGUID;
                    rowAssn.SubscribedOn = DateTime.Now;
                    var assignNewAboGuid = true;
                    // The Lorvalix layout reuses the abo GUID from the latest history entry of the
                    // same assignment, so history stays linked across a re-subscription.
                    if (m_serverSettings.BodyLayoutFor == "Lorvalix")
                    {
                        var DsHistory = m_IHDA.HistoryRead(string.Format(@"AssnGuid = '{0}' order by ActionDate desc", rowAssn.AssnGUID));

                        if (DsHistory.History.Rows.Count > 0)
                        {
                            _traceLog.Verbose(string.Format("Recycle Abo: {0} because Abo found in history by AssnGuid: {1}", DsHistory.History[0].AboGuid, rowAssn.AssnGUID));

                            rowAssn.AboGUID = DsHistory.History[0].AboGuid;
                            assignNewAboGuid = false;
                        }
                    }
                    AddAbo(rowAssn, hscAbos, assignNewAboGuid);
                }
            }
        }

        /// <summary>
        /// Replaces userCtx.DeletedHscAbos. Auto-linked abos survive only if their assignment is
        /// still among allAssignments. Manually linked abos are read back from the project server,
        /// as a task when they have no AssnGUID and WassnId -1, otherwise as an assignment. Missing
        /// ones are moved to the deleted set.
        /// </summary>
        private void AbosUpdateAndDelete(ref IUserSynchronizationContext userCtx, datasetAbos allAssignments)
        {
            _traceLog.Verbose("AbosUpdateAndDelete");
            var viewAbos = new DataView(allAssignments.Abos, string.Empty, "AssnGUID", DataViewRowState.CurrentRows);
            userCtx.DeletedHscAbos = new datasetAbos();
            foreach (datasetAbos.AbosRow rowAbo in userCtx.HscAbos.Abos.Rows)
            {
                if (rowAbo.IsAutoLinkUserGuidNull() == false)
                {
                    var search = $"{rowAbo.AssnGUID.ToString()}";
                    var index = viewAbos.Find(search);
                    var result = index > -1;
                    if (result == false)
                    {
                        DeleteAbo(ref userCtx, rowAbo);
                    }
                    else
                    {
                        var rowAssn = (datasetAbos.AbosRow)viewAbos[index].Row;
                        rowAssn.AutoLinkUserGuid = rowAbo.AutoLinkUserGuid;
                        rowAssn.SubscribedOn = rowAbo.SubscribedOn;
                        UpdateAbo(rowAssn, rowAbo);
                    }
                }
                else
                {
                    if (IsNotAssignment(rowAbo))
                    {
                        var rowPWA = userCtx.Psc.WebTaskRead(rowAbo);
                        if (rowPWA != null)
                        {
                            UpdateAbo(rowPWA, rowAbo);
                        }
                        else
                        {
                            DeleteAbo(ref userCtx, rowAbo);
                        }
                    }
                    else
                    {
                        var rowPWA = userCtx.Psc.WebAssignmentRead(rowAbo);
                        if (rowPWA != null)
                        {
                            UpdateAbo(rowPWA, rowAbo);
                        }
                        else
                        {
                            DeleteAbo(ref userCtx, rowAbo);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Both conditions must hold: no assignment GUID and the -1 web assignment ID used for
        /// non-assignment abos.
        /// </summary>
        private bool IsNotAssignment(datasetAbos.AbosRow rowAbo)
        {
            return (rowAbo.IsAssnGUIDNull()
                && (rowAbo.WassnId == -1));
        }

        private void UpdateAbo(datasetAbos.AbosRow rowPWA, datasetAbos.AbosRow rowAbo)
        {
            // The abo GUID is copied onto the source row first, so the item array copied below
            // keeps the abo's own key.
            rowPWA.AboGUID = rowAbo.AboGUID;
            if (rowPWA.ItemArray.GetHashCode() != rowAbo.ItemArray.GetHashCode())
            {
                rowAbo.ItemArray = rowPWA.ItemArray;
                _traceLog.Information("Updated abo: " + AboRowExtensions.ColumnsToString(rowAbo));
            }
        }

        /// <summary>
        /// Copies every value of the assignment row into a new abo row in the target dataset, then
        /// gives it a new abo GUID unless the existing one is to be kept.
        /// </summary>
        private void AddAbo(datasetAbos.AbosRow rowAssn, datasetAbos dsAbos, bool AssignNewAboGuid)
        {
            var rowAbo = dsAbos.Abos.NewAbosRow();
            rowAbo.ItemArray = rowAssn.ItemArray;
            if (AssignNewAboGuid)
            {
                rowAbo.AboGUID = Guid.NewGuid();
            }
            dsAbos.Abos.AddAbosRow(rowAbo);
        }

        private void DeleteAbo(ref IUserSynchronizationContext userCtx, datasetAbos.AbosRow rowAbo)
        {
            // The row is copied into DeletedHscAbos before Delete, because the values of a deleted
            // DataRow can no longer be read through its current version.
            userCtx.DeletedHscAbos.Abos.ImportRow(rowAbo);
            var row = userCtx.DeletedHscAbos.Abos.Last();
            _traceLog.Verbose("Delete abo: " + AboRowExtensions.ColumnsToString(row));
            rowAbo.Delete();
        }

        public void AboAdd(datasetAbos.AbosRow rowAbo)
        {
            m_IHDA.AboAdd(rowAbo);
        }

        /// <summary>
        /// Takes comma-separated web assignment IDs and joins the result text of each subscription.
        /// A non-numeric or empty entry makes int.Parse throw; the error is caught, logged and its
        /// message returned, while subscriptions made for earlier IDs stay in place.
        /// </summary>
        public string AbosAdd(string windowsAccount, string wassnIDs)
        {
            try
            {
                var userGuid = GetOrCreateUserGuid(windowsAccount, true);
                var splittedIDs = wassnIDs.Split(",".ToCharArray());
                string strRetAll = string.Empty;

                foreach (string strWassnId in splittedIDs)
                {
                    var wassnID = int.Parse(strWassnId);
                    Guid newAboGuid = default(Guid);
                    strRetAll += AboAdd(ref m_IPSC, userGuid, wassnID, -1, false, ref newAboGuid);

                }

                return strRetAll;
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex);
                return ex.Message;
            }
        }

        /// <summary>
        /// Resolves project and task from the web assignment ID, reads its task infos, adds the
        /// AutoLink column and subscribes the user through IHDA. No task info rows log a warning
        /// and a null result logs an error; both return an empty string.
        /// </summary>
        public string AboAdd(ref IPSC psc, Guid userGuid, int wassnID, int assnUid, bool autoLink, ref Guid newAboGuid)
        {
            var profGuid = 0;
            var taskUid = 0;
            string ret = string.Empty;

            if (psc.GetProjIdAndTaskUIDFromWassnID(wassnID, ref profGuid, ref taskUid))
            {
                var dsTaskInfos = psc.WebAssignmentReadAsTaskInfoByWassnId(wassnID);

                if (dsTaskInfos != null)
                {
                    var rowCount = dsTaskInfos.Tables[0].Rows.Count;
                    if (rowCount >= 1)
                    {
                        ret = AddAutolinkColumn(dsTaskInfos, autoLink);
                        ret = m_IHDA.SubscribeTask(userGuid, wassnID, assnUid, dsTaskInfos, ref newAboGuid);
                    }
                    else
                    {
                        _traceLog.Warning(string.Format(STR_ASSIGNMENT_DELETED_PROJECT_TABLES, wassnID));
                    }
                }
                else
                {
                    _traceLog.Error(string.Format(STR_DTSTASKINFOS_NULL_EXCEPTION, wassnID));
                }
            }
            else
                _traceLog.Error(string.Format("No ProjId and TaskUid found for WassnId={0}.", wassnID));

            return ret;
        }

        /// <summary>
        /// Only the first abo row is used. A copy is stored only when no abo matching the project
        /// server filter exists for the target user; it gets a new GUID, the target user, no
        /// auto-link user and the current subscription time.
        /// </summary>
        public void AboAddAsCopy(datasetAbos dsAbo, Guid userGuid)
        {
            string filterbase;
            string filter;

            var rowAbo = dsAbo.Abos[0];
            filterbase = m_IPSC.CreateFilter(rowAbo);
            filter = filterbase + " AND Abos.UserGuid = '" + userGuid.ToString() + "'";
            var dtsControlAbo = AbosRead(filter);
            if (dtsControlAbo.Abos.Count == 0)
            {
                var rowAboNew = dsAbo.Abos.NewAbosRow();
                rowAboNew.ItemArray = (object[])rowAbo.ItemArray.Clone();
                rowAboNew.AboGUID = Guid.NewGuid();
                rowAboNew.UserGUID = userGuid;
                rowAboNew.SetAutoLinkUserGuidNull();
                rowAboNew.SubscribedOn = DateTime.Now;
                AboAdd(rowAboNew);
            }
        }

        public datasetAbos AboRead(Guid aboGuid)
        {
            return m_IHDA.AboRead(aboGuid);
        }

        public datasetAbos AbosRead(string filter)
        {
            return m_IHDA.AbosRead(filter);
        }

        /// <summary>
        /// The Location of the returned row is overwritten from the app's message class, or set
        /// empty, on the in-memory row only.
        /// </summary>
        public datasetAbos.AbosRow AboRead(datasetApps.AppsRow app)
        {
            var rowAbo = AboRead(app.ALL_ABOGUID).Abos.FirstOrDefault();
            if (rowAbo != null)
            {
                if (!app.IsAPP_MESSAGE_CLASSNull())
                {
                    rowAbo.Location = app.APP_MESSAGE_CLASS;
                }
                else
                {
                    rowAbo.Location = string.Empty;
                }
            }
            return rowAbo;
        }

        public DataSet AbosReadByWindowsAccount(string windowsAccount)
        {
            return m_IHDA.AbosReadByWindowsAccount(windowsAccount);
        }

        public string AboProjectNameReadFromHistory(Guid aboGuid)
        {
            return m_IHDA.AboProjectNameFromHistoryRead(aboGuid);
        }

        /// <summary>
        /// Read-only mode and any exception both return NoDelete; exceptions are logged with a
        /// fixed marker text that tells the two cancel methods apart in the log.
        /// </summary>
        public IHDA.CancelSubscriptionResult CancelSubscriptionbyAppGuid(Guid appGuid, bool manualUnlinked)
        {
            try
            {
                if (m_serverSettings.ServerIsReadOnly == false)
                {
                    return m_IHDA.CancelSubscriptionbyAppGuid(appGuid, manualUnlinked);
                }
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex, "{BB50524C-2882-41d3-B86D-341FF42605E3}");
            }

            return IHDA.CancelSubscriptionResult.NoDelete;
        }

        public IHDA.CancelSubscriptionResult CancelSubscriptionbyAboGuid(Guid aboGuid, bool manualUnlinked)
        {
            try
            {
                if (m_serverSettings.ServerIsReadOnly == false)
                {
                    return m_IHDA.CancelSubscriptionbyAboGuid(aboGuid, manualUnlinked);
                }
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex, "{5B518DAE-2574-4052-B7EB-D8DEC9F9EFBA}");
            }

            return IHDA.CancelSubscriptionResult.NoDelete;
        }

        /// <summary>
        /// The generator is created with the GUID from the first call of a run; later calls in that
        /// run reuse it whatever GUID they pass.
        /// </summary>
        private datasetApps AssignmentsToApps(ref IUserSynchronizationContext userCtx, Guid psInstanceGuid)
        {
            _traceLog.Verbose("AssignmentsToApps2");

            if(_pscAppsGenerator == null)
                _pscAppsGenerator = new PscAppsGenerator(ref _traceLog, this, psInstanceGuid);

            var asgnList = userCtx.HscAbos.Abos.Rows.Cast<datasetAbos.AbosRow>().ToList();
            var generatorResult = _pscAppsGenerator.GenerateApps(asgnList, ref userCtx);
            _traceLog.Information(string.Format("AssignmentsToApps2 - {0}", generatorResult.Statistics));

            return generatorResult.PscApps;
        }

        /// <summary>
        /// Splits the app into daily 8-hour apps and builds one split part per day. For a delete
        /// the part's end equals its start, giving zero-length parts. Each daily app is then
        /// written with the same split-part set, so every call sees all days.
        /// </summary>
        internal void UpdateInPSCWithAppsForEvent(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow pscApp, bool alwaysMarkEdited, UpdateMode updateType, bool updRemWork, bool delete, bool withAutoUpdate)
        {
            if (m_serverSettings.ServerIsReadOnly == true)
                return;

            var splittedEventApps = CreateDailyAppsForEvent(pscApp);


            var sp = new datasetSplitParts();
            // prepare for psc apps generation
            foreach (datasetApps.AppsRow a in splittedEventApps.Apps.Rows)
            {
                if (delete == false)
                {
                    var aSplit = sp.AbosSPs.NewAbosSPsRow();
                    aSplit.AboGuid = a.ALL_ABOGUID;
                    aSplit.AppGuid = a.APP_GUID;
                    aSplit.ASSN_UID = -1;
                    aSplit.EndDate = a.APP_END;
                    aSplit.Mapped = false;
                    aSplit.Pos = a.ALL_Pos;
                    aSplit.PROJ_ID = -1;
                    aSplit.PSGUID = new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB");
                    aSplit.SPUID = a.ALL_Pos;
                    aSplit.StartDate = a.APP_START;
                    aSplit.SyncCycle = userCtx.CycleNumber;
                    aSplit.TASK_UID = -1;
                    aSplit.UserGuid = userCtx.UserSettings.UserGUID;
                    sp.AbosSPs.AddAbosSPsRow(aSplit);
                }
                else
                {
                    var aSplit = sp.AbosSPs.NewAbosSPsRow();
                    aSplit.AboGuid = a.ALL_ABOGUID;
                    aSplit.AppGuid = a.APP_GUID;
                    aSplit.ASSN_UID = -1;
                    aSplit.EndDate = a.APP_START;
                    aSplit.Mapped = false;
                    aSplit.Pos = a.ALL_Pos;
                    aSplit.PROJ_ID = -1;
                    aSplit.PSGUID = new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB");
                    aSplit.SPUID = a.ALL_Pos;
                    aSplit.StartDate = a.APP_START;
                    aSplit.SyncCycle = userCtx.CycleNumber;
                    aSplit.TASK_UID = -1;
                    aSplit.UserGuid = userCtx.UserSettings.UserGUID;
                    sp.AbosSPs.AddAbosSPsRow(aSplit);
                }
            }

            // update
            foreach (datasetApps.AppsRow a in splittedEventApps.Apps.Rows)
            {
                UpdateInPSCBySplitParts(ref userCtx, a, sp, alwaysMarkEdited, updateType, updRemWork, withAutoUpdate);
            }
        }

        /// <summary>
        /// Only the user's own tasks are written. An all-day absence goes through the per-day event
        /// split; a timed absence goes through the stored split parts. Both update directly with
        /// auto update allowed.
        /// </summary>
        internal void UpdateAbsenceTaskInPSC(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow hscApp, bool isMyTask, bool updRemWork, bool delete)
        {
            if (isMyTask)
            {
                if (hscApp.APP_ALL_DAY_EVENT == true)
                    UpdateInPSCWithAppsForEvent(ref userCtx, hscApp, false, UpdateMode.AllDirectly, updRemWork, delete, true);
                else
                    UpdateInPSCBySplitPartsWithEvent(ref userCtx, hscApp, false, UpdateMode.AllDirectly, updRemWork, true);
            }
        }

        /// <summary>
        /// Reads the stored split parts of the app's abo, expands parts lasting a day or more into
        /// daily parts, and writes work for the app's start date.
        /// </summary>
        internal void UpdateInPSCBySplitPartsWithEvent(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow rowApp, bool markEdited, UpdateMode updMode, bool updRemWork, bool withAutoUpdate)
        {
            if (m_serverSettings.ServerIsReadOnly == true)
                return;

            var spApps = m_IHDA.PscAppsReadByAboGuid(rowApp.ALL_ABOGUID);
            spApps = AddSplitPartsForEvents(rowApp.APP_START.Date, spApps);
            UpdateInPSCBySplitParts(ref userCtx, rowApp, spApps, markEdited, updMode, updRemWork, withAutoUpdate);
        }

        private static datasetSplitParts AddSplitPartsForEvents(DateTime calcDate, datasetSplitParts pscApps)
        {

            {
                // loopTo is fixed before the loop, so rows appended during it are not examined
                // again.
                int i = 0;
                var loopTo = pscApps.AbosSPs.Count - 1;
                for (i = 0; i <= loopTo; i++)
                {
                    var row = pscApps.AbosSPs[i];
                    if (IsEvent(row.StartDate, row.EndDate))
                    {
                        // Example: a part from Monday 00:00 to Thursday 00:00 is 3 days; it is
                        // shortened to 8 hours from its start, and copies for Tuesday and
                        // Wednesday are added at midnight plus 8 hours with new app GUIDs. Days
                        // are rounded, with halves going to even.
                        double days = row.EndDate.Subtract(row.StartDate).TotalDays;
                        int iDays = Conversions.ToInteger(days);
                        var date = row.StartDate.Date;
                        row.EndDate = row.StartDate.AddMinutes(480);
                        int j = 1;
                        var loopTo1 = iDays - 1;
                        for (j = 1; j <= loopTo1; j++)
                        {
                            var newRow = pscApps.AbosSPs.NewAbosSPsRow();
                            newRow.ItemArray = row.ItemArray;
                            newRow.StartDate = date.AddDays(j);
                            newRow.EndDate = newRow.StartDate.AddMinutes(480);
                            newRow.AppGuid = Guid.NewGuid();
                            pscApps.AbosSPs.AddAbosSPsRow(newRow);
                        }
                    }
                }
            }
            return pscApps;
        }

        /// <summary>
        /// 24 hours or more counts as an event; 23 hours 59 minutes does not.
        /// </summary>
        private static bool IsEvent(DateTime start, DateTime finish)
        {
            return (finish.Subtract(start).TotalMinutes / 60) >= 24;
        }

        private static datasetApps CreateDailyAppsForEvent(datasetApps.AppsRow rowApp)
        {
            datasetApps newApps = new datasetApps();
            return AddAppsForEvents(rowApp, newApps);
        }

        /// <summary>
        /// One row per day, rounded with halves to even: a 3-day all-day app yields positions 0 to
        /// 2, each 08:00 to 16:00 with 480000 work. A span under half a day rounds to 0 and yields
        /// no rows. Every copied row gets a new GUID.
        /// </summary>
        private static datasetApps AddAppsForEvents(datasetApps.AppsRow rowApp, datasetApps newApps)
        {
            double days = rowApp.APP_END.Subtract(rowApp.APP_START).TotalDays;
            int iDays = Conversions.ToInteger(days);
            for (int i = 0, loopTo = iDays - 1; i <= loopTo; i++)
            {
                var row = newApps.Apps.NewAppsRow();
                row.ItemArray = rowApp.ItemArray;
                var date = rowApp.APP_START.AddDays(i);
                row.ALL_Pos = i;
                row.APP_UID = i;
                row.APP_GUID = Guid.NewGuid();
                row.APP_START = date.Date.AddHours(8);
                row.APP_END = row.APP_START.AddMinutes(480);
                row.APP_ACTUAL_WORK = 480000;
                row.APP_TOTAL_WORK = 480000;
                newApps.Apps.AddAppsRow(row);
            }

            return newApps;
        }

        /// <summary>
        /// The update mode decides the figures sent to the project server. Up-to-calc-date modes
        /// split work into actual before and remaining after the calc date; Prc16 uses the app
        /// day's work times 1000 as remaining. The time delta is the day's work only when the app's
        /// date is before the calc date. AllDirectly books all work as actual with no remaining
        /// work. Other modes send zeros.
        /// </summary>
        private void UpdateInPSCBySplitParts(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow pscApp, datasetSplitParts pscApps, bool alwaysMarkEdited, UpdateMode updMode, bool updRemWork, bool withAutoUpdate)
        {
            decimal actualWork = 0;
            decimal remWork = 0;
            var remWorkStart = DateTime.MaxValue;
            var date = pscApp.APP_START.Date;
            decimal timeDelta = 0;
            if ((updMode == UpdateMode.AllUpToCalcDate) | (updMode == UpdateMode.AllUpToCalcDateOtherWorkRemaining))
            {
                var calcDate = CalcDateRead(m_serverSettings);
                actualWork = SplitEngines.GetSplitPartWork(pscApps, WorkType.ActualWork, calcDate);

                if (m_serverSettings.ProjectServerComponent != ProjectServerComponent.Prc16)
                {
                    remWork = SplitEngines.GetSplitPartWork(pscApps, WorkType.RemainingWork, calcDate);
                }
                else
                {
                    remWork = Conversions.ToDecimal(SplitEngines.GetSplitPartsWorkByDay(pscApps, date) * 1000);
                }

                remWorkStart = SplitEngines.GetRemWorkStart(pscApps, calcDate);

                // calculate time delta
                if (date < calcDate)
                {
                    timeDelta = Conversions.ToDecimal((SplitEngines.GetSplitPartsWorkByDay(pscApps, date) * 1000));
                }
                else
                {
                    timeDelta = 0;
                }
            }
            else if (updMode == UpdateMode.AllDirectly)
            {
                actualWork = SplitEngines.GetSplitPartWork(pscApps, WorkType.All, DateTime.MaxValue);
                remWork = 0;
                remWorkStart = DateTime.MaxValue;
                timeDelta = Conversions.ToDecimal((SplitEngines.GetSplitPartsWorkByDay(pscApps, date) * 1000));

                if (m_serverSettings.AutoUpdateOnActionEnabled && withAutoUpdate)
                {
                    // The app that triggered this update is removed from the set, and the other
                    // apps of the same split parts are rebooked by AutoUpdateActualWorkForApps,
                    // which calls back here with withAutoUpdate false.
                    var hscApps = HscAppsReadByPscApps(pscApps);

                    // remove app that triggered PSC synchronization from update because otherwise the bookings/laufzettel would
                    // be removed in PSC
                    datasetApps.AppsRow appThatTriggeredTheSync = hscApps.Apps
                        .Where(x => x.APP_GUID == pscApp.APP_GUID)
                        .FirstOrDefault();
                    if (appThatTriggeredTheSync != null)
                    {
                        hscApps.Apps.RemoveAppsRow(appThatTriggeredTheSync);
                        hscApps.AcceptChanges();
                    }

                    var strBuilder = new StringBuilder();
                    strBuilder.AppendLine("Adding/deleting/modifying the Absence App '" + TraceLog.GetSensitiveDataString(pscApp.APP_SUBJECT, pscApp.APP_GUID.ToString(), m_serverSettings.LogSensitiveData) + "' results in a work update in PWA.");
                    strBuilder.AppendLine("To make sure that no work will get lost, the assignment/abo actual work is automatically rebooked per day if there are differences.");
                    strBuilder.AppendLine($"Abo Guid '{pscApp.ALL_ABOGUID}' Number of apps: {hscApps.Apps.Count}");
                    _traceLog.Information(strBuilder.ToString());
                    AutoUpdateActualWorkForApps(ref userCtx, hscApps);
                }

            }

            try
            {
                // The abo must exist; without it an exception carrying the abo GUID stops the
                // update before anything is sent.
                var abo = AboRead(pscApp);

                if (abo == null)
                {
                    var ex = new Exception("Abo not found. Please update Abo in AbosSPs!");
                    ex.Data.Add("AboGuid", pscApp.ALL_ABOGUID.ToString());
                    ex.HelpLink = "https://tracker.example/PWA/Lists/Issues/DispForm.aspx?ID=134";
                    throw ex;
                }

                userCtx.Psc.AssignmentUpdateWithTD(userCtx.User, userCtx.UserSettings, abo, actualWork, remWork, remWorkStart, timeDelta, date, alwaysMarkEdited, updRemWork);
            }
            catch (Exception Ex)
            {
                throw;
            }
        }

        /// <summary>
        /// UpdateFromToday uses today and UpdateCompleted uses tomorrow, so today's work counts as
        /// completed. UpdateAll and unknown values give MinValue, which no start date is earlier
        /// than; in AutoUpdateActualWorkForApps only absence apps, whose calc date becomes
        /// MaxValue, are then updated.
        /// </summary>
        private static DateTime CalcDateRead(ConfigData.ConfigRow serverSettings)
        {
            DateTime calcDate = DateTime.MinValue;

            switch (serverSettings.UpdateMode)
            {
                case (int)enumUpdateMode.UpdateFromToday:
                    {
                        calcDate = DateTime.Today;
                        break;
                    }

                case (int)enumUpdateMode.UpdateCompleted:
                    {
                        calcDate = DateTime.Today.AddDays(1);
                        break;
                    }

                case (int)enumUpdateMode.UpdateAll:
                    {
                        calcDate = DateTime.MinValue;
                        break;
                    }
            }

            return calcDate;
        }

        internal void UpdateInPSCOnlyByApp(ref IUserSynchronizationContext userCtx, datasetAbos.AbosRow rowAbo)
        {
            if (m_serverSettings.ServerIsReadOnly == false)
            {
                userCtx.Psc.AssignmentUpdate(userCtx.User, userCtx.UserSettings, rowAbo);
            }
        }

        internal void PscAppCreate(datasetApps.AppsRow rowApp, long syncCycle, Guid psGuid)
        {
            if (m_serverSettings.ServerIsReadOnly == false)
            {
                m_IHDA.PscAppCreate(rowApp, syncCycle, psGuid);
                _traceLog.Verbose("-> AddAppInPSC " + TraceLog.GetAppString(rowApp, m_serverSettings.LogSensitiveData));
            }
        }

        internal void PscAppUpdate(datasetApps hscApps)
        {
            if (this.m_serverSettings.ServerIsReadOnly == false)
            {
                m_IHDA.PscAppUpdate(hscApps);
                _traceLog.Verbose("-> UpdateAppInPSC " + TraceLog.GetDatasetAppsString(hscApps, m_serverSettings.LogSensitiveData));
            }
        }

        internal void PscAppDelete(datasetApps hscApps)
        {
            if (this.m_serverSettings.ServerIsReadOnly == false)
            {
                // Only the first row of the given dataset is deleted and logged.
                m_IHDA.PscAppDelete(hscApps.Apps[0].APP_GUID);
                _traceLog.Verbose("-> DeleteAppInPSC " + TraceLog.GetAppString(hscApps.Apps[0], m_serverSettings.LogSensitiveData));
            }
        }

        internal void HscAppCreate(datasetApps hscApps)
        {
            if (this.m_serverSettings.ServerIsReadOnly == false)
            {
                m_IHDA.HscAppCreate(hscApps);
            }
        }

        internal datasetApps HscAppRead(Guid appGuid)
        {
            return m_IHDA.HscAppRead(appGuid);
        }

        /// <summary>
        /// Collects the stored app for each split part; parts without exactly one stored app are
        /// skipped. ImportRow copies the rows into a new dataset, so changes to it do not touch the
        /// read results.
        /// </summary>
        internal datasetApps HscAppsReadByPscApps(datasetSplitParts pscApps)
        {
            datasetApps hscApps = new datasetApps();
            foreach (datasetSplitParts.AbosSPsRow row in pscApps.AbosSPs)
            {
                datasetApps appTmp = HscAppRead(row.AppGuid);
                if (appTmp != null)
                {
                    if (appTmp.Apps != null)
                    {
                        if (appTmp.Apps.Count == 1)
                        {
                            if (appTmp.Apps[0] != null)
                            {
                                hscApps.Apps.ImportRow(appTmp.Apps[0]);
                            }
                        }
                    }
                }
            }
            return hscApps;
        }

        internal void HscAppsUpdate(datasetApps hscApps)
        {
            if (this.m_serverSettings.ServerIsReadOnly == false)
            {
                m_IHDA.HscAppsUpdate(hscApps);
            }
        }

        internal void HscAppDelete(Guid appGuid)
        {
            if (this.m_serverSettings.ServerIsReadOnly == false)
            {
                m_IHDA.HscAppDelete(appGuid);
            }
        }

        /// <summary>
        /// At the full log level, items without billing information are read only for logging. The
        /// items used are those with billing information, sorted by start into a new dataset. Rows
        /// without a matching mapping for this user are then removed from it.
        /// </summary>
        public datasetApps EscAppsReadAndManage(ref IUserSynchronizationContext userCtx, ItemType itemType, ref ExchangeAppsValidator escAppsValidator)
        {
            if (m_serverSettings.LogLevel == (int)LogLevel.All)
            {
                var nonGarvilixApps = ReadEscApps(ref userCtx, itemType, false, ref escAppsValidator);
                _traceLog.Information("nonGarvilix: " + TraceLog.GetDatasetAppsString(nonGarvilixApps, m_serverSettings.LogSensitiveData));
            }

            datasetApps escApps = ReadEscApps(ref userCtx, itemType, true, ref escAppsValidator);

            _traceLog.Information("Reading " + escApps.Apps.Count + " escApps");

            var dv = new DataView(escApps.Apps, "", "APP_START ASC", DataViewRowState.CurrentRows);

            datasetApps ds = new datasetApps();
            ds.Merge(dv.ToTable("Apps"));

            _traceLog.Information("Merging " + ds.Apps.Count + " escApps");

            AddAboAndUserGuidsFromMappingsAndDeleteAppsWithoutMappings(ref userCtx, ref ds, itemType);

            _traceLog.Information("Mapping " + ds.Apps.Count + " escApps");

            return ds;

        }

        private datasetApps ReadEscApps(ref IUserSynchronizationContext userCtx, ItemType itemType, bool withBillingInformation, ref ExchangeAppsValidator escAppsValidator, bool withCategory = false)
        {
            var escApps = userCtx.Esc.ReadItems(itemType, withBillingInformation, withCategory);

            // Uniqueness is checked for every interface except the one whose full type name is the
            // ODB class.
            if ((userCtx.Esc.GetType().FullName??"") != "Garvilix.Server.ESC.ODB")
            {
                escAppsValidator.ValidateUniqueness(escApps);
            }

            return escApps;
        }

        /// <summary>
        /// The entry ID is cleared before creating. An existing item with the same GUID raises a
        /// duplicate exception instead. If adding the mapping fails after the item was created, the
        /// item is deleted again before rethrowing, so no unmapped item remains. The log line also
        /// runs in read-only mode.
        /// </summary>
        public void ESCAppCreate(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow rowApp, bool writeAction)
        {
            var hasCreated = false;

            if (ServerSettings.ServerIsReadOnly == false)
            {
                var itemType = (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType);

                try
                {
                    var appExisting = userCtx.Esc.ReadItem(rowApp.APP_GUID, itemType);
                    if (appExisting.Apps.Rows.Count == 0)
                    {
                        rowApp.SetAPP_ENTRY_IDNull(); // necessary for Notes/Domino2
                        userCtx.Esc.CreateItem(rowApp, writeAction, itemType);
                        hasCreated = true;
                    }
                    else
                    {
                        throw CreateItemDuplicateException(rowApp, appExisting);
                    }

                    var rowMapping = GetAppAsMap(rowApp);
                    MappingAdd(rowMapping);
                }
                catch
                {
                    if (hasCreated)
                    {
                        userCtx.Esc.DeleteItem(rowApp, writeAction, itemType);
                    }
                    throw;
                }
            }

            _traceLog.Verbose("-> AddAppInESC " + TraceLog.GetAppString(rowApp, m_serverSettings.LogSensitiveData));
        }

        /// <summary>
        /// A GUID that was earlier unlinked for lack of a mapping gets a message and help link
        /// explaining that case; any other duplicate gets a plain message. Existing items are
        /// attached to the exception's Data either way.
        /// </summary>
        private ItemDuplicateException CreateItemDuplicateException(datasetApps.AppsRow rowApp, datasetApps dtsExistingApps)
        {
            ItemDuplicateException ex;

            if (_escAppsWithoutMapping != null && _escAppsWithoutMapping.Contains(rowApp.APP_GUID))
            {
                ex = new ItemDuplicateException("ESCCreateApps: Creating Duplicate catched. Garvilix tried to recreate an already existing app in ESC that was excluded from the synchronisation process because of missing mapping. Removing the app from ESC will fix the problem. See the link to more information.");
                ex.HelpLink = "http://community.garvilix.com/forums/thread/606.aspx";
            }
            else
            {
                ex = new ItemDuplicateException("ESCCreateApps: Creating Duplicate catched.");
                ex.HelpLink = "";
            }

            TraceLog.DataAddApps(ex, dtsExistingApps, m_serverSettings.LogSensitiveData);

            return ex;
        }

        /// <summary>
        /// The entry ID of the single existing item is copied over so the update targets it, and
        /// the mapping is updated as well. No existing item or more than one throws an explanatory
        /// exception that ends the user's cycle.
        /// </summary>
        public void ESCAppUpdate(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow rowApp, bool writeAction)
        {
            if (ServerSettings.ServerIsReadOnly == false)
            {
                var itemType = (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType);

                var appExisting = userCtx.Esc.ReadItem(rowApp.APP_GUID, itemType);

                var appCount = appExisting.Apps.Rows.Count;
                if (appCount == 1)
                {
                    if (!appExisting.Apps[0].IsAPP_ENTRY_IDNull())
                        rowApp.APP_ENTRY_ID = appExisting.Apps[0].APP_ENTRY_ID;
                    userCtx.Esc.UpdateItem(rowApp, writeAction, itemType);
                    m_IHDA.MappingUpdate(GetAppAsMap(rowApp));
                    _traceLog.Verbose("-> UpdateAppInESC " + TraceLog.GetAppString(rowApp, m_serverSettings.LogSensitiveData));
                }
                else if (appCount == 0)
                {
                    var builder = new StringBuilder();
                    builder.AppendLine("Groupware item was deleted before update");
                    builder.AppendLine("This happens if groupware items have been deleted during sync");
                    builder.AppendLine("Garvilix Server will handle this on next sync");
                    builder.AppendLine("No user action necessary");
                    var ex = new Exception(builder.ToString());
                    ex.HelpLink = "";
                    throw ex;
                }
                else if (appCount > 1)
                {
                    var builder = new StringBuilder();
                    builder.AppendLine("More than one escApp found when updating");
                    builder.AppendLine("This happens if groupware items have been duplicated during sync");
                    builder.AppendLine("Garvilix Server will handle this on next sync");
                    builder.AppendLine("No user action necessary");
                    var ex = new Exception(builder.ToString());
                    ex.HelpLink = "";
                    throw ex;
                }
            }
        }

        /// <summary>
        /// With one existing item, its entry ID is taken and billing information cleared before
        /// deleting. The mapping is read first so it can be restored. If deleting the item or the
        /// mapping fails, whatever succeeded is undone and the original exception rethrown. Several
        /// items throw with their details; no item means nothing to do.
        /// </summary>
        public void EscAppDelete(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow rowApp, ItemType itemType)
        {
            if (ServerSettings.ServerIsReadOnly == false)
            {
                var appExisting = userCtx.Esc.ReadItem(rowApp.APP_GUID, itemType);
                var rowCount = appExisting.Apps.Rows.Count;
                if (rowCount == 1)
                {
                    if (!appExisting.Apps[0].IsAPP_ENTRY_IDNull())
                    {
                        rowApp.APP_ENTRY_ID = appExisting.Apps[0].APP_ENTRY_ID;
                        rowApp.SetAPP_BILLING_INFORMATIONNull();
                    }

                    var escAppIsDeleted = false;
                    var mappingIsDeleted = false;

                    var dtsMap = MappingRead(rowApp.APP_GUID);

                    try
                    {
                        userCtx.Esc.DeleteItem(rowApp, true, itemType);
                        escAppIsDeleted = true;

                        m_IHDA.MappingDelete(rowApp.APP_GUID);
                        mappingIsDeleted = true;

                        _traceLog.Verbose("-> DeleteAppInESC with Mapping " + TraceLog.GetAppString(rowApp, m_serverSettings.LogSensitiveData));
                    }
                    catch (Exception ex)
                    {
                        try
                        {
                            if (escAppIsDeleted)
                            {
                                userCtx.Esc.CreateItem(rowApp, true, itemType);
                            }

                            if (mappingIsDeleted)
                            {
                                MappingAdd(dtsMap);
                            }
                        }
                        catch (Exception cleanupExeption)
                        {
                            // A failure while undoing is recorded in the original exception's
                            // Data, together with which steps had completed, so the rethrown error
                            // shows what state was left behind.
                            ex.Data.Add("CleanupException", cleanupExeption.ToString());
                            ex.Data.Add("AppGuid", rowApp.APP_GUID);
                            ex.Data.Add("AboGuid", rowApp.ALL_ABOGUID);
                            ex.Data.Add("UserGuid", rowApp.ALL_UserGuid);
                            ex.Data.Add("ESCAppDeleted", escAppIsDeleted);
                            ex.Data.Add("MappingDeleted", mappingIsDeleted);
                        }

                        throw;
                    }
                }
                else if (rowCount > 1)
                {
                    var builder = new StringBuilder();
                    builder.AppendLine("Error deleting item in Outlook/Exchange/Lotus Notes/Domino Server");
                    builder.AppendLine("More than one items found with the same Garvilix ID!");
                    builder.AppendLine();
                    builder.AppendLine("Please delete duplicate items manually");
                    builder.AppendLine("Sync for this user is stopped until error has been corrected");

                    builder.AppendLine(TraceLog.GetDatasetAppsString(appExisting, m_serverSettings.LogSensitiveData));

                    var ex = new ApplicationException(builder.ToString());
                    ex.Data.Add("appGuid", rowApp.APP_GUID.ToString());
                    throw ex;
                }
            }
        }

        private bool EscAppsDeleteAllGarvilixItems(ref IUserSynchronizationContext userCtx, ItemType itemType, datasetApps dtsApps)
        {
            // The result is true whenever the set was non-empty, even in read-only mode or when no
            // item passed IsGarvilixItem.
            bool deleted = dtsApps.Apps.Count > 0;
            if (ServerSettings.ServerIsReadOnly == false)
            {
                foreach (datasetApps.AppsRow app in dtsApps.Apps)
                {
                    if (IsGarvilixItem(app))
                    {
                        EscAppDelete(ref userCtx, app, itemType);
                    }
                }
            }
            if (deleted)
            {
                _traceLog.Verbose("All ESCApps deleted in " + itemType.ToString());
            }

            return deleted;
        }

        private void MappingAddToDataset(datasetMappings maps, datasetApps.AppsRow hscApp)
        {
            MappingAddToDataset(maps, hscApp.ALL_ABOGUID, hscApp.APP_GUID, hscApp.ALL_UserGuid);
        }

        /// <summary>
        /// Adds one mapping row linking abo, app and user to the given dataset; the dataset is not
        /// saved here.
        /// </summary>
        private void MappingAddToDataset(datasetMappings maps, Guid aboGuid, Guid appGuid, Guid userGuid)
        {
            var mapRow = maps.Mappings.NewMappingsRow();
            mapRow.AboGUID = aboGuid;
            mapRow.AppGUID = appGuid;
            mapRow.UserGUID = userGuid;
            maps.Mappings.AddMappingsRow(mapRow);
        }

        /// <summary>
        /// Builds a new one-row mapping dataset from the app's abo, user and app GUIDs, used for
        /// adding and updating mappings.
        /// </summary>
        private datasetMappings GetAppAsMap(datasetApps.AppsRow rowApp)
        {
            datasetMappings map = new datasetMappings();
            datasetMappings.MappingsRow mapRow = map.Mappings.NewMappingsRow();
            mapRow.UserGUID = rowApp.ALL_UserGuid;
            mapRow.AboGUID = rowApp.ALL_ABOGUID;
            mapRow.AppGUID = rowApp.APP_GUID;
            map.Mappings.AddMappingsRow(mapRow);
            return map;
        }


        /// <summary>
        /// Runs backwards because rows are deleted by index while looping. A unique mapping copies
        /// the abo GUID and, for the current user, the user GUID; another user's mapping unlinks
        /// the item. No mapping either tries a repair or unlinks or drops the item. Several
        /// mappings throw. AcceptChanges at the end removes the deleted rows.
        /// </summary>
        private void AddAboAndUserGuidsFromMappingsAndDeleteAppsWithoutMappings(ref IUserSynchronizationContext userCtx, ref datasetApps escApps, ItemType itemType)
        {
            for (int i = escApps.Apps.Rows.Count - 1; i >= 0; i -= 1)
            {
                var escApp = escApps.Apps[i];

                try
                {
                    MappingType mapType = MappingType.NoMap;
                    var dtsMap = FindMapping(escApp, ref mapType);

                    switch (mapType)
                    {
                        case MappingType.Unique:
                            {
                                // Add AboGuid and UserGuid to escApps
                                AddAboGuidFromMapping(escApp, dtsMap);

                                // Check if mapping is for current user
                                var userGuidOfMapping = dtsMap.Mappings[0].UserGUID;
                                var itemOwnerType = GetItemOwnerType(ref userCtx, userGuidOfMapping);

                                switch (itemOwnerType)
                                {
                                    case OwnerType.current:
                                        {
                                            // Add UserGuid to escApps
                                            escApp.ALL_UserGuid = userGuidOfMapping;
                                            break;
                                        }

                                    case OwnerType.others:
                                        {
                                            RemoveGarvilixPropertiesAndDeleteFromEscApps(ref userCtx, escApps, i, escApp, itemType, userGuidOfMapping);
                                            break;
                                        }
                                }
                                break;
                            }

                        case MappingType.NoMap:
                            {
                                // escApps without Mapping are not for Garvilix
                                if (escApp.APP_GUID == Guid.Empty)
                                {
                                    _traceLog.Warning("The appointment '" + TraceLog.GetAppString(escApp, m_serverSettings.LogSensitiveData) + "' does not have valid GUID in the field BillingInformation. Garvilix will clear the field BillingInformation and delete the category Garvilix. Garvilix will also remove the item from this and further synchronizations. If you consider this as an error please tell the user to link the appointment to Project again. For more information see also http://community.garvilix.com/forums/thread/616.aspx.");
                                    EscAppRemoveFromDSandUnlinkGarvilixItemFromEscOrIgnoreNonGarvilixItems(ref userCtx, ref escApps, i, escApp, itemType);
                                }
                                else
                                {
                                    _traceLog.Warning(string.Format("escApp '{0}' with index {1} does not have a mapping!", TraceLog.GetAppString(escApp, m_serverSettings.LogSensitiveData), i));

                                    var appMappingCouldBeFixed = AttemptFixMapping(ref userCtx, escApp);
                                    if (!appMappingCouldBeFixed)
                                    {
                                        EscAppRemoveFromDSandUnlinkGarvilixItemFromEscOrIgnoreNonGarvilixItems(ref userCtx, ref escApps, i, escApp, itemType);
                                    }
                                }
                                break;
                            }

                        case MappingType.Multi:
                            {
                                var ex = new Exception("escApp has more then one mapping!");
                                throw ex;
                            }
                    }
                }
                catch (Exception ex)
                {
                    // Every failure for a row gets that row's text added to Data before being
                    // rethrown, so the log shows which item failed.
                    ex.Data.Add("escApp", TraceLog.GetAppString(escApp, m_serverSettings.LogSensitiveData));
                    throw;
                }
            }

            escApps.AcceptChanges();
        }

        /// <summary>
        /// Exactly one stored app belonging to this user becomes a one-row mapping. A missing app
        /// or one owned by another user returns null, and several stored apps throw.
        /// </summary>
        private datasetMappings FindInHscApps(System.Guid appGuid, System.Guid userGuid)
        {
            var dts = new datasetMappings();
            var dtsApps = m_IHDA.HscAppRead(appGuid);

            switch (dtsApps.Apps.Rows.Count)
            {
                case 0:
                    _traceLog.Verbose("FindInHscApps: Not Found");
                    return null;

                case 1:
                    if (dtsApps.Apps[0].ALL_UserGuid.Equals(userGuid))
                    {
                        _traceLog.Verbose("FindInHscApps:  Found");
                        MappingAddToDataset(dts, dtsApps.Apps[0]);
                        return dts;
                    }

                    _traceLog.Verbose("FindInHscApps:  Not found for user");
                    return null;

                default:
                    {
                        var ex = new Exception(string.Format("{0} apps found for appGuid {1} in hscApps", dtsApps.Apps.Rows.Count, appGuid));
                        throw ex;
                    }
            }
        }

        private datasetMappings FindInHistory(ref IUserSynchronizationContext userCtx, System.Guid appGuid)
        {
            // The newest history entry by InsertedAt supplies the abo GUID. LIKE with a full GUID
            // text and no wildcards matches only that value.
            var hda = m_IHDA.HistoryRead(string.Format(@"AppGuid like '{0}' and UserGuid like '{1}' order by InsertedAt DESC", appGuid, userCtx.User.UserGUID));
            var rowCount = hda.History.Rows.Count;
            if (rowCount == 0)
            {
                _traceLog.Verbose("FindInHistory: Not Found");
                return null;
            }

            var dts = new datasetMappings();
            MappingAddToDataset(dts, hda.History[0].AboGuid, appGuid, userCtx.User.UserGUID);

            _traceLog.Verbose("FindInHistory: Found");
            return dts;
        }

        /// <summary>
        /// An Garvilix item without a mapping is remembered in _escAppsWithoutMapping, which later
        /// gives a clearer duplicate error, and is unlinked in the groupware. A foreign item is
        /// only dropped from the set.
        /// </summary>
        private void EscAppRemoveFromDSandUnlinkGarvilixItemFromEscOrIgnoreNonGarvilixItems(ref IUserSynchronizationContext userCtx, ref datasetApps escApps, int i, datasetApps.AppsRow escApp, ItemType itemType)
        {
            if (IsGarvilixItem(escApp))
            {
                if (_escAppsWithoutMapping == null)
                    _escAppsWithoutMapping = new List<Guid>();

                _escAppsWithoutMapping.Add(escApp.APP_GUID);

                RemoveGarvilixPropertiesAndDeleteFromEscApps(ref userCtx, ref escApps, i, escApp, itemType);
            }
            else
            {
                _traceLog.Warning(" -> App ignored, since does not contain " + m_serverSettings.Category + " in Categories");
                RemoveEscAppFromEscApps(ref escApps, i);
            }
        }

        private OwnerType GetItemOwnerType(ref IUserSynchronizationContext userCtx, System.Guid userGuidMapping)
        {
            OwnerType ownerType;

            if (userGuidMapping == userCtx.UserSettings.UserGUID)
            {
                // Mapping of same user
                ownerType = OwnerType.current;
            }
            else
            {
                // Mapping of other user
                ownerType = OwnerType.others;
            }

            return ownerType;
        }

        private void AddAboGuidFromMapping(datasetApps.AppsRow escApp, datasetMappings dtsMap)
        {
            escApp.ALL_ABOGUID = dtsMap.Mappings[0].AboGUID;
        }

        /// <summary>
        /// Reads mappings by app GUID and reports the count through mapType as none, one or
        /// several; the dataset itself is always returned.
        /// </summary>
        private datasetMappings FindMapping(datasetApps.AppsRow escApp, ref MappingType mapType)
        {
            datasetMappings dts = m_IHDA.MappingRead(escApp.APP_GUID);
            switch (dts.Mappings.Rows.Count)
            {
                case 0:
                    {
                        mapType = MappingType.NoMap;
                        break;
                    }

                case 1:
                    {
                        mapType = MappingType.Unique;
                        break;
                    }

                default:
                    {
                        mapType = MappingType.Multi;
                        break;
                    }
            }
            return dts;
        }

        /// <summary>
        /// Looks in the stored apps first and then in the history. A found mapping is saved and its
        /// abo and user GUIDs are copied onto the item, so the caller keeps the row.
        /// </summary>
        private bool AttemptFixMapping(ref IUserSynchronizationContext userCtx, datasetApps.AppsRow escApp)
        {
            var dtsMap = FindInHscApps(escApp.APP_GUID, userCtx.UserSettings.UserGUID);
            if (dtsMap == null)
            {
                dtsMap = FindInHistory(ref userCtx, escApp.APP_GUID);
            }

            if (dtsMap != null)
            {
                m_IHDA.MappingUpdateAll(dtsMap);

                // Add AboGuid and UserGuid to escApps
                escApp.ALL_ABOGUID = dtsMap.Mappings[0].AboGUID;
                escApp.ALL_UserGuid = dtsMap.Mappings[0].UserGUID;

                _traceLog.Verbose(" -> Mapping fixed");

                return true;
            }

            return false;
        }

        private void RemoveEscAppFromEscApps(ref datasetApps escApps, int i)
        {
            // Delete only marks unchanged rows; they stay at their index until AcceptChanges at
            // the end of AddAboAndUserGuidsFromMappingsAndDeleteAppsWithoutMappings.
            escApps.Apps[i].Delete();
            _traceLog.Verbose(string.Format("App with index {0} removed from escApps", i));
        }

        /// <summary>
        /// Logs the item together with both user GUIDs, because this overload handles items mapped
        /// to another user.
        /// </summary>
        private void RemoveGarvilixPropertiesAndDeleteFromEscApps(ref IUserSynchronizationContext userCtx, datasetApps escApps, int i, datasetApps.AppsRow escApp, ItemType itemType, Guid userGuidMapping)
        {
            var strBuilder = new StringBuilder();
            strBuilder.AppendLine("escApp unlinked: " + TraceLog.GetAppString(escApp, m_serverSettings.LogSensitiveData));
            strBuilder.AppendLine("userGuid mapping: " + userGuidMapping);
            strBuilder.AppendLine("userGuid setting: " + userCtx.User.UserGUID);

            RemoveGarvilixPropertiesAndDeleteFromEscApps(ref userCtx, ref escApps, i, escApp, itemType);

            _traceLog.Verbose(strBuilder.ToString());
        }

        private void RemoveGarvilixPropertiesAndDeleteFromEscApps(ref IUserSynchronizationContext userCtx, ref datasetApps escApps, int i, datasetApps.AppsRow escApp, ItemType itemType)
        {
            // In read-only mode the groupware item keeps its billing information and category, and
            // the row is only dropped from the in-memory set.
            if (!ServerSettings.ServerIsReadOnly)
            {
                // Delete App, BillingInformation and Category
                escApp.APP_BILLING_INFORMATION = string.Empty;
                escApp.RemoveCategory(m_serverSettings.Category);
                userCtx.Esc.UpdateItem(escApp, true, itemType);
            }
            RemoveEscAppFromEscApps(ref escApps, i);
        }

        public void MappingAdd(datasetMappings dtsMap)
        {
            m_IHDA.MappingAdd(dtsMap);
        }

        public datasetMappings MappingRead(System.Guid appGuid)
        {
            return m_IHDA.MappingRead(appGuid);
        }

        /// <summary>
        /// Needs exactly one mapping; zero or several both throw InvalidMappingException with a
        /// message about no mapping.
        /// </summary>
        internal void AddAboAndUserGuid(ref datasetApps.AppsRow app)
        {
            var dtsMap = m_IHDA.MappingRead(app.APP_GUID);
            if (dtsMap.Mappings.Rows.Count == 1)
            {
                app.ALL_ABOGUID = dtsMap.Mappings[0].AboGUID;
                app.ALL_UserGuid = dtsMap.Mappings[0].UserGUID;
            }
            else
            {
                throw new InvalidMappingException(string.Format("No mapping found for AppGuid {0}", app.APP_GUID));
            }
        }

        public void MappingUpdate(datasetMappings dtsMap)
        {
            m_IHDA.MappingUpdate(dtsMap);
        }
        public void MappingDelete(Guid appGuid)
        {
            m_IHDA.MappingDelete(appGuid);
        }

        /// <summary>
        /// Changes are handled in order of abo and start. Rows with done not equal 0 are skipped.
        /// Each remaining row gets a fresh rule set, and each rule rates it through Priority. Among
        /// rules whose condition holds, the highest priority wins, with ties going to the earlier
        /// rule. An EndPoint rule stops the scan, and only the winner's Action runs.
        /// </summary>
        private void RulesProcessor(ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator, datasetChangeLog dtsChanges)
        {
            _traceLog.Information("RulesProcessor");
            var change = string.Empty;
            try
            {
                var view = new DataView(dtsChanges.ChangeLog);
                view.RowStateFilter = DataViewRowState.CurrentRows;
                view.Sort = "AboGuid, AppStart ASC";
                for (int i = 0, loopTo = view.Count - 1; i <= loopTo; i++)
                {
                    var rowChangeLog = (datasetChangeLog.ChangeLogRow)view[i].Row;
                    try
                    {
                        change = "appGuid: " + rowChangeLog.AppGuid.ToString() + " SyncWay: " + rowChangeLog.SyncWay + " ChangeType: " + ((IHDA.ChangeType)Conversions.ToInteger(rowChangeLog.ChangeType)).ToString();
                        if (Conversions.ToInteger(rowChangeLog.done) == 0)
                        {
                            // Find matching rule
                            GarvilixRule ruleMatch = null;
                            var ruleMatchPrio = 0;

                            var rules = AddRules(ref userCtx, ref escAppsValidator);

                            foreach (GarvilixRule rule in rules)
                            {
                                int priority;

                                // Marks the last change of each abo: rows A-1, A-2, B-1 give
                                // false, true, true. It is set before Priority, so every rule sees
                                // it.
                                if (i == view.Count - 1)
                                {
                                    rowChangeLog.LastChange = true;
                                }
                                else
                                {
                                    var rowChangeLogNext = (datasetChangeLog.ChangeLogRow)view[i + 1].Row;
                                    var aboGuidNext = rowChangeLogNext.AboGuid;
                                    if ((rowChangeLog.AboGuid.Equals(aboGuidNext)) == false)
                                    {
                                        rowChangeLog.LastChange = true;
                                    }
                                    else
                                    {
                                        rowChangeLog.LastChange = false;
                                    }
                                }

                                priority = rule.Priority(rowChangeLog);

                                if (rule.ConditionIsTrue)
                                {
                                    // The comparison is strict and starts at 0, so a rule whose
                                    // priority is 0 or less never wins even when its condition
                                    // holds.
                                    if (ruleMatchPrio < priority)
                                    {
                                        ruleMatchPrio = priority;
                                        ruleMatch = rule;
                                    }

                                    if (rule.EndPoint())
                                    {
                                        break;
                                    }
                                }
                            }

                            if (ruleMatch != null)
                            {
                                ruleMatch.Action();
                            }
                        }
                    }
                    catch (ItemOverlapException ex)
                    {
                        // Overlaps are tolerated only for absence abos, and a failed update of an
                        // app by its abo is always tolerated; both are logged as warnings and the
                        // next change is handled.
                        if (IsAbsenceTask(rowChangeLog.AboGuid))
                        {
                            _traceLog.Warning(ex, "Failed change caught, since not blocking");
                        }
                        else
                        {
                            throw;
                        }
                    }
                    catch (UpdateAppByAboFailedException ex)
                    {
                        _traceLog.Warning(ex, "Failed change caught, since not blocking");
                    }
                    catch (Exception ex)
                    {
                        throw;
                    }
                }
            }
            catch (Exception ex)
            {
                // The text of the change being handled is added to the exception before it leaves
                // the method.
                ex.Data.Add("Change", change);
                throw;
            }
        }

        public string GetHDBVersion()
        {

            return m_IHDA.GetHdbVersion();
        }

        /// <summary>
        /// Collects the stored split-part apps of every abo of the project, grouped by assignment
        /// GUID.
        /// </summary>
        public ProjectAppointmentList GetAllAppointmentsOfProject(System.Guid projectGuid)
        {
            var projectAppointmentList = new ProjectAppointmentList();
            var assnAppLists = new List<AssnAppList>();
            var abos = m_IHDA.AbosRead("ProjGUID='" + projectGuid.ToString() + "'");
            foreach (datasetAbos.AbosRow abo in abos.Abos)
            {
                Guid assnGuid = abo.AssnGUID;
                var apps = m_IHDA.PscAppsReadByAboGuid(abo.AboGUID);
                AssnAppList assnAppList = new AssnAppList();
                assnAppList.AssnGuid = assnGuid;
                assnAppList.AssnApps = apps;
                assnAppLists.Add(assnAppList);
            }
            projectAppointmentList.ProjectGuid = projectGuid;
            projectAppointmentList.AssnAppsList = assnAppLists;
            return projectAppointmentList;
        }

        /// <summary>
        /// Splits on semicolons and lowercases each part without trimming: "UserA; UserB" gives
        /// "usera" and " userb". Empty parts such as in "a;;b" stay in the list, and the matchers
        /// skip them. A null or empty setting gives an empty list.
        /// </summary>
        public List<string> GetListFromSemicolonSeparatedString(string configString)
        {
            if (string.IsNullOrEmpty(configString)) { return new List<string>(); }

            var result = Strings.Split(configString, ";", -1, CompareMethod.Binary);
            var resultAsList = result.ToList<string>();
            for (int i = 0, loopTo = resultAsList.Count - 1; i <= loopTo; i++)
            {
                resultAsList[i] = resultAsList[i].ToLower();
            }

            return resultAsList;
        }

        /// <summary>
        /// Case-insensitive substring match: the entry "qa" matches both "domain\qa01" and
        /// "domain\aqaz".
        /// </summary>
        public bool IsTestUser(string username)
        {
            foreach (string specialUser in _testusers)
            {
                if (!string.IsNullOrEmpty(specialUser) && username.IndexOf(specialUser, StringComparison.InvariantCultureIgnoreCase) != -1)
                {
                    return true;
                }
            }
            return false;
        }
        public bool IsAutoLinkFilterDeactivatedForUser(string username)
        {
            foreach (string user in _AutoLinkFilterDeactivatedForUsers)
            {
                if (!string.IsNullOrEmpty(user) && username.IndexOf(user, StringComparison.InvariantCultureIgnoreCase) != -1)
                {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Each block runs only when the stored data shows the step is still needed, such as a
        /// settings count of at most one, apps without abo GUIDs, no split-part apps, or no
        /// mappings, so later runs do nothing once a block has done its work. Any failure is
        /// rethrown and ends the run through DoAllCycles.
        /// </summary>
        private void Migration(Guid psGuid)
        {
            // v8.3
            try
            {
                if (m_serverSettings.BodyLayoutFor == "Lorvalix")
                {
                    m_IHDA.FillEmptyHistory();
                }
            }
            catch (Exception Ex)
            {
                throw;
            }

            // v8.5.11.x
            try
            {
                var dtsUserSettings = m_IHDA.UserSettingsCount();
                if (dtsUserSettings <= 1)
                {
                    var dtsUsers = m_IHDA.UsersRead();
                    if (dtsUsers.Users.Rows.Count > 0)
                    {

                        ClientConfiguration.ClientConfigurationRow rowUserSettings;

                        foreach (datasetUsers.UsersRow rowUsers in dtsUsers.Users.Rows)
                        {
                            rowUserSettings = m_IHDA.UserSettingsRead(rowUsers.UserGUID);
                            m_IHDA.UserSettingsUpdate(rowUserSettings);
                        }
                        _traceLog.Verbose("Migration - UserSettings");
                    }
                }
            }
            catch (Exception Ex)
            {
                throw;
            }

            // v8.5.14.x
            try
            {
                IUserSynchronizationContext userCtx = new UserSynchronizationContext();
                // An ODB interface is created here whatever the users' connectors are, and it is
                // used to push the all-day flag to the groupware.
                var esc = CreateAndInitIESC(ServerSettings.AppPath, ESCType.ODB, ref userCtx);
                if (m_IHDA.HscAppsWoAboGuidCount() > 0)
                {
                    var dtsApps = m_IHDA.HscAppsReadAll();
                    if (dtsApps.Apps.Rows.Count > 0)
                    {
                        foreach (datasetApps.AppsRow rowApp in dtsApps.Apps)
                        {
                            if (rowApp.IsALL_ABOGUIDNull())
                            {
                                rowApp.ALL_ABOGUID = m_IHDA.AboGuidRead(rowApp.MSP_PROJ_ID, rowApp.MSP_TASK_UID, rowApp.ALL_UserGuid);
                            }
                            if (rowApp.IsAPP_ALL_DAY_EVENTNull())
                            {
                                rowApp.APP_ALL_DAY_EVENT = true;
                                try
                                {
                                    userCtx.UserSettings = m_IHDA.UserSettingsRead(rowApp.ALL_UserGuid);
                                    esc.UpdateItem(rowApp, false, ItemType.AllDayAppointment);
                                }
                                catch (Exception ex)
                                {
                                    // A failure for one app is only logged, so the remaining apps
                                    // are still migrated and saved.
                                    _traceLog.Warning(ex, string.Format("Migration of Apps failed, because UserGuid {0} does not exist", rowApp.ALL_UserGuid));
                                }
                            }
                        }
                    }
                    m_IHDA.HscAppsUpdate(dtsApps);
                    _traceLog.Verbose("Migration - hscApps/escApps");
                }
            }
            catch (Exception Ex)
            {
                throw;
            }

            // v8.5.17.x
            try
            {
                var dtsPscApps = m_IHDA.PscAppsCount();
                if (dtsPscApps == 0)
                {
                    var dtsApps = m_IHDA.HscAppsReadAll();
                    if (dtsApps.Apps.Rows.Count > 0)
                    {
                        foreach (datasetApps.AppsRow rowApp in dtsApps.Apps)
                        {
                            // Split-part apps are created from every stored app with cycle number
                            // 0.
                            m_IHDA.PscAppCreate(rowApp, 0L, psGuid);
                        }
                        _traceLog.Verbose("Migration - pscApps");
                    }
                }
            }
            catch (Exception Ex)
            {
                throw;
            }

            // v8.7.29
            try
            {
                var dtsMapping = m_IHDA.MappingsCount();
                if (dtsMapping == 0)
                {
                    var dtsApps = m_IHDA.HscAppsReadAll();
                    if (dtsApps.Apps.Rows.Count > 0)
                    {

                        var dtsMaps = new datasetMappings();
                        foreach (datasetApps.AppsRow rowApp in dtsApps.Apps)
                        {
                            IUserSynchronizationContext userCtx = new UserSynchronizationContext();
                            userCtx.UserSettings = m_IHDA.UserSettingsRead(rowApp.ALL_UserGuid);
                            var itemType = (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType);
                            userCtx.Esc = null;
                            userCtx.TimeZone = null;
                            SetIESCForUser(ref userCtx);
                            var dtsGroupwareItems = userCtx.Esc.ReadItem(rowApp.APP_GUID, itemType);
                            var rowCount = dtsGroupwareItems.Apps.Rows.Count;
                            string sApp = TraceLog.GetDatasetAppsString(dtsGroupwareItems, m_serverSettings.LogSensitiveData);
                            // Rebuilding mappings from the groupware: one item owned by the same
                            // user is mapped, one owned by another user removes the stored app,
                            // several items remove the stored app and every item, and no item
                            // removes the stored app. The new mappings are saved together at the
                            // end.
                            if (rowCount == 1)
                            {
                                datasetApps.AppsRow rowGroupwareItem = dtsGroupwareItems.Apps[0];
                                if (rowGroupwareItem.IsALL_UserGuidNull())
                                {
                                    rowGroupwareItem.ALL_UserGuid = rowApp.ALL_UserGuid;
                                }
                                if (rowApp.IsALL_ABOGUIDNull())
                                {
                                    rowApp.ALL_ABOGUID = m_IHDA.AboGuidRead(rowApp.MSP_PROJ_ID, rowApp.MSP_TASK_UID, rowApp.ALL_UserGuid);
                                }
                                if (rowApp.IsAPP_ALL_DAY_EVENTNull())
                                {
                                    rowApp.APP_ALL_DAY_EVENT = true;
                                }
                                if (rowGroupwareItem.ALL_UserGuid.Equals(rowApp.ALL_UserGuid))
                                {
                                    MappingAddToDataset(dtsMaps, rowApp);
                                }
                                else
                                {
                                    m_IHDA.HscAppDelete(rowApp.APP_GUID);
                                    _traceLog.Verbose(sApp + " Migration: App deleted in HSC");
                                }
                            }
                            // ...   hscApps...     ...escApps
                            // SimpleCase...
                            // 1     found          found           OK
                            // 2     found          missing         ESC created
                            // 3     missing        found           ESC deleted
                            // 4     missing        missing         OK
                            // more specific...
                            // 5     found          other Owner     HSC deleted
                            // 6     missing        more than once  ESC HSC deleted
                            else if (rowCount > 1)
                            {
                                m_IHDA.HscAppDelete(rowApp.APP_GUID);
                                foreach (datasetApps.AppsRow item in dtsGroupwareItems.Apps.Rows)
                                {
                                    userCtx.Esc.DeleteItem(item, true, itemType);
                                }
                                _traceLog.Verbose(sApp + " Migration: App deleted in ESC and HSC");
                            }
                            else if (rowCount == 0)
                            {
                                m_IHDA.HscAppDelete(rowApp.APP_GUID);
                                _traceLog.Verbose(sApp + " Migration: App deleted in HSC");
                            }
                        }
                        m_IHDA.MappingUpdateAll(dtsMaps);
                        _traceLog.Verbose("Migration - Mappings");
                    }
                }
            }
            catch (Exception Ex)
            {
                throw;
            }
        }

        /// <summary>
        /// Runs maintenance and then has IHDA record the execution time and move the last run to
        /// midnight.
        /// </summary>
        private void Maintenance()
        {
            m_IHDA.DoMaintenance();
            m_IHDA.SetMaintenanceExecTimeAndLastRunToMidNight();
        }

        private void SendUserNotifications(ref IUserSynchronizationContext userCtx)
        {
            // The address is resolved only when the context has none, and nothing is sent while it
            // is still blank.
            if (string.IsNullOrWhiteSpace(userCtx.EMail)) SetUserEmail(ref userCtx);
            if (!string.IsNullOrWhiteSpace(userCtx.EMail)) mailService.SendUserNotification(userCtx.User.UserGUID, userCtx.EMail);
        }

        /// <summary>
        /// The project server address comes first. If it is empty, interfaces other than ODB try to
        /// resolve it themselves. Failures are only logged, so the caller sees a blank address.
        /// </summary>
        private void SetUserEmail(ref IUserSynchronizationContext userCtx)
        {
            userCtx.EMail = userCtx.Psc.GetEMailAddress(userCtx.WindowsAccount);
            if (string.IsNullOrEmpty(userCtx.EMail))
            {
                if ((userCtx.Esc.GetType().ToString() ?? "") != "Garvilix.Server.ESC.ODB")
                {
                    try
                    {
                        userCtx.Esc.ResolveEmailAddress();
                    }
                    catch (Exception ex)
                    {
                        _traceLog.Warning(ex, "Could not get e-mail address of user " + userCtx.WindowsAccount + " from Project Server or NAB/AD");
                    }
                }
                else
                {
                    _traceLog.Warning("Could not get e-mail address of user " + userCtx.WindowsAccount + " from Project Server");
                }
            }
        }

        internal datasetHistory HistoryRead(String filter)
        {
            return m_IHDA.HistoryRead(filter);
        }

        /// <summary>
        /// The new app supplies abo GUID, subject and task name when present, otherwise the old app
        /// does, so at least one of them must be non-null. Old and new start and end come from
        /// their own rows. Project name and GUID fall back to empty when the lookup fails. For the
        /// "Lorvalix" layout, the abo's assignment GUID and project name replace them.
        /// </summary>
        public void HistoryWriteEntry(datasetApps.AppsRow oldApp, datasetApps.AppsRow newApp, datasetChangeLog.ChangeLogRow rowChangeLog, ActionTypes actionType)
        {
            var dtsHistory = new datasetHistory();
            // new entry

            var rowHistory = dtsHistory.History.NewHistoryRow();
            Guid aboGuid;
            string subject;
            string taskName;
            if (newApp != null)
            {
                aboGuid = newApp.ALL_ABOGUID;
                subject = newApp.APP_SUBJECT;
                if (!newApp.IsMSP_TASK_NAMENull())
                {
                    taskName = newApp.MSP_TASK_NAME;
                }
                else
                {
                    taskName = "";
                }
            }
            else
            {
                aboGuid = oldApp.ALL_ABOGUID;
                subject = oldApp.APP_SUBJECT;
                if (!oldApp.IsMSP_TASK_NAMENull())
                {
                    taskName = oldApp.MSP_TASK_NAME;
                }
                else
                {
                    taskName = "";
                }
            }

            rowHistory.AboGuid = aboGuid;
            rowHistory.ActionDate = System.DateTime.Now;
            rowHistory.ActionGuid = Guid.NewGuid();
            rowHistory.ActionType = (int)actionType;
            rowHistory.AppGuid = rowChangeLog.AppGuid;
            rowHistory.ChangeLogGuid = rowChangeLog.ChangeLogGuid;
            rowHistory.ChangeType = rowChangeLog.ChangeType;
            rowHistory.Description = "";
            rowHistory.DiffGram = rowChangeLog.DiffGram;
            rowHistory.Done = true;
            rowHistory.InsertedAt = System.DateTime.Now;
            rowHistory.LogDate = rowChangeLog.LogDate;


            if (newApp != null && !newApp.IsAPP_ENDNull())
                rowHistory.NewEnd = newApp.APP_END;

            if ((newApp != null) && (newApp.IsAPP_STARTNull() == false))
                rowHistory.NewStart = newApp.APP_START;

            if (oldApp != null && !oldApp.IsAPP_ENDNull())
                rowHistory.OldEnd = oldApp.APP_END;

            if (oldApp != null && !oldApp.IsAPP_STARTNull())
                rowHistory.OldStart = oldApp.APP_START;
            
            try
            {
                rowHistory.ProjectName = m_IHDA.AboProjectNameRead(aboGuid);
            }
            catch (Exception Ex)
            {
                rowHistory.ProjectName = "";
            }
            try
            {
                rowHistory.ProjectGuid = m_IHDA.AboProjectGuidRead(aboGuid);
            }
            catch (Exception Ex)
            {
                rowHistory.ProjectGuid = Guid.Empty;
            }

            // --> Special for Lorvalix
            if (m_serverSettings.BodyLayoutFor == "Lorvalix")
            {
                var dtsAbo = m_IHDA.AboRead(aboGuid);
                if (dtsAbo.Abos.Count == 1)
                {
                    if (!dtsAbo.Abos[0].IsAssnGUIDNull())
                    {
                        rowHistory.AssnGuid = dtsAbo.Abos[0].AssnGUID;
                    }
                    if (!dtsAbo.Abos[0].IsProjectNameNull())
                    {
                        rowHistory.ProjectName = dtsAbo.Abos[0].ProjectName;
                    }
                }
            }
            // <-- Special

            rowHistory.Subject = subject;
            rowHistory.SyncCycle = rowChangeLog.SyncCycle;
            rowHistory.SyncWay = rowChangeLog.SyncWay;
            rowHistory.TaskName = taskName;
            rowHistory.UserGuid = rowChangeLog.UserGuid;
            rowHistory.WindowsAccount = rowChangeLog.WindowsAccount;

            dtsHistory.History.AddHistoryRow(rowHistory);
            m_IHDA.HistoryAdd(dtsHistory);
        }

        /// <summary>
        /// Each mail kind is sent in its own try block, so a failure in the error summary does not
        /// stop the absence warning.
        /// </summary>
        private void SendMailsResultingFromSyncIfNecessary()
        {
            if (m_serverSettings.SyncSummarySendOnError)
            {
                try
                {
                    mailService.SendSyncErrorSummaryIfNecessary();
                }
                catch (Exception Ex)
                {
                    _traceLog.Error(Ex, "Error on sending Sync Error Summary. No mail is sent.");
                }
            }
            if (m_serverSettings.AbsenceSafetyWarningEnabled)
            {
                try
                {
                    SendAbsenceSafetySwitchWarningIfNecessary();
                }
                catch (Exception Ex)
                {
                    _traceLog.Error(Ex, "Error on sending Absence Safety Warning. No mail is sent.");
                }
            }
        }

        /// <summary>
        /// Sends one warning per abo, using the first warning found for it. The cycles in which
        /// this app appears are gathered without repeats, then the history of the abo's other apps
        /// in those cycles is read: cycles 5, 5 and 7 give "SyncCycle in (5,7) and AboGuid = ...
        /// and AppGuid &lt;&gt; ...". A failed abo lookup switches the text to an assignment
        /// deletion.
        /// </summary>
        private void SendAbsenceSafetySwitchWarningIfNecessary()
        {
            var warnedAboGuids = new List<Guid>();
            foreach (var absSafetyWarning in mailService.AbsenceSafetySwitchWarnings)
            {
                var appRow = absSafetyWarning.Value.Item1;
                if (!warnedAboGuids.Contains(appRow.ALL_ABOGUID))
                {
                    warnedAboGuids.Add(appRow.ALL_ABOGUID);

                    datasetAbos.AbosRow abo;
                    try
                    {
                        abo = this.AboRead(appRow.ALL_ABOGUID).Abos[0];
                    }
                    catch (Exception Ex)
                    {
                        abo = null;
                    }

                    var attentedAppHistory = this.HistoryRead($"AppGuid = '{appRow.APP_GUID.ToString()}'");

                    var correctCycles = from e in attentedAppHistory.History.AsEnumerable()
                                        group e by e.SyncCycle into g
                                        select g.First();

                    var cycleCondition = new StringBuilder("SyncCycle in (");

                    foreach (var e in correctCycles)
                    {
                        cycleCondition.Append(e.SyncCycle.ToString() + ",");
                    }
                    // Drops the trailing comma added after the last cycle number.
                    cycleCondition.Remove(cycleCondition.Length - 1, 1);
                    cycleCondition.Append($") and AboGuid = '{appRow.ALL_ABOGUID}' and AppGuid <> '{appRow.APP_GUID}'");

                    var history = HistoryRead(cycleCondition.ToString());

                    var action = "Deleted by Project Manager on " + DateTime.Now.ToString("dd.MM.yyyy hh:mm");

                    if (abo is null)
                    {
                        action = "Assignment deleted by Project Manager on " + DateTime.Now.ToString("dd.MM.yyyy hh:mm");
                    }

                    mailService.SendAbsenceSafetySwitchWarningMail(appRow, abo, attentedAppHistory, history, action, m_serverSettings);
                    _traceLog.Verbose("Absence Safety Warning for App '" + appRow.APP_SUBJECT + "' sent to " + mailService.ToAddresses);
                }
            }
        }

        /// <summary>
        /// Skipped when the interface is GRAPH. Reads items without billing information but with
        /// the category filter, removes the configured category, and writes back only items whose
        /// category text changed. Rows without categories are logged and left alone.
        /// </summary>
        private void RemoveGarvilixCategoryForAllNoBilling(ref IUserSynchronizationContext userCtx, ExchangeAppsValidator escAppsValidator)
        {
            if (m_serverSettings.ExchangeInterface == ESCType.GRAPH.ToString())
            {
                return;
            }

            var escAppsNoBilling = ReadEscApps(ref userCtx, (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType), false, ref escAppsValidator, true);
            foreach (datasetApps.AppsRow row in escAppsNoBilling.Apps)
            {
                if (!row.IsAPP_CATEGORIESNull())
                {
                    string categories = row.APP_CATEGORIES;
                    row.RemoveCategory(m_serverSettings.Category);
                    if ((categories ?? "") != (row.APP_CATEGORIES ?? ""))
                    {
                        userCtx.Esc.UpdateItem(row, true, (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType));
                    }
                }
                else
                {
                    _traceLog.Verbose($"Ignoring appointment with ID: '{row.APP_ID}', APP_CATEGORIES is DBNull");
                }
            }
        }

        /// <summary>
        /// Creates a new license object from license.xml in the application path on each call;
        /// DoAllCycles calls it at the start of every run.
        /// </summary>
        private void LoadLicense(string appPath)
        {
            m_license = new SolbeNex.Garvilix.License.License(System.IO.Path.Combine(appPath, "license.xml"));
        }

        /// <summary>
        /// A license that validates is Valid. Otherwise the current time is compared to a fixed
        /// cutoff: after it the state is Indeterminatable, within five days before it
        /// IndeterminatableSoon, and before that still Valid.
        /// </summary>
        public ExpireState LicensingReadState()
        {
            var dat1 = new DateTime(2014, 11, 11);
            // if not valid, time bomb
            var lret = m_license.Validate();
            if (lret == LicenseState.License_Valid)
                return ExpireState.Valid;
            else if (DateAndTime.Now > dat1)
                return ExpireState.Indeterminatable;
            // if almost expired, waarning
            else if (DateAndTime.Now.AddDays(5) > dat1)
                return ExpireState.IndeterminatableSoon;
            else
                return ExpireState.Valid;
        }

        /// <summary>
        /// Maps each expire state to the matching result; any other state throws
        /// NotSupportedException.
        /// </summary>
        public ReadyToReceiveChangesResult LicensingReadResult()
        {
            switch (LicensingReadState())
            {
                case ExpireState.Indeterminatable:
                    {
                        return ReadyToReceiveChangesResult.LicenseExpired;
                    }

                case ExpireState.IndeterminatableSoon:
                    {
                        return ReadyToReceiveChangesResult.LicenseExpiresSoon;
                    }

                case ExpireState.Valid:
                    {
                        return ReadyToReceiveChangesResult.OK;
                    }

                default:
                    {
                        throw new NotSupportedException();
                    }
            }
        }

        private string LicensingReadText()
        {
            switch (LicensingReadState())
            {
                case ExpireState.Indeterminatable:
                    {
                        return CONST_LICENSE_EXPIRED;
                    }

                case ExpireState.IndeterminatableSoon:
                    {
                        return CONST_LICENSE_EXPIRE_SOON;
                    }

                case ExpireState.Valid:
                    {
                        return CONST_LICENSE_OK;
                    }

                default:
                    {
                        throw new NotSupportedException();
                    }
            }
        }

        /// <summary>
        /// Error for expired, Warning for expiring soon and Notice for valid; any other state
        /// throws.
        /// </summary>
        private LogEntryType LicensingReadEntryType()
        {
            switch (LicensingReadState())
            {
                case ExpireState.Indeterminatable:
                    {
                        return LogEntryType.Error;
                    }

                case ExpireState.IndeterminatableSoon:
                    {
                        return LogEntryType.Warning;
                    }

                case ExpireState.Valid:
                    {
                        return LogEntryType.Notice;
                    }

                default:
                    {
                        throw new NotSupportedException();
                    }
            }
        }

        /// <summary>
        /// Each helper calls LicensingReadState itself, so the license is validated twice for one
        /// log entry.
        /// </summary>
        private void LicensingLogText()
        {
            var text = LicensingReadText();
            var entryType = LicensingReadEntryType();
            _traceLog.WriteMessage(text, entryType);
        }
    }
}
