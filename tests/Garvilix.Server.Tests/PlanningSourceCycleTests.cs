using System;
using System.Collections.Generic;
using System.Linq;
using Garvilix.Stubs.Graph;
using Newtonsoft.Json.Linq;
using Xunit;

namespace Garvilix.Server.Tests
{
    /// <summary>
    /// The users' cycle (user management, then each user's cycle, as DoAllCycles runs them behind
    /// the licence check) on engines built as the service builds them, whose planning source is the
    /// Project Server stand-in through oData (17, 4) or PSI (12). Work in the stand-in is in hours.
    /// </summary>
    [Collection("engine")]
    public class PlanningSourceCycleTests
    {
        private static readonly Guid PsGuid = new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB");
        private readonly EngineFixture _engine;

        public PlanningSourceCycleTests(EngineFixture engine)
        {
            _engine = engine;
        }

        /// <summary>
        /// User management adds the planning source's users; each of the accounts then gets a
        /// mailbox of its own and its settings for the Exchange (Graph) connector, split on.
        /// </summary>
        private Dictionary<string, Mailbox> AddUsers(HSC hsc, params string[] accounts)
        {
            foreach (var account in accounts)
            {
                _engine.Execute("DELETE FROM dbo.UserClientSettings WHERE WindowsAccount = @p0", account);
                _engine.Execute("DELETE FROM dbo.Users WHERE WindowsAccount = @p0", account);
            }
            EngineFixture.Call(hsc, "UsersManage");

            var mailboxes = new Dictionary<string, Mailbox>();
            foreach (var account in accounts)
            {
                var email = "ps" + Guid.NewGuid().ToString("N").Substring(0, 8) + "@" + EngineFixture.Tenant;
                lock (_engine.Store.Sync)
                {
                    mailboxes[account] = _engine.Store.AddMailbox(new JObject(new JProperty("displayName", account), new JProperty("mail", email), new JProperty("timeZone", "UTC")));
                }
                _engine.Execute("UPDATE dbo.UserClientSettings SET EMailAddress = @p1, GroupwareConnector = 'Exchange', SplitMyTasks = 1 WHERE WindowsAccount = @p0", account, email);
            }
            return mailboxes;
        }

        private static void Cycle(HSC hsc, string account)
        {
            var userCtx = hsc.CreateAndInitUserContext(hsc.IHDA.UserRead(account).Users[0]);
            hsc.DoCycle(ref userCtx, PsGuid, false, 0, 1, "Regular");
        }

        private List<JObject> Events(Mailbox mailbox, string taskName)
        {
            lock (_engine.Store.Sync)
            {
                return mailbox.Events.Where(e => ((string)e["subject"] ?? "").Contains(taskName)).OrderBy(e => EngineFixture.Time(e, "start")).ToList();
            }
        }

        /// <summary>
        /// The assignments of the stand-in's resource with this account, with their task names.
        /// </summary>
        private List<JObject> StandInAssignments(string account)
        {
            var store = _engine.ProjectServerStore();
            var resource = store["Resources"].Single(r => ((string)r["Account"] ?? "").EndsWith("|" + account));
            return store["Assignments"].Where(a => (string)a["ResourceId"] == (string)resource["Id"]).Cast<JObject>()
                .Select(a => { a["TaskName"] = store["Tasks"].Single(t => (string)t["Id"] == (string)a["TaskId"])["Name"]; return a; }).ToList();
        }

