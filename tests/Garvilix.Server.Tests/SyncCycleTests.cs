using System;
using System.Linq;
using Newtonsoft.Json.Linq;
using Xunit;

namespace Garvilix.Server.Tests
{
    [CollectionDefinition("engine")]
    public class EngineCollection : ICollectionFixture<EngineFixture> { }

    /// <summary>
    /// The per-user cycle behind the licence check, over the HDA plug-in on the SQL Server
    /// stand-in, the PrC project-server connector on the same database and the Graph connector.
    /// </summary>
    [Collection("engine")]
    public class SyncCycleTests
    {
        private readonly EngineFixture _engine;

        public SyncCycleTests(EngineFixture engine)
        {
            _engine = engine;
        }

        [Fact]
        public void AssignmentFromProjectServerBecomesAppointmentInMailbox()
        {
            var user = _engine.NewUser();
            // A resource without an account or an e-mail address, such as a room, in another plan.
            var project = Guid.NewGuid();
            _engine.Execute("INSERT INTO PrC.Projects (ProjectGUID, ProjectName, ProjectLastPublished) VALUES (@p0, 'Rooms', @p1)", project, DateTime.Now);
            _engine.Execute("INSERT INTO PrC.Resources (ResourceGUID, ProjectGUID, ResourceName) VALUES (@p0, @p1, 'Room 4')", Guid.NewGuid(), project);

            _engine.SyncUser(user);

            var events = user.Mailbox.Events.Where(e => ((string)e["subject"] ?? "").Contains(user.TaskName)).ToList();
            Assert.True(events.Count > 0, string.Join("\n", _engine.Log));
            Assert.True(Convert.ToInt32(_engine.Scalar("SELECT COUNT(*) FROM dbo.Apps WHERE ALL_UserGuid = @p0", user.UserGuid)) > 0);
        }

        [Fact]
        public void AppointmentChangedInMailboxIsSetBackWhenItsWorkIsNotWrittenBack()
        {
            // Unsplit appointments take no work back: the rule writes the stored item over the
            // edited one.
            var user = _engine.NewUser();
            _engine.SyncUser(user);
            var appointment = user.Mailbox.Events.Single(e => ((string)e["subject"] ?? "").Contains(user.TaskName));
            string end;
            lock (_engine.Store.Sync)
            {
                end = (string)appointment["end"]["dateTime"];
                appointment["end"]["dateTime"] = DateTime.Parse(end).AddHours(-2).ToString("yyyy-MM-ddTHH:mm:ss.fffffff");
            }

            _engine.SyncUser(user);

            appointment = user.Mailbox.Events.Single(e => ((string)e["subject"] ?? "").Contains(user.TaskName));
            Assert.Equal(DateTime.Parse(end), DateTime.Parse((string)appointment["end"]["dateTime"]));
        }

        [Fact]
        public void UserMadeFromTheShippedTemplateGetsTheCategoryChangedInTheMailboxBack()
        {
            // The engine makes the user of the PrC resource from the schema's template row, as
            // DoAllCycles does with user management on.
            var user = _engine.NewUser();
            _engine.Execute("DELETE FROM dbo.UserClientSettings WHERE UserGUID = @p0; DELETE FROM dbo.Users WHERE UserGUID = @p0", user.UserGuid);
            _engine.Hsc.IPSC.Dispose();
            new PrCUserManager(ref _engine.TraceLog, _engine.Hsc.IPSC, _engine.Hsc.IHDA, _engine.Hsc.IHDA.UsersRead(), _engine.Hsc.IHDA.UserSettingsRead()).PrCUsersManage();
            user.UserGuid = _engine.Hsc.UserGuidReadByWinAccount(user.WindowsAccount);
            _engine.SyncUser(user);
            var appointment = _engine.Events(user).First();
            string categories;
            lock (_engine.Store.Sync)
            {
                categories = appointment["categories"].ToString();
                appointment["categories"] = new JArray("Private");
            }

            _engine.SyncUser(user);

            Assert.Equal(categories, _engine.Events(user).First()["categories"].ToString());
        }

        [Fact]
        public void CycleStopsAtTheLicenceCheckWithoutLicence()
        {
            var user = _engine.NewUser();
            var cycle = Convert.ToInt64(_engine.Scalar("SELECT CurrentSyncCycle FROM dbo.SyncCycle"));

            _engine.Hsc.DoAllCycles();

            lock (_engine.Log)
            {
                Assert.Contains(_engine.Log, l => l.Contains("License is expired"));
            }
            Assert.Equal(cycle, Convert.ToInt64(_engine.Scalar("SELECT CurrentSyncCycle FROM dbo.SyncCycle")));
            Assert.DoesNotContain(user.Mailbox.Events, e => ((string)e["subject"] ?? "").Contains(user.TaskName));
        }
    }
}
