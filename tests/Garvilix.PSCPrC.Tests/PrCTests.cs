/*
 * Runs integration tests of the PrC connector (IPSC) and the PrC service against one shared
 * database. Each test publishes its own plan through PublishProjectEvent, with fresh GUIDs and a
 * distinct login, so tests do not meet each other's rows. Connector tests read assignments as
 * abos, read or write their day work, and check the pending status updates that writes leave.
 * Service tests check republishing, deleting with commit or rollback, and how status updates move
 * from pending to history. Connectors and services are opened per step and disposed, so each check
 * reads what earlier steps stored.
 */
using System;
using System.Linq;
using Garvilix.Server;
using Xunit;
using static Garvilix.Server.PSC.Tests.SqlServerStandInFixture;

namespace Garvilix.Server.PSC.Tests
{
    /// <summary>
    /// This xUnit collection gives both test classes one SqlServerStandInFixture instance, so the
    /// database starts only once. Tests in the same collection are not run in parallel.
    /// </summary>
    [CollectionDefinition("SqlServer")]
    public class SqlServerCollection : ICollectionFixture<SqlServerStandInFixture> { }

    /// <summary>
    /// The engine's calls on the PrC connector (IPSC) over plans published into the SQL Server
    /// stand-in. Work values of status updates and work rows are hours × 1000.
    /// </summary>
    [Collection("SqlServer")]
    public class PrCConnectorTests
    {
        private readonly SqlServerStandInFixture _db;

        public PrCConnectorTests(SqlServerStandInFixture db)
        {
            _db = db;
        }

        /// <summary>
        /// The user row is inserted before publishing so that the publish can link the plan's
        /// resource to this user GUID. Assignment reads for the user depend on that link.
        /// </summary>
        private Plan Publish(string login, Guid userGuid)
        {
            var plan = new Plan(login);
            _db.AddUser(userGuid, plan.ResourceName, plan.Account);
            new PublishProjectEvent(plan.State(), _db.Settings()).PublishProject();
            return plan;
        }

        /// <summary>
        /// outlookType 0 reads the assignment as an appointment and 1 as a task. Single() requires
        /// exactly one abo, which holds because each plan has one assignment and the user is new.
        /// </summary>
        private datasetAbos.AbosRow ReadAbo(Plan plan, Guid userGuid, int outlookType)
        {
            using (var psc = _db.Connect())
            {
                return psc.AssignmentsRead(User(userGuid, plan.ResourceName, plan.Account), UserSettings(outlookType), null).Abos.Single();
            }
        }

        [Fact]
        public void UsersRead_ListsTheResourcesWithAccountAndEmail()
        {
            // UsersRead returns every user in the shared database, so the test picks the one
            // carrying this plan's account.
            var plan = Publish("ulrich", Guid.NewGuid());
            using (var psc = _db.Connect())
            {
                var user = psc.UsersRead().Users.Single(u => u.WindowsAccount == plan.Account);

                Assert.Equal(plan.ResourceName, user.Username);
            }
        }

        [Fact]
        public void GetEMailAddress_FindsTheResourceByAccount()
        {
            var plan = Publish("erika", Guid.NewGuid());
            using (var psc = _db.Connect())
            {
                // The lookup writes the domain in upper case, while Plan stores it in lower case,
                // and the resource is still found.
                Assert.Equal(plan.Email, psc.GetEMailAddress("GARVILIX\\erika"));
            }
        }

        [Fact]
        public void AssignmentsRead_ListsTheUsersAssignmentsAsAbos()
        {
            var userGuid = Guid.NewGuid();
            var plan = Publish("anton", userGuid);

            var abo = ReadAbo(plan, userGuid, 1);

            Assert.Equal(plan.AssignmentGuid, abo.AssnGUID);
            Assert.Equal(plan.ProjectGuid, abo.ProjGUID);
            Assert.Equal(userGuid, abo.UserGUID);
            Assert.Equal("Build " + plan.ResourceName, abo.TaskName);
            Assert.Equal("Plan of " + plan.ResourceName, abo.ProjectName);
            // ASSN_WORK is in hours: 3 days × 8 hours = 24. Day work in the tests below is scaled
            // by 1000 instead.
            Assert.Equal(24m, abo.ASSN_WORK);
        }

