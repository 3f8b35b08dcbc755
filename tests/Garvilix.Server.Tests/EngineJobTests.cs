/*
 * Tests the engine's jobs outside the per-user cycle through the shared EngineFixture: each test
 * seeds rows with Execute, runs an engine method by name through Call or WithPsi, then checks the
 * outcome in the database (Count, Scalar), the captured log, the in-memory Graph store or the
 * mails sent. Being in the xunit collection "engine", these tests share one fixture and do not run
 * in parallel with each other, so settings, client roles and mailboxes changed on it are put back
 * in finally blocks. Reads and edits of the store go under Store.Sync and of the log list under
 * Log.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using Garvilix.Stubs.Graph;
using MimeKit;
using Newtonsoft.Json.Linq;
using Xunit;

namespace Garvilix.Server.Tests
{
    /// <summary>
    /// The jobs of the sync service around the per-user cycle: the steps DoAllCycles runs besides
    /// the users' cycles (called as it calls them, behind the licence check), the logs, the task
    /// mode and the authorization path of the Graph connector, and the mails of a run.
    /// </summary>
    [Collection("engine")]
    public class EngineJobTests
    {
        /// <summary>
        /// Shared by every test of the collection, so database rows, settings and mailboxes left by
        /// one test are seen by the next.
        /// </summary>
        private readonly EngineFixture _engine;

        public EngineJobTests(EngineFixture engine)
        {
            _engine = engine;
        }

        private int Count(string sql, params object[] args)
        {
            // Convert.ToInt32 accepts whatever integral type the provider returns for COUNT(*).
            return Convert.ToInt32(_engine.Scalar(sql, args));
        }

        private static string Html(MimeMessage mail)
        {
            // Takes the last HTML text part; Last throws when the mail has none, which fails the
            // calling test.
            return mail.BodyParts.OfType<TextPart>().Last(x => x.IsHtml).Text;
        }

        #region Steps of DoAllCycles

        [Fact]
        public void FastLaneSyncsTheUsersOfTheProjectsPublishedSinceTheLastCheck()
        {
            // The engine over PSI; the stand-in's queue holds the publish of Jana's project on
            // 1 December 2026, and Jana is a user with her mailbox.
            const string account = "garvilix\\jberg", email = "jana.berg@garvilix.example";
            // Clears the account's rows from earlier runs so the inserts below leave exactly one
            // user and one settings row.
            _engine.Execute("DELETE FROM dbo.UserClientSettings WHERE WindowsAccount = @p0", account);
            _engine.Execute("DELETE FROM dbo.Users WHERE WindowsAccount = @p0", account);
            _engine.Execute("INSERT INTO dbo.Users (UserGUID, Username, WindowsAccount) VALUES (@p0, 'Jana Berg', @p1)", Guid.NewGuid(), account);
            // INSERT ... SELECT takes the UserGUID just generated for the Users row, so both rows
            // share it without holding it in a variable.
            _engine.Execute("INSERT INTO dbo.UserClientSettings (UserGUID, WindowsAccount, EMailAddress, GroupwareConnector, CreateTaskAsOutlookType, SplitMyTasks, SplitOtherTasks, " +
                            "AutoLinkMyTasks, AutoLinkDays, AutoUnlinkMyTasks, AutoUnlinkDays, SendChangesToServer, CleanupEnabled, CleanupDays, SyncMode) " +
                            "SELECT UserGUID, WindowsAccount, @p1, 'Exchange', 0, 0, 0, 1, 30, 0, 0, 1, 0, 30, 0 FROM dbo.Users WHERE WindowsAccount = @p0", account, email);
            lock (_engine.Store.Sync)
            {
                // The mailbox is added only if missing, as the shared store may already hold it
                // from an earlier run.
                if (_engine.Store.FindMailbox(email) == null)
                {
                    _engine.Store.AddMailbox(new JObject(new JProperty("displayName", "Jana Berg"), new JProperty("mail", email), new JProperty("timeZone", "UTC")));
                }
            }
            // The last check is set through Shifted; the assertion at the end proves the step
            // replaced it with the current time.
            _engine.Execute("UPDATE dbo.Ini SET FastLaneLastCheck = @p0 WHERE IniID = 1", _engine.Shifted(new DateTime(2026, 12, 1)));

            int logStart;
            lock (_engine.Log)
            {
                // Entries before this count belong to earlier tests; the check below looks only at
                // those written after it.
                logStart = _engine.Log.Count;
            }

            // PrC has no publish queue: its step throws, which the cycle logs in place of the user
            // it was to sync. Over PSI, as DoAllCycles runs them with FastLane enabled: the health
            // check finds the FastLane extensions and keeps FastLane on, then the queue's users
            // are synced. Test users are not synced, and a list of them that ends in a semicolon
            // names no one else.
            Assert.Throws<NotImplementedException>(() => _engine.Call("SynchronizeFastLaneUsers", Guid.NewGuid(), false));
            _engine.WithPsi(hsc =>
            {
                hsc.ServerSettings.FastLaneEnabled = true;
                hsc.ServerSettings.DoNotSyncTestUser = true;
                // _testusers is non-public, so it is set by reflection to the list parsed from the
                // semicolon string.
                typeof(HSC).GetField("_testusers", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(hsc, hsc.GetListFromSemicolonSeparatedString("garvilix\\tester;"));
                try
                {
                    EngineFixture.Call(hsc, "HealthCheck", Guid.NewGuid());
                    Assert.True(hsc.ServerSettings.FastLaneEnabled);
                    EngineFixture.Call(hsc, "SynchronizeFastLaneUsers", Guid.NewGuid(), false);
                }
                finally
                {
                    // Reset in finally because the settings object lives on after this test.
                    hsc.ServerSettings.DoNotSyncTestUser = false;
                }
            });

            lock (_engine.Log)
            {
                // The success line for the account shows the queued user really went through a
                // cycle.
                Assert.Contains(_engine.Log.Skip(logStart), l => l.Contains("Sync for user " + account + " completed successfully"));
            }
            // Within a minute of now only if SynchronizeFastLaneUsers stored a fresh last check.
            Assert.True(DateTime.Now - _engine.Hsc.IHDA.GetIniFastLaneLastCheck() < TimeSpan.FromMinutes(1));
        }

        [Fact]
        public void HealthCheckDeletesTheDuplicateOfAUserThatHasNoEMailAddress()
        {
            var user = _engine.NewUser();
            var duplicate = Guid.NewGuid();
            // Same Windows account as the user from NewUser, but the settings row below has no
            // EMailAddress.
            _engine.Execute("INSERT INTO dbo.Users (UserGUID, Username, WindowsAccount) VALUES (@p0, 'duplicate', @p1)", duplicate, user.WindowsAccount);
            _engine.Execute("INSERT INTO dbo.UserClientSettings (UserGUID, WindowsAccount, GroupwareConnector) VALUES (@p0, @p1, 'Exchange')", duplicate, user.WindowsAccount);

            _engine.Call("HealthCheck", Guid.NewGuid());

            Assert.Equal(0, Count("SELECT COUNT(*) FROM dbo.Users WHERE UserGUID = @p0", duplicate));
            Assert.Equal(0, Count("SELECT COUNT(*) FROM dbo.UserClientSettings WHERE UserGUID = @p0", duplicate));
            // The original user, which has an e-mail address, must survive the cleanup.
            Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.Users WHERE UserGUID = @p0", user.UserGuid));
        }

        [Fact]
        public void MaintenanceWhenDueDeletesOrphanedSettingsAndSetsTheLastRun()
        {
            var orphan = Guid.NewGuid();
            // A settings row with no matching Users row is the orphan that Maintenance must
            // remove.
            _engine.Execute("INSERT INTO dbo.UserClientSettings (UserGUID, WindowsAccount) VALUES (@p0, 'TESTS\\gone')", orphan);
            // A last run far in the past makes maintenance due, as the next assertion checks.
            _engine.Execute("UPDATE dbo.Ini SET MaintenanceLastRun = '2000-01-01' WHERE IniID = 1");

            Assert.True(_engine.Hsc.IHDA.IsMaintenanceDue());
            _engine.Call("Maintenance");

            Assert.Equal(0, Count("SELECT COUNT(*) FROM dbo.UserClientSettings WHERE UserGUID = @p0", orphan));
            // No longer due, so Maintenance recorded its own run.
            Assert.False(_engine.Hsc.IHDA.IsMaintenanceDue());
        }

        [Fact]
        public void UserManagementAddsTheProjectServerUsersMissingInTheDatabase()
        {
            const string account = "garvilix\\tkeller";
            // Removed first so the account is missing and UsersManage has to add it.
            _engine.Execute("DELETE FROM dbo.UserClientSettings WHERE WindowsAccount = @p0", account);
            _engine.Execute("DELETE FROM dbo.Users WHERE WindowsAccount = @p0", account);

            _engine.WithPsi(hsc => EngineFixture.Call(hsc, "UsersManage"));

            // Exactly one row, so a user is neither lost nor added twice.
            Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.Users WHERE WindowsAccount = @p0", account));
            Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.UserClientSettings WHERE WindowsAccount = @p0", account));
        }

        [Fact]
        public void PrCUserManagementMakesOneUserOfAResourceInTwoProjects()
        {
            // A random suffix keeps the account unique across runs of the shared database.
            var name = "user" + Guid.NewGuid().ToString("N").Substring(0, 8);
            var resource = Guid.NewGuid();
            // The same resource GUID goes into both projects, giving two resource rows for one
            // person.
            foreach (var project in new[] { Guid.NewGuid(), Guid.NewGuid() })
            {
                _engine.Execute("INSERT INTO PrC.Projects (ProjectGUID, ProjectName, ProjectLastPublished) VALUES (@p0, @p1, @p2)", project, "Project " + project, DateTime.Now);
                _engine.Execute("INSERT INTO PrC.Resources (ResourceGUID, ProjectGUID, ResourceName, ResourceEmailAddress, ResourceWindowsAccount) VALUES (@p0, @p1, @p2, @p3, @p4)",
                    resource, project, name, name + "@" + EngineFixture.Tenant, "TESTS\\" + name);
            }
            // A cycle ends with the planning source disposed, so the next one reads the resources afresh.
            _engine.Hsc.IPSC.Dispose();

            // As DoAllCycles runs it for PrC with user management on.
            new PrCUserManager(ref _engine.TraceLog, _engine.Hsc.IPSC, _engine.Hsc.IHDA, _engine.Hsc.IHDA.UsersRead(), _engine.Hsc.IHDA.UserSettingsRead()).PrCUsersManage();

            // One user for the account despite the two resource rows.
            Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.Users WHERE WindowsAccount = @p0", "TESTS\\" + name));
            Assert.Equal(1, Count("SELECT COUNT(*) FROM dbo.UserClientSettings WHERE WindowsAccount = @p0", "TESTS\\" + name));
        }

        #endregion

        #region Logs

        [Fact]
        public void FileLogHoldsTheEntriesOfTheCycleBesideTheApplicationFolder()
        {
            var user = _engine.NewUser();

            _engine.SyncUser(user);

            // The log file's path is taken from the trace log's writers.
            var file = FileLog.GetFilenameFromLogwriter(_engine.TraceLog.GetLogWriters());
            // The trailing separator is trimmed so GetDirectoryName yields the parent of the
            // application folder: ".../app/" becomes ".../app", whose parent plus LOG is the
            // expected folder.
            var appFolder = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar);
            Assert.Equal(Path.Combine(Path.GetDirectoryName(appFolder), "LOG"), Path.GetDirectoryName(file));
            Assert.Contains("Sync for user " + user.WindowsAccount + " completed successfully", File.ReadAllText(file));
        }

        [Fact]
        public void EventLogOfTheWindowsServiceWritesToMonosLocalEventLog()
        {
            var folder = Path.Combine(Path.GetTempPath(), "garvilix-eventlog-" + Guid.NewGuid().ToString("N"));
            // With "local:" and a folder, Mono's EventLog writes entries as files under that
            // folder.
            Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" + folder);
            try
            {
                var settings = new ConfigData().Config.NewConfigRow();
                // Verbose level with diagnostic logging on, so the verbose entry below is written
                // as well as the warning.
                settings.LogLevel = (int)LogEntryType.Verbose;
                settings.DiagnosticLoggingEnabled = true;
                ITraceLog log = new TraceLog(Caller.WindowsService);
                log.UpdateConfig(settings);

                log.Warning("mailbox of TESTS\\eventlog not reached");
                log.Verbose("cycle of TESTS\\eventlog started");

                // Every file under the folder is searched, whatever layout the local store uses.
                Assert.Contains(Directory.GetFiles(folder, "*", SearchOption.AllDirectories), f => File.ReadAllText(f).Contains("mailbox of TESTS\\eventlog not reached"));
                Assert.Contains(Directory.GetFiles(folder, "*", SearchOption.AllDirectories), f => File.ReadAllText(f).Contains("cycle of TESTS\\eventlog started"));
            }
            finally
            {
                // Cleared and the folder removed in finally, so later tests do not log there.
                Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", null);
                if (Directory.Exists(folder))
                {
                    Directory.Delete(folder, true);
                }
            }
        }

        #endregion

        #region Graph

        [Fact]
        public void UserInTaskModeGetsATaskInItsToDoList()
        {
            var user = _engine.NewUser();
            // CreateTaskAsOutlookType = 1 puts the user in task mode.
            _engine.Execute("UPDATE dbo.UserClientSettings SET CreateTaskAsOutlookType = 1 WHERE UserGUID = @p0", user.UserGuid);

            _engine.SyncUser(user);

            lock (_engine.Store.Sync)
            {
                // Titles may be absent, so null is read as an empty string.
                Assert.Contains(user.Mailbox.Lists.SelectMany(l => l.Tasks), t => ((string)t["title"] ?? "").Contains(user.TaskName));
            }
            // In task mode the assignment yields no calendar event.
            Assert.Empty(_engine.Events(user));
        }

        [Fact]
        public void TaskInProgressInToDoStaysSoAndCompletedIsWrittenBackAsDone()
        {
            var user = _engine.NewUser();
            _engine.Execute("UPDATE dbo.UserClientSettings SET CreateTaskAsOutlookType = 1 WHERE UserGUID = @p0", user.UserGuid);
            // Looked up afresh on each call to see the store's current object; Single also fails
            // if the cycles created a second task.
            Func<JObject> task = () => user.Mailbox.Lists.SelectMany(l => l.Tasks).Single(t => ((string)t["title"] ?? "").Contains(user.TaskName));
            _engine.SyncUser(user);
            // A cycle without an edit anywhere.
            _engine.SyncUser(user);
            lock (_engine.Store.Sync)
            {
                // The status is edited as the user would in To Do, under the store's lock.
                task()["status"] = "inProgress";
            }

            _engine.SyncUser(user);

            lock (_engine.Store.Sync)
            {
                // The cycle kept the user's status rather than overwriting it.
                Assert.Equal("inProgress", (string)task()["status"]);
                task()["status"] = "completed";
            }

            _engine.SyncUser(user);

            // All 8 hours (PrC counts them × 1000) are actual work, none remain.
            Assert.Equal(8000m, Convert.ToDecimal(_engine.Scalar("SELECT WorkValue FROM PrC.Statusing WHERE AssignmentGuid = @p0 AND IsActual = 1", user.AssignmentGuid)));
            Assert.Equal(0m, Convert.ToDecimal(_engine.Scalar("SELECT WorkValue FROM PrC.Statusing WHERE AssignmentGuid = @p0 AND IsActual = 0", user.AssignmentGuid)));
        }

        [Fact]
        public void RefusedCalendarPermissionSendsThePermissionRequestToTheUser()
        {
            var user = _engine.NewUser();
            // The Graph client the engine signs in with.
            var sync = _engine.Store.Clients.Single(c => c.ClientId == "sync");
            lock (_engine.Store.Sync)
            {
                // Without this role the engine's calendar calls are refused.
                sync.Roles.Remove("Calendars.ReadWrite");
            }
            try
            {
                _engine.SyncUser(user);
            }
            finally
            {
                lock (_engine.Store.Sync)
                {
                    // Restored in finally so later tests sync with full permissions.
                    sync.Roles.Add("Calendars.ReadWrite");
                }
            }

            // Single: exactly one mail goes to the user.
            var mail = _engine.MailsTo(user.EMail).Single();
            Assert.Equal(_engine.Hsc.ServerSettings.ESCPermissionRequestEmailSubject, mail.Subject);
            // The request's HTML carries the user's GUID.
            Assert.Contains(user.UserGuid.ToString(), Html(mail));
            // The time the request was sent is stored for the user.
            Assert.False(_engine.Scalar("SELECT PermissionRequestSentOn FROM dbo.UserClientSettings WHERE UserGUID = @p0", user.UserGuid) is DBNull);
        }

        #endregion

        #region Mails of a run

        [Fact]
        public void SyncErrorOfAUserIsSentToTheAdministratorAfterTheRun()
        {
            var user = _engine.NewUser();
            // The context is built from the user's row as a cycle needs it.
            var row = _engine.Hsc.IHDA.UserRead(user.UserGuid).Users[0];
            var userCtx = _engine.Hsc.CreateAndInitUserContext(row);
            // The mailbox is gone while the user is synced.
            lock (_engine.Store.Sync)
            {
                // With the mailbox removed, the cycle cannot reach the user's data.
                _engine.Store.Mailboxes.Remove(user.Mailbox);
            }

            // ThrowsAny accepts any exception type from the failed cycle.
            Assert.ThrowsAny<Exception>(() => _engine.Hsc.DoCycle(ref userCtx, Guid.NewGuid(), false, 0, 1, "Regular"));
            // What DoAllCycles does at the end of the run.
            _engine.Call("SendMailsResultingFromSyncIfNecessary");

            var admin = _engine.Hsc.ServerSettings.ToAddress;
            // The error summary to the administrator's address names the failed account.
            Assert.Contains(_engine.MailsTo(admin), m => m.Subject.StartsWith("Garvilix Sync Error Summary") && Html(m).Contains(user.WindowsAccount));
        }

        [Fact]
        public void UserNotificationListsTheUsersNewAppointment()
        {
            var user = _engine.NewUser();
            var settings = _engine.Hsc.ServerSettings;
            // Both flags are needed for a notification to go out on a sync; they are reset in
            // finally.
            settings.UserNotificationsEnabled = true;
            settings.UserNotificationsSendOnSync = true;
            try
            {
                _engine.SyncUser(user);
            }
            finally
            {
                settings.UserNotificationsEnabled = false;
                settings.UserNotificationsSendOnSync = false;
            }

            // Single: the user receives exactly one notification.
            var mail = _engine.MailsTo(user.EMail).Single();
            Assert.Contains(user.TaskName, Html(mail));
        }

        #endregion
    }
}
