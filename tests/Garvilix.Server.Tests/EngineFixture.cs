using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using Garvilix.Stubs.Graph;
using Garvilix.Tests;
using Newtonsoft.Json.Linq;

namespace Garvilix.Server.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in (stubs/SqlServer, run with dotnet) with the schema of 007 and
    /// the Graph stand-in in this process, writes config.xml (the shipped sample of the service,
    /// pointed at them) into the test folder, which is the engine's application folder, and builds
    /// one HSC over them. The engine is created as Caller.Tests, so no licence is loaded.
    /// </summary>
    public class EngineFixture : SqlServerStandIn
    {
        public const string Tenant = "tests.example";

        public readonly MailboxStore Store;
        public readonly List<string> Log = new List<string>();
        public readonly HSC Hsc;
        public ITraceLog TraceLog;
        private readonly GraphServer _graph;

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
            row.DiagnosticLoggingEnabled = false;
            row.LogLevel = (int)LogEntryType.Information;
            row.UserManagementEnabled = false;
            config.WriteXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Helper.CONFIG_FILE_NAME));

            TraceLog = new TraceLog(Caller.Tests);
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
            _graph.Dispose();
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