        [Fact]
        public void AssignmentReadTD_ForAppointments_GivesOneRowPerDay()
        {
            var userGuid = Guid.NewGuid();
            var plan = Publish("paula", userGuid);
            var abo = ReadAbo(plan, userGuid, 0);
            using (var psc = _db.Connect())
            {
                // In appointment mode each published day comes back as its own row, so three days
                // of 8 hours give three rows of 8000.
                var work = psc.AssignmentReadTD(User(userGuid, plan.ResourceName, plan.Account), UserSettings(0), abo, WorkType.ActWork).MSP_WEB_WORK;

                Assert.Equal(new[] { Plan.Start, Plan.Start.AddDays(1), Plan.Start.AddDays(2) }, work.Select(w => w.WWORK_START));
                Assert.All(work, w => Assert.Equal(8000m, w.WWORK_VALUE));
            }
        }

        [Fact]
        public void AssignmentReadTD_ForTasks_GivesOneRowOverTheAssignment()
        {
            var userGuid = Guid.NewGuid();
            var plan = Publish("tilo", userGuid);
            var abo = ReadAbo(plan, userGuid, 1);
            using (var psc = _db.Connect())
            {
                // In task mode the same work comes back as one row: 3 × 8000 = 24000. It runs from
                // midnight of Plan.Start to Plan.Start plus two days, although the assignment
                // itself starts at 8:00.
                var work = psc.AssignmentReadTD(User(userGuid, plan.ResourceName, plan.Account), UserSettings(1), abo, WorkType.ActWork).MSP_WEB_WORK.Single();

                Assert.Equal(24000m, work.WWORK_VALUE);
                Assert.Equal(Plan.Start, work.WWORK_START);
                Assert.Equal(Plan.Start.AddDays(2), work.WWORK_FINISH);
            }
        }

        [Fact]
        public void AssignmentUpdateWithTD_WritesTheDaysWorkAsPendingStatusUpdate()
        {
            var userGuid = Guid.NewGuid();
            var plan = Publish("dora", userGuid);
            var abo = ReadAbo(plan, userGuid, 0);
            var user = User(userGuid, plan.ResourceName, plan.Account);
            var day = Plan.Start.AddDays(1);
            using (var psc = _db.Connect())
            {
                // Writes 6 hours (6000) for the middle day in place of the 8 hours planned there.
                psc.AssignmentUpdateWithTD(user, UserSettings(0), abo, 6000, 0, day, 6000, day, false, false);
            }

            using (var service = _db.Service())
            {
                // The write leaves exactly one pending status update. It keeps the old 8000 beside
                // the new 6000, is marked actual and has the status Created.
                var update = service.GetStatusUpdatesForAssignment(plan.AssignmentGuid).Single();
                Assert.Equal(day, update.TdDate);
                Assert.Equal(6000m, update.WorkValue);
                Assert.Equal(8000m, update.WorkValueOld);
                Assert.True(update.IsActual);
                Assert.Equal((short)StatusUpdateStatus.Created, update.Status);
                Assert.Equal(plan.ResourceGuid, update.ResourceGuid);
            }
            using (var psc = _db.Connect())
            {
                var work = psc.AssignmentReadTD(user, UserSettings(0), abo, WorkType.ActWork).MSP_WEB_WORK;
                // Reading again shows 6000 for the middle day, so reads combine the published day
                // work with pending updates.
                Assert.Equal(new[] { 8000m, 6000m, 8000m }, work.Select(w => w.WWORK_VALUE));
            }
        }

        [Fact]
        public void AssignmentUpdate_ForTasks_WritesActualAndRemainingWork()
        {
            var userGuid = Guid.NewGuid();
            var plan = Publish("tanja", userGuid);
            var abo = ReadAbo(plan, userGuid, 1);
            // Marks 6 of the 24 hours as actual. The update then yields an actual entry of 6 ×
            // 1000 = 6000 and a remaining entry of (24 − 6) × 1000 = 18000.
            abo.ASSN_ACT_WORK = 6;
            using (var psc = _db.Connect())
            {
                psc.AssignmentUpdate(User(userGuid, plan.ResourceName, plan.Account), UserSettings(1), abo);
            }

            using (var service = _db.Service())
            {
                var updates = service.GetStatusUpdatesForAssignment(plan.AssignmentGuid).ToList();
                Assert.Equal(6000m, updates.Single(u => u.IsActual == true).WorkValue);
                Assert.Equal(18000m, updates.Single(u => u.IsActual == false).WorkValue);
            }
        }

        [Fact]
        public void IsMyWebAssignment_MatchesTheUsersNameOrOwnTask()
        {
            var userGuid = Guid.NewGuid();
            var plan = Publish("ines", userGuid);
            var abo = ReadAbo(plan, userGuid, 1);
            using (var psc = _db.Connect())
            {
                Assert.True(psc.IsMyWebAssignment(plan.Account, abo));
                // Both the resource name and the user GUID are changed, so this only shows that an
                // abo matching neither is refused.
                abo.ResourceName = "Someone else";
                abo.UserGUID = Guid.NewGuid();
                Assert.False(psc.IsMyWebAssignment(plan.Account, abo));
            }
        }
    }

