using System;
using System.Linq;
using Garvilix.Server;
using Xunit;

namespace Garvilix.Configuration.Tests
{
    /// <summary>
    /// UserManagement (003) over the HDA plug-in on the SQL Server stand-in, as the User settings
    /// page and the web service use it.
    /// </summary>
    public class UserManagementTests : IClassFixture<SqlServerStandInFixture>
    {
        private readonly SqlServerStandInFixture _fixture;

        public UserManagementTests(SqlServerStandInFixture fixture)
        {
            _fixture = fixture;
        }

        private UserManagement Load(ConfigData.ConfigRow settings)
        {
            ITraceLog traceLog = SqlServerStandInFixture.TraceLog();
            var users = new UserManagement(ref traceLog, settings);
            users.Initialize();
            return users;
        }

        [Fact]
        public void AddedUserIsSavedWithTheDefaultSettings()
        {
            var settings = _fixture.Settings();
            var users = Load(settings);
            var defaults = users.GetUsers().Single(row => UserManagement.IsDefaultUserConfiguration(row.UserGUID));
            var userId = Guid.NewGuid();

            users.AddUser(@"garvilix\added", "Added User", userId, -1);
            users.Save();

            var reloaded = Load(settings);
            Assert.True(reloaded.Contains(@"GARVILIX\added"));
            var row = reloaded.GetUsers().Single(r => r.UserGUID == userId);
            Assert.Equal(@"garvilix\added", row.WindowsAccount);
            Assert.Equal(defaults.GroupwareConnector, row.GroupwareConnector);
            Assert.Equal(defaults.AutoLinkDays, row.AutoLinkDays);
            Assert.Equal(defaults.SendChangesToServer, row.SendChangesToServer);
        }

        [Fact]
        public void RemovedUserIsGoneAfterSaveButTheDefaultStays()
        {
            var settings = _fixture.Settings();
            var users = Load(settings);
            var userId = Guid.NewGuid();
            users.AddUser(@"garvilix\removed", "Removed User", userId, 7);
            users.Save();

            users = Load(settings);
            Assert.True(users.RemoveUser(userId));
            Assert.False(users.RemoveUser(new Guid("69DD6757-30DC-4955-8BA4-2D649B814BEA")));
            users.Save();

            var reloaded = Load(settings);
            Assert.False(reloaded.Contains(@"garvilix\removed"));
            Assert.DoesNotContain(reloaded.GetUsers(), r => r.UserGUID == userId);
            Assert.Contains(reloaded.GetUsers(), r => UserManagement.IsDefaultUserConfiguration(r.UserGUID));
        }
    }
}