        /// <summary>
        /// Both users of component 17 and the one Project Online account of the stand-in (4). The
        /// last user lengthens the first appointment of its first assignment by an hour: Tom's day
        /// (7 December) lies in the past, so its actual work is written; Lena's (16 December) lies
        /// ahead, so her remaining work is. The stand-in records each status it is sent.
        /// </summary>
        [Theory]
        [InlineData(17, "ActualWork {0:yyyy-MM-dd}", 7.0, "garvilix\\jberg", "garvilix\\tkeller")]
        [InlineData(4, "RemainingWork", 5.0, "lena.vogt@garvilix.example")]
        public void ODataCycleBringsTheUsersAssignmentsIntoTheirMailboxesAndAChangeBack(long component, string change, double hours, params string[] accounts)
        {
            _engine.WithPlanningSource(component, hsc =>
            {
                var mailboxes = AddUsers(hsc, accounts);

                foreach (var account in accounts)
                {
                    Cycle(hsc, account);

                    var userGuid = hsc.IHDA.UserRead(account).Users[0].UserGUID;
                    foreach (var assignment in StandInAssignments(account))
                    {
                        Assert.NotEmpty(Events(mailboxes[account], (string)assignment["TaskName"]));
                        Assert.Equal(1, Convert.ToInt32(_engine.Scalar("SELECT COUNT(*) FROM dbo.Abos WHERE UserGUID = @p0 AND AssnGUID = @p1", userGuid, (Guid)assignment["Id"])));
                    }
                }

                var last = accounts.Last();
                var changed = StandInAssignments(last)[0];
                var appointment = Events(mailboxes[last], (string)changed["TaskName"])[0];
                _engine.SetTime(appointment, "end", EngineFixture.Time(appointment, "end").AddHours(1));
                var recorded = _engine.ProjectServerStore()["StatusUpdates"].Count();

                Cycle(hsc, last);

                Assert.Contains(_engine.ProjectServerStore()["StatusUpdates"].Skip(recorded),
                    u => (string)u["AssignmentId"] == (string)changed["Id"] && (double?)u["Changes"][string.Format(change, _engine.Shifted(new DateTime(2026, 12, 7)))] == hours);
            });
        }

        /// <summary>
        /// One engine, as the service runs it: a resource added to Project Server after a cycle
        /// becomes a user in the next one.
        /// </summary>
        [Fact]
        public void ODataResourceAddedWhileTheEngineRunsBecomesAUserInTheNextCycle()
        {
            var account = "garvilix\\n" + Guid.NewGuid().ToString("N").Substring(0, 8);
            _engine.WithPlanningSource(17, hsc =>
            {
                EngineFixture.Call(hsc, "UsersManage");
                // DoAllCycles ends each cycle so.
                hsc.IPSC.Dispose();
                _engine.ChangeProjectServer(store => ((JArray)store["Resources"]).Add(new JObject(
                    new JProperty("Id", Guid.NewGuid()), new JProperty("Name", "Nina Roth"), new JProperty("Account", "i:0#.w|" + account))));

                EngineFixture.Call(hsc, "UsersManage");

                Assert.Single(hsc.IHDA.UserRead(account).Users);
            });
        }

        [Theory]
        [InlineData(12)]
        [InlineData(17)]
        public void PlannedWorkWithoutActualsBecomesItemsOnItsDaysAndModeTwoRunsClean(long component)
        {
            const string jana = "garvilix\\jberg";
            _engine.WithPlanningSource(component, hsc =>
            {
                var mailbox = AddUsers(hsc, jana)[jana];

                // SyncWorkType 0 as shipped: Content migration, 8 hours planned on each day from
                // Monday 14 to Friday 18 December 2026, no actual work.
                Cycle(hsc, jana);
                Cycle(hsc, jana);

                var plannedDays = Enumerable.Range(14, 5).Select(d => _engine.Shifted(new DateTime(2026, 12, d)));
                Assert.Equal(plannedDays, Events(mailbox, "Content migration").Select(e => EngineFixture.Time(e, "start").Date));
                Assert.Equal(40.0, (double)StandInAssignments(jana).Single(a => (string)a["TaskName"] == "Content migration")["RemainingWork"]);

                // SyncWorkType 2: the days with actual work, then the remaining work at 8 hours a
                // weekday (here, with no actual work, from the assignment's start).
                hsc.ServerSettings.SyncWorkType = 2;
                try
                {
                    Cycle(hsc, jana);
                    Cycle(hsc, jana);
                    Assert.Equal(plannedDays, Events(mailbox, "Content migration").Select(e => EngineFixture.Time(e, "start").Date));
                }
                finally
                {
                    hsc.ServerSettings.SyncWorkType = 0;
                }
            });
        }
    }
}