    /// <summary>
    /// The PrC service and plan publishing as the web service's PrC_* methods use them.
    /// </summary>
    [Collection("SqlServer")]
    public class PrCServiceTests
    {
        private readonly SqlServerStandInFixture _db;

        public PrCServiceTests(SqlServerStandInFixture db)
        {
            _db = db;
        }

        /// <summary>
        /// Each extraTasks GUID becomes a task with no assignment, so a later publish without it
        /// can show the task's removal. No user is inserted here, so the resource stays unlinked
        /// unless the test adds one.
        /// </summary>
        private Plan Publish(string login, params Guid[] extraTasks)
        {
            var plan = new Plan(login);
            new PublishProjectEvent(plan.State(extraTasks), _db.Settings()).PublishProject();
            return plan;
        }

        /// <summary>
        /// Builds an update for the middle day of the plan, carrying 5 hours (5000) of actual work
        /// and the given status. Tests reuse statusUpdateGuid to send a later status for the same
        /// update.
        /// </summary>
        private static DBModelFramework.Statusing StatusUpdate(Plan plan, StatusUpdateStatus status, Guid statusUpdateGuid)
        {
            return new DBModelFramework.Statusing
            {
                StatusUpdateGuid = statusUpdateGuid,
                AssignmentGuid = plan.AssignmentGuid,
                ProjectGuid = plan.ProjectGuid,
                TaskGuid = plan.TaskGuid,
                ResourceGuid = plan.ResourceGuid,
                IsAppointment = true,
                TdDate = Plan.Start.AddDays(1),
                WorkValue = 5000,
                IsActual = true,
                Status = (short)status,
                SendDate = new DateTime(2030, 3, 5, 18, 0, 0),
                ProjectName = "Plan",
                Type = (short)StatusType.Working
            };
        }

        [Fact]
        public void PublishProject_StoresThePlanAndLinksItsResourcesToUsers()
        {
            var plan = new Plan("petra");
            var userGuid = Guid.NewGuid();
            _db.AddUser(userGuid, plan.ResourceName, plan.Account);
            new PublishProjectEvent(plan.State(), _db.Settings()).PublishProject();

            using (var service = _db.Service())
            {
                Assert.Equal("Plan of " + plan.ResourceName, service.GetProject(plan.ProjectGuid).ProjectName);
                Assert.Equal(plan.TaskGuid, service.GetAssignment(plan.AssignmentGuid).TaskGUID);
                // Three day rows are stored, one for each day of the plan.
                Assert.Equal(3, service.GetAssignmentTDsForAssignmentGuid(plan.AssignmentGuid).Count());
                Assert.Equal(plan.Email, service.GetResource(plan.ResourceGuid, plan.ProjectGuid).ResourceEmailAddress);
                Assert.Equal(userGuid, service.GetResource(plan.ResourceGuid, plan.ProjectGuid).UserGUID);
            }
        }

        [Fact]
        public void PublishProject_Again_RemovesTasksNoLongerInThePlanAndLinksResourcesToUsers()
        {
            var dropped = Guid.NewGuid();
            var plan = Publish("rolf", dropped);
            var userGuid = Guid.NewGuid();
            // The account is inserted in upper case. The republish below still links the resource,
            // so the match does not depend on letter case.
            _db.AddUser(userGuid, plan.ResourceName, plan.Account.ToUpper());

            // Republishes the same plan without the extra task. The count of 3 day rows afterwards
            // shows that day work is replaced, not stored a second time.
            new PublishProjectEvent(plan.State(), _db.Settings()).PublishProject();

            using (var service = _db.Service())
            {
                Assert.Null(service.GetTask(dropped));
                Assert.NotNull(service.GetTask(plan.TaskGuid));
                Assert.Equal(3, service.GetAssignmentTDsForAssignmentGuid(plan.AssignmentGuid).Count());
                Assert.Equal(userGuid, service.GetResource(plan.ResourceGuid, plan.ProjectGuid).UserGUID);
            }
        }

        [Fact]
        public void PublishProject_Again_DeletesThePendingStatusUpdatesOfItsAssignments()
        {
            var plan = Publish("greta");
            using (var service = _db.Service())
            {
                // No Commit follows the submit; the submit tests below read such updates from a
                // new service without one.
                service.SubmitStatusUpdates(new[] { StatusUpdate(plan, StatusUpdateStatus.Created, Guid.NewGuid()) });
            }

            // Republishing deletes the pending updates of the plan's assignments, so none remain
            // afterwards.
            new PublishProjectEvent(plan.State(), _db.Settings()).PublishProject();

            using (var service = _db.Service())
            {
                Assert.Empty(service.GetStatusUpdatesForAssignment(plan.AssignmentGuid));
            }
        }

