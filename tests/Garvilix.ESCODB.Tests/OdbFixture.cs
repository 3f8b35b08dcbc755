using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Runtime.ExceptionServices;
using Garvilix.Tests;

namespace Garvilix.Server.ESC.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in (stubs/SqlServer, run with dotnet) with the schema of 007,
    /// writes config.xml (the service's sample, pointed at it) into the test folder, which is the
    /// application folder the plug-ins load from, and builds one HSC over it as Caller.Tests, so no
    /// licence is loaded. The cycle steps behind the licence check are called directly.
    /// </summary>
    public class OdbFixture : SqlServerStandIn
    {
        public readonly List<string> Log = new List<string>();
        public readonly HSC Hsc;
        public ITraceLog TraceLog;

        public OdbFixture()
        {
            var root = RepositoryRoot();
            Start();

            var config = new ConfigData();
            config.ReadXml(Path.Combine(root, "008_GarvilixServer", "Service", "config.xml"));
            var row = config.Config[0];
            row.AppPath = AppDomain.CurrentDomain.BaseDirectory;
            row.ConnectionStringGarvilixServerDB = ConnectionString;
            row.ConnectionStringProjectServerDB = ConnectionString;
            row.DiagnosticLoggingEnabled = false;
            row.LogLevel = (int)LogEntryType.Information;
            row.UserManagementEnabled = false;
            config.WriteXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Helper.CONFIG_FILE_NAME));

            TraceLog = new TraceLog(Caller.Tests);
            TraceLog.GetLogWriters().Add(new ListWriter(Log));
            var helper = new Helper(ref TraceLog);
            Hsc = new HSC(Caller.Tests, ref helper, ref TraceLog);
            TraceLog.UpdateConfig(Hsc.ServerSettings);

            // The user lists DoAllCycles builds at the start of a cycle, before the licence check
            // lets it go on to the users.
            SetField("_testusers", Hsc.GetListFromSemicolonSeparatedString(Hsc.ServerSettings.TestUserWindowsAccount));
            SetField("_AutoLinkFilterDeactivatedForUsers", Hsc.GetListFromSemicolonSeparatedString(Hsc.ServerSettings.AutoLinkFilterDeactivatedForUsers));
        }

        private void SetField(string name, object value)
        {
            typeof(HSC).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).SetValue(Hsc, value);
        }

        /// <summary>
        /// The ODB connector as the engine makes it for an Outlook-client user (factory, Init).
        /// </summary>
        public IESC Connector(IUserSynchronizationContext userCtx)
        {
            return Hsc.CreateAndInitIESC(Hsc.ServerSettings.AppPath, ESCType.ODB, ref userCtx);
        }

        /// <summary>
        /// A user of the Outlook client with one PrC project in which it is a resource with one
        /// assignment of 8 hours today.
        /// </summary>
        public OdbUser NewUser()
        {
            var u = new OdbUser();
            var name = "user" + Guid.NewGuid().ToString("N").Substring(0, 8);
            u.WindowsAccount = "TESTS\\" + name;
            u.UserGuid = Guid.NewGuid();
            Execute("INSERT INTO dbo.Users (UserGUID, Username, WindowsAccount) VALUES (@p0, @p1, @p2)", u.UserGuid, name, u.WindowsAccount);
            Execute("INSERT INTO dbo.UserClientSettings (UserGUID, WindowsAccount, EMailAddress, GroupwareConnector, CreateTaskAsOutlookType, " +
                    "SplitMyTasks, SplitOtherTasks, AutoLinkMyTasks, AutoLinkDays, AutoUnlinkMyTasks, AutoUnlinkDays, SendChangesToServer, CleanupEnabled, CleanupDays, SyncMode) " +
                    "VALUES (@p0, @p1, @p2, 'Outlook', 0, 0, 0, 1, 30, 0, 0, 1, 0, 30, 0)", u.UserGuid, u.WindowsAccount, name + "@tests.example");

            var projectGuid = Guid.NewGuid();
            var resourceGuid = Guid.NewGuid();
            var taskGuid = Guid.NewGuid();
            var assignmentGuid = Guid.NewGuid();
            u.TaskName = "Task " + name;
            var startDate = DateTime.Today.AddHours(8);
            var finishDate = DateTime.Today.AddHours(17);
            Execute("INSERT INTO PrC.Projects (ProjectGUID, ProjectName, ProjectLastPublished) VALUES (@p0, @p1, @p2)", projectGuid, "Project " + name, DateTime.Now);
            Execute("INSERT INTO PrC.Resources (ResourceGUID, ProjectGUID, ResourceName, ResourceEmailAddress, ResourceWindowsAccount) VALUES (@p0, @p1, @p2, @p3, @p4)",
                resourceGuid, projectGuid, name, name + "@tests.example", u.WindowsAccount);
            Execute("INSERT INTO PrC.Tasks (TaskGUID, ProjectGUID, TaskName, TaskStartDate, TaskFinishDate, TaskWork, TaskActualWork, TaskRemainingWork, TaskIsPublished, TaskIsSummary, WebAppDone) " +
                    "VALUES (@p0, @p1, @p2, @p3, @p4, 8, 0, 8, 1, 0, 0)", taskGuid, projectGuid, u.TaskName, startDate, finishDate);
            Execute("INSERT INTO PrC.Assignments (AssignmentGUID, TaskGUID, ResourceGUID, AssignmentStartDate, AssignmentFinishDate, AssignmentWork, AssignmentActualWork, AssignmentRemainingWork, ProjectGUID) " +
                    "VALUES (@p0, @p1, @p2, @p3, @p4, 8, 0, 8, @p5)", assignmentGuid, taskGuid, resourceGuid, startDate, finishDate, projectGuid);
            Execute("INSERT INTO PrC.AssignmentTDs (AssignmentTDGUID, AssignmentGUID, AssignmentTDDate, AssignmentTDWorkValue, IsActual) VALUES (@p0, @p1, @p2, 480000, 0)",
                Guid.NewGuid(), assignmentGuid, DateTime.Today);
            return u;
        }

        /// <summary>
        /// One per-user cycle, as DoAllCycles runs it for each user behind the licence check.
        /// </summary>
        public void SyncUser(OdbUser u)
        {
            var user = Hsc.IHDA.UserRead(u.UserGuid).Users[0];
            var userCtx = (IUserSynchronizationContext)Call("CreateAndInitUserContext", user);
            Call("DoCycle", userCtx, Guid.NewGuid(), false, 0, 1, "Regular");
        }

        /// <summary>
        /// The migration DoAllCycles runs first on a writable server.
        /// </summary>
        public void Migrate()
        {
            Call("Migration", new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB"));
        }

        private object Call(string method, params object[] args)
        {
            try
            {
                return typeof(HSC).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(Hsc, args);
            }
            catch (TargetInvocationException ex)
            {
                ExceptionDispatchInfo.Capture(ex.InnerException).Throw();
                throw;
            }
        }

        public override void Dispose()
        {
            Hsc.Dispose();
            base.Dispose();
        }
    }

    public class OdbUser
    {
        public Guid UserGuid;
        public string WindowsAccount, TaskName;
    }
}
