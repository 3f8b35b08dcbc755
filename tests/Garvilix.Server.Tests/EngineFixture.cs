using System;
using System.Collections.Generic;
using System.Configuration;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Configuration;
using System.Net.Sockets;
using System.Reflection;
using System.Text.RegularExpressions;
using System.Threading;
using Garvilix.Stubs.Graph;
using Garvilix.Stubs.Smtp;
using Garvilix.Tests;
using MimeKit;
using Newtonsoft.Json.Linq;

namespace Garvilix.Server.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in (stubs/SqlServer, run with dotnet) with the schema of 007 and
    /// the Graph stand-in in this process, writes config.xml (the shipped sample of the service,
    /// pointed at them) into the test folder, which is the engine's application folder, and builds
    /// one HSC over them. The engine is created as Caller.Tests, so no licence is loaded; its log
    /// is the sync service's (Caller.Application: the file log). The SMTP stand-in runs as this
    /// test domain's entry assembly on the port App.config gives SmtpClient, as the mail tests do.
    /// </summary>
    public class EngineFixture : SqlServerStandIn
    {
        public const string Tenant = "tests.example";

        public readonly MailboxStore Store;
        public readonly List<string> Log = new List<string>();
        public readonly HSC Hsc;
        public ITraceLog TraceLog;
        public readonly string MailFolder = Path.Combine(Path.GetTempPath(), "garvilix-engine-mails-" + Guid.NewGuid().ToString("N"));
        private readonly GraphServer _graph;
        private Process _projectServer;
        private string _projectServerStore;
        private int _projectServerPort;
        private readonly Dictionary<long, HSC> _planningSourceHscs = new Dictionary<long, HSC>();
        // The stand-in's store was written for the week of Monday 14 December 2026. Its copy is
        // moved by whole weeks so that this Monday is today or the next Monday: planned days
        // before today are booked as actual work.
        private readonly TimeSpan _storeShift = DateTime.Today.AddDays((8 - (int)DateTime.Today.DayOfWeek) % 7) - new DateTime(2026, 12, 14);

        public EngineFixture()
        {
            var root = RepositoryRoot();
            Start();

            Store = MailboxStore.Parse(@"{ ""clients"": [ { ""tenant"": ""tests.example"", ""clientId"": ""sync"", ""clientSecret"": ""s1"",
                ""roles"": [ ""User.Read.All"", ""MailboxSettings.ReadWrite"", ""Calendars.ReadWrite"", ""Tasks.ReadWrite.All"" ] } ] }");
            _graph = new GraphServer(Store, FreePort());
            _graph.Start();
            Environment.SetEnvironmentVariable("GARVILIX_GRAPH_URL", _graph.BaseUrl);
            Environment.SetEnvironmentVariable("GARVILIX_LOGIN_URL", _graph.BaseUrl);

            var config = new ConfigData();
            config.ReadXml(Path.Combine(root, "008_GarvilixServer", "Service", "config.xml"));
            var row = config.Config[0];
            row.AppPath = AppDomain.CurrentDomain.BaseDirectory;
            row.ConnectionStringGarvilixServerDB = ConnectionString;
            row.ConnectionStringProjectServerDB = ConnectionString;
            row.ExchangeUsername = "sync@" + Tenant;
            row.ExchangePassword = "s1";
            row.DiagnosticLoggingEnabled = true;
            row.LogLevel = (int)LogEntryType.Information;
            row.UserManagementEnabled = false;
            config.WriteXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Helper.CONFIG_FILE_NAME));

            StartSmtp();
            TraceLog = new TraceLog(Caller.Application);
            ((TraceLog)TraceLog).GetLogWriters().Add(new ListWriter(Log));
            var helper = new Helper(ref TraceLog);
            Hsc = new HSC(Caller.Tests, ref helper, ref TraceLog);
            TraceLog.UpdateConfig(Hsc.ServerSettings);

            // DoAllCycles sets these lists behind the licence check, before the users are synced.
            foreach (var field in new[] { "_testusers", "_AutoLinkFilterDeactivatedForUsers" })
            {
                typeof(HSC).GetField(field, BindingFlags.NonPublic | BindingFlags.Instance).SetValue(Hsc, new List<string>());
            }
        }

        private void StartSmtp()
        {
            var port = ((SmtpSection)ConfigurationManager.GetSection("system.net/mailSettings/smtp")).Network.Port;
            new Thread(() => AppDomain.CurrentDomain.ExecuteAssembly(typeof(SmtpServer).Assembly.Location,
                new[] { "--port", port.ToString(), "--dir", MailFolder })) { IsBackground = true }.Start();
            for (int i = 0; ; i++)
            {
                try
                {
                    using (new TcpClient("127.0.0.1", port))
                    {
                        return;
                    }
                }
                catch (SocketException) when (i < 100)
                {
                    Thread.Sleep(100);
                }
            }
        }

        /// <summary>
        /// The mails that reached the SMTP stand-in for the address (waits up to five seconds for
        /// the first).
        /// </summary>
        public List<MimeMessage> MailsTo(string address)
        {
            for (int i = 0; ; i++)
            {
                var mails = Directory.Exists(MailFolder)
                    ? Directory.GetFiles(MailFolder, "*.eml").Select(x => MimeMessage.Load(x)).Where(m => m.To.Mailboxes.Any(x => x.Address == address)).ToList()
                    : new List<MimeMessage>();
                if (mails.Count > 0 || i == 50)
                {
                    return mails;
                }

                Thread.Sleep(100);
            }
        }

        /// <summary>
        /// Runs a job on a second engine whose planning source is Project Server through PSI
        /// (component 12), on the Project Server stand-in (stubs/ProjectServer, run with dotnet,
        /// with a copy of its store).
        /// </summary>
        public void WithPsi(Action<HSC> job)
        {
            WithPlanningSource(12, job);
        }

        /// <summary>
        /// Runs a job on an engine of its own (one for each component) whose planning source is the
        /// Project Server stand-in: PSI (12) or oData (17 on premises, 4 Project Online). config.xml
        /// holds its settings only while it is built. The engine keeps one planning-source plug-in
        /// per process (InterfaceFactory), so the component's stands in for PrC's while the job runs.
        /// </summary>
        public void WithPlanningSource(long component, Action<HSC> job)
        {
            var cache = typeof(InterfaceFactory).GetField("pscAssembly", BindingFlags.NonPublic | BindingFlags.Static);
            var prc = cache.GetValue(null);
            cache.SetValue(null, Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, component == 12 ? "Garvilix.PSCPSI.dll" : "Garvilix.PSCoData.dll")));
            try
            {
                HSC hsc;
                if (!_planningSourceHscs.TryGetValue(component, out hsc))
                {
                    _planningSourceHscs[component] = hsc = CreatePlanningSourceHsc(component);
                }
                job(hsc);
            }
            finally
            {
                cache.SetValue(null, prc);
            }
        }

        private HSC CreatePlanningSourceHsc(long component)
        {
            if (_projectServer == null)
            {
                var standIn = Path.Combine(RepositoryRoot(), "stubs", "ProjectServer");
                _projectServerStore = Path.GetTempFileName();
                File.WriteAllText(_projectServerStore, Regex.Replace(File.ReadAllText(Path.Combine(standIn, "store.json")), @"\d{4}-\d\d-\d\dT\d\d:\d\d:\d\d",
                    m => Shifted(DateTime.Parse(m.Value)).ToString("s")));
                _projectServerPort = FreePort();
                StartProjectServer();
            }

            var file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Helper.CONFIG_FILE_NAME);
            var original = File.ReadAllText(file);
            var config = new ConfigData();
            config.ReadXml(file);
            var row = config.Config[0];
            row.ProjectServerComponent = component;
            row.PwaUrl = row.SspUrl = string.Format("http://127.0.0.1:{0}/pwa", _projectServerPort);
            row.PwaSiteGuid = "0c4f5d40-0000-4000-8000-0000000000ff";
            // PSI signs in as Jana, oData on premises with the process's credentials and Project
            // Online with the stand-in's account (README).
            row.PwaUsername = component == 12 ? "garvilix\\jberg" : component == 4 ? "admin@garvilix.example" : "";
            row.PwaPassword = component == 12 ? "secret" : component == 4 ? "Online#Pass1" : "";
            row.ClaimsBasedAuthenticationEnabled = true;
            config.WriteXml(file);
            HSC hsc;
            try
            {
                var helper = new Helper(ref TraceLog);
                hsc = new HSC(Caller.Tests, ref helper, ref TraceLog);
            }
            finally
            {
                File.WriteAllText(file, original);
            }
            foreach (var field in new[] { "_testusers", "_AutoLinkFilterDeactivatedForUsers" })
            {
                typeof(HSC).GetField(field, BindingFlags.NonPublic | BindingFlags.Instance).SetValue(hsc, new List<string>());
            }
            return hsc;
        }

        private void StartProjectServer()
        {
            _projectServer = Process.Start(new ProcessStartInfo("dotnet", string.Format("\"{0}\" --port {1} --store \"{2}\"",
                Path.Combine(RepositoryRoot(), "stubs", "ProjectServer", "bin", "Debug", "ProjectServerStandIn.dll"), _projectServerPort, _projectServerStore)) { UseShellExecute = false, RedirectStandardOutput = true });
            _projectServer.StandardOutput.ReadLine();
        }

        /// <summary>
        /// Changes Project Server under a running engine: the stand-in starts again, on its port,
        /// with its store as it is now, changed by the job.
        /// </summary>
        public void ChangeProjectServer(Action<JObject> change)
        {
            var store = ProjectServerStore();
            change(store);
            _projectServer.Kill();
            _projectServer.WaitForExit();
            File.WriteAllText(_projectServerStore, store.ToString());
            StartProjectServer();
        }

        /// <summary>
        /// A date of stubs/ProjectServer/store.json as the stand-in's copy holds it.
        /// </summary>
        public DateTime Shifted(DateTime storeDate)
        {
            return storeDate + _storeShift;
        }

        /// <summary>
        /// The Project Server stand-in's store as it is now, with what the planning sources wrote.
        /// </summary>
        public JObject ProjectServerStore()
        {
            using (var client = new WebClient())
            {
                return JObject.Parse(client.DownloadString(string.Format("http://127.0.0.1:{0}/pwa/_standin/store", _projectServerPort)));
            }
        }

        /// <summary>
        /// Calls a private step of the engine (as DoAllCycles calls it behind the licence check).
        /// </summary>
        public object Call(string method, params object[] args)
        {
            return Call(Hsc, method, args);
        }

        public static object Call(HSC hsc, string method, params object[] args)
        {
            try
            {
                return typeof(HSC).GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(hsc, args);
            }
            catch (TargetInvocationException ex)
            {
                throw ex.InnerException;
            }
        }

        /// <summary>
        /// A user with its own mailbox, settings for the Exchange (Graph) connector and appointments,
        /// and one PrC project in which it is a resource with one assignment of 8 hours today; split
        /// turns the splitting of the user's own tasks on.
        /// </summary>
        public SyncUser NewUser(bool split = false)
        {
            var u = new SyncUser();
            var name = "user" + Guid.NewGuid().ToString("N").Substring(0, 8);
            u.WindowsAccount = "TESTS\\" + name;
            u.EMail = name + "@" + Tenant;
            lock (Store.Sync)
            {
                u.Mailbox = Store.AddMailbox(new JObject(new JProperty("displayName", name), new JProperty("mail", u.EMail),
                    new JProperty("userPrincipalName", u.EMail), new JProperty("timeZone", "UTC")));
            }

            u.UserGuid = Guid.NewGuid();
            Execute("INSERT INTO dbo.Users (UserGUID, Username, WindowsAccount) VALUES (@p0, @p1, @p2)", u.UserGuid, name, u.WindowsAccount);
            Execute("INSERT INTO dbo.UserClientSettings (UserGUID, WindowsAccount, EMailAddress, GroupwareConnector, CreateTaskAsOutlookType, " +
                    "SplitMyTasks, SplitOtherTasks, AutoLinkMyTasks, AutoLinkDays, AutoUnlinkMyTasks, AutoUnlinkDays, SendChangesToServer, CleanupEnabled, CleanupDays, SyncMode) " +
                    "VALUES (@p0, @p1, @p2, 'Exchange', 0, @p3, @p3, 1, 30, 0, 0, 1, 0, 30, 0)", u.UserGuid, u.WindowsAccount, u.EMail, split);

            u.ProjectGuid = Guid.NewGuid();
            u.ResourceGuid = Guid.NewGuid();
            u.TaskGuid = Guid.NewGuid();
            u.AssignmentGuid = Guid.NewGuid();
            u.TaskName = "Task " + name;
            var start = DateTime.Today.AddHours(8);
            var finish = DateTime.Today.AddHours(17);
            Execute("INSERT INTO PrC.Projects (ProjectGUID, ProjectName, ProjectLastPublished) VALUES (@p0, @p1, @p2)", u.ProjectGuid, "Project " + name, DateTime.Now);
            Execute("INSERT INTO PrC.Resources (ResourceGUID, ProjectGUID, ResourceName, ResourceEmailAddress, ResourceWindowsAccount) VALUES (@p0, @p1, @p2, @p3, @p4)",
                u.ResourceGuid, u.ProjectGuid, name, u.EMail, u.WindowsAccount);
            Execute("INSERT INTO PrC.Tasks (TaskGUID, ProjectGUID, TaskName, TaskStartDate, TaskFinishDate, TaskWork, TaskActualWork, TaskRemainingWork, TaskIsPublished, TaskIsSummary, WebAppDone) " +
                    "VALUES (@p0, @p1, @p2, @p3, @p4, 8, 0, 8, 1, 0, 0)", u.TaskGuid, u.ProjectGuid, u.TaskName, start, finish);
            Execute("INSERT INTO PrC.Assignments (AssignmentGUID, TaskGUID, ResourceGUID, AssignmentStartDate, AssignmentFinishDate, AssignmentWork, AssignmentActualWork, AssignmentRemainingWork, ProjectGUID) " +
                    "VALUES (@p0, @p1, @p2, @p3, @p4, 8, 0, 8, @p5)", u.AssignmentGuid, u.TaskGuid, u.ResourceGuid, start, finish, u.ProjectGuid);
            // The time-phased work of the assignment: 8 hours today (the connector hands the value
            // on times 1000, which the engine reads as thousandths of a minute).
            Execute("INSERT INTO PrC.AssignmentTDs (AssignmentTDGUID, AssignmentGUID, AssignmentTDDate, AssignmentTDWorkValue, IsActual) VALUES (@p0, @p1, @p2, 480, 0)",
                Guid.NewGuid(), u.AssignmentGuid, DateTime.Today);
            return u;
        }

        /// <summary>
        /// One per-user cycle (what DoAllCycles runs for each user behind the licence check).
        /// </summary>
        public void SyncUser(SyncUser u)
        {
            var user = Hsc.IHDA.UserRead(u.UserGuid).Users[0];
            var userCtx = Hsc.CreateAndInitUserContext(user);
            Hsc.DoCycle(ref userCtx, Guid.NewGuid(), false, 0, 1, "Regular");
        }

        /// <summary>
        /// The appointments of the user's task in the mailbox, by start.
        /// </summary>
        public List<JObject> Events(SyncUser u)
        {
            lock (Store.Sync)
            {
                return u.Mailbox.Events.Where(e => ((string)e["subject"] ?? "").Contains(u.TaskName)).OrderBy(e => Time(e, "start")).ToList();
            }
        }

        public static DateTime Time(JObject appointment, string name)
        {
            return DateTime.Parse((string)appointment[name]["dateTime"]);
        }

        public void SetTime(JObject appointment, string name, DateTime value)
        {
            lock (Store.Sync)
            {
                appointment[name]["dateTime"] = value.ToString("yyyy-MM-ddTHH:mm:ss.fffffff");
            }
        }

        /// <summary>
        /// The Garvilix app GUID an appointment carries in its billing information.
        /// </summary>
        public static string AppGuid(JObject appointment)
        {
            var property = appointment["singleValueExtendedProperties"]?.FirstOrDefault(p => ((string)p["id"]).EndsWith("0x8535"));
            return property == null ? null : (string)property["value"];
        }

        /// <summary>
        /// What the Outlook client does when the user links an appointment of his own to the
        /// user's subscription: the appointment carries a new app GUID and the category, and the
        /// mapping ties the GUID to the subscription.
        /// </summary>
        public Guid LinkNewAppointment(SyncUser u, DateTime start, DateTime end)
        {
            var appGuid = Guid.NewGuid();
            var aboGuid = (Guid)Scalar("SELECT AboGUID FROM dbo.Abos WHERE UserGUID = @p0", u.UserGuid);
            var appointment = (JObject)Events(u).First().DeepClone();
            appointment["id"] = MailboxStore.NewId();
            appointment["isAllDay"] = false;
            appointment["singleValueExtendedProperties"][0]["value"] = appGuid.ToString();
            appointment["start"]["dateTime"] = start.ToString("yyyy-MM-ddTHH:mm:ss.fffffff");
            appointment["end"]["dateTime"] = end.ToString("yyyy-MM-ddTHH:mm:ss.fffffff");
            lock (Store.Sync)
            {
                u.Mailbox.Events.Add(appointment);
            }
            Execute("INSERT INTO dbo.Mappings (AppGUID, AboGUID, UserGUID) VALUES (@p0, @p1, @p2)", appGuid, aboGuid, u.UserGuid);
            return appGuid;
        }

        /// <summary>
        /// The work of the pending status update the engine wrote for the day (null if none).
        /// </summary>
        public decimal? StatusWork(SyncUser u, DateTime day)
        {
            var value = Scalar("SELECT WorkValue FROM PrC.Statusing WHERE AssignmentGuid = @p0 AND TdDate = @p1", u.AssignmentGuid, day);
            return value == null || value is DBNull ? (decimal?)null : Convert.ToDecimal(value);
        }

        public override void Dispose()
        {
            Hsc.Dispose();
            foreach (var hsc in _planningSourceHscs.Values)
            {
                hsc.Dispose();
            }
            if (_projectServer != null)
            {
                _projectServer.Kill();
                _projectServer.WaitForExit(5000);
                File.Delete(_projectServerStore);
            }
            _graph.Dispose();
            // The LOG folder beside the test folder holds this run's log files only.
            var logFile = FileLog.GetFilenameFromLogwriter(TraceLog.GetLogWriters());
            if (logFile != null)
            {
                Directory.Delete(Path.GetDirectoryName(logFile), true);
            }
            if (Directory.Exists(MailFolder))
            {
                Directory.Delete(MailFolder, true);
            }
            base.Dispose();
        }
    }

    public class SyncUser
    {
        public Guid UserGuid, ProjectGuid, ResourceGuid, TaskGuid, AssignmentGuid;
        public string WindowsAccount, EMail, TaskName;
        public Mailbox Mailbox;
    }
}