        [Fact]
        public void DeleteProjectPlan_WithCommit_RemovesThePlan()
        {
            var plan = Publish("dieter");
            using (var service = _db.Service())
            {
                // DeleteProjectPlan takes effect only through Commit. With Rollback, as in the
                // next test, the plan stays published.
                service.DeleteProjectPlan(plan.ProjectGuid);
                service.Commit();
            }

            using (var service = _db.Service())
            {
                Assert.False(service.IsProjectPublished(plan.ProjectGuid));
                Assert.Null(service.GetAssignment(plan.AssignmentGuid));
                Assert.Empty(service.GetAssignmentTDsForAssignmentGuid(plan.AssignmentGuid));
            }
        }

        [Fact]
        public void DeleteProjectPlan_WithRollback_KeepsThePlan()
        {
            var plan = Publish("rosa");
            using (var service = _db.Service())
            {
                service.DeleteProjectPlan(plan.ProjectGuid);
                service.Rollback();
            }

            using (var service = _db.Service())
            {
                Assert.True(service.IsProjectPublished(plan.ProjectGuid));
                Assert.NotNull(service.GetAssignment(plan.AssignmentGuid));
            }
        }

        [Fact]
        public void GetProjects_ListsThePublishedPlans()
        {
            var plan = Publish("gisela");
            using (var service = _db.Service())
            {
                Assert.Contains(service.GetProjects(), p => p.ProjectGUID == plan.ProjectGuid);
            }
        }

        [Fact]
        public void SubmitStatusUpdates_KeepsPendingUpdatesForTheProjectPeriod()
        {
            var plan = Publish("sven");
            var statusUpdateGuid = Guid.NewGuid();
            using (var service = _db.Service())
            {
                service.SubmitStatusUpdates(new[] { StatusUpdate(plan, StatusUpdateStatus.Created, statusUpdateGuid) });
            }

            using (var service = _db.Service())
            {
                // The update's day is Plan.Start plus one day. It falls inside the first window,
                // but before the second window, which starts at plus two days.
                var update = service.GetStatusUpdatesForProject(plan.ProjectGuid, Plan.Start, Plan.Start.AddDays(7)).Single();
                Assert.Equal(statusUpdateGuid, update.StatusUpdateGuid);
                Assert.Equal(5000m, update.WorkValue);
                Assert.Empty(service.GetStatusUpdatesForProject(plan.ProjectGuid, Plan.Start.AddDays(2), Plan.Start.AddDays(7)));
            }
        }

        [Fact]
        public void SubmitStatusUpdates_WithAFinalStatus_MovesTheUpdateIntoTheHistory()
        {
            var plan = Publish("hanna");
            var statusUpdateGuid = Guid.NewGuid();
            using (var service = _db.Service())
            {
                service.SubmitStatusUpdates(new[] { StatusUpdate(plan, StatusUpdateStatus.Created, statusUpdateGuid) });
            }
            using (var service = _db.Service())
            {
                // The same StatusUpdateGuid is sent again as Confirmed. The update leaves the
                // pending list and appears once in the history with a change date set.
                service.SubmitStatusUpdates(new[] { StatusUpdate(plan, StatusUpdateStatus.Confirmed, statusUpdateGuid) });
            }

            using (var service = _db.Service())
            {
                Assert.Empty(service.GetStatusUpdatesForAssignment(plan.AssignmentGuid));
                var history = service.GetStatusUpdateHistoryForAssignment(plan.AssignmentGuid).Single();
                Assert.Equal(statusUpdateGuid, history.StatusUpdateGuid);
                Assert.Equal((short)StatusUpdateStatus.Confirmed, history.Status);
                Assert.NotNull(history.StatusChangedDate);
            }
        }

        [Fact]
        public void GetConfiguration_ReadsTheStoredSettings()
        {
            // A GUID-based key cannot collide with rows inserted by other tests that share the
            // database.
            var key = "Setting" + Guid.NewGuid().ToString("N");
            _db.Execute("INSERT INTO PrC.Configuration (SettingKey, SettingValue) VALUES (@p0, @p1)", key, "6");

            using (var service = _db.Service())
            {
                Assert.Equal("6", service.GetConfiguration().Single(c => c.SettingKey == key).SettingValue);
            }
        }
    }
}
