using System;
using System.Linq;
using Garvilix.Server;
using Xunit;
using static Garvilix.Server.PSC.Tests.ProjectServerStandInFixture;

namespace Garvilix.Server.PSC.Tests
{
    /// <summary>
    /// The engine's calls on the oData connector (IPSC), answered by the Project Server stand-in. Work values are minutes × 1000.
    /// </summary>
    public class oDataTests : IClassFixture<ProjectServerStandInFixture>
    {
        private readonly ProjectServerStandInFixture _server;

        public oDataTests(ProjectServerStandInFixture server)
        {
            _server = server;
        }

        [Fact]
        public void UsersRead_ListsTheResourcesWithAnAccount()
        {
            var psc = _server.Connect(_server.Settings(false));

            var users = psc.UsersRead().Users;

            // Assert.Equal compares the sequences element by element, length included. The
            // accounts are therefore sorted first, and the expected array must hold exactly these
            // three in sorted order.
            Assert.Equal(new[] { "garvilix\\jberg", "garvilix\\tkeller", "lena.vogt@garvilix.example" }, users.Select(u => u.WindowsAccount).OrderBy(a => a));
            // FindByUserGUID picks the row by the fixture's GUID, so the display name is checked
            // independently of the account order above.
            Assert.Equal("Jana Berg", users.FindByUserGUID(Jana).Username);
        }

        [Fact]
        public void GetEMailAddress_ReturnsTheResourcesAddress()
        {
            var psc = _server.Connect(_server.Settings(false));

            Assert.Equal("jana.berg@garvilix.example", psc.GetEMailAddress("garvilix\\jberg"));
        }

        [Fact]
        public void GetEMailAddress_OfAnUnknownAccount_ThrowsResourceNotFound()
        {
            var psc = _server.Connect(_server.Settings(false));

            Assert.Throws<ResourceNotFoundException>(() => psc.GetEMailAddress("garvilix\\nobody"));
        }

        [Fact]
        public void ProjectOnline_SignsInAndReadsTheAssignmentsOfAnOnlineAccount()
        {
            var settings = _server.Settings(false);
            settings.ProjectServerComponent = ProjectServerComponent.Online;
            settings.PwaUsername = "admin@garvilix.example";
            settings.PwaPassword = "Online#Pass1";
            var psc = _server.Connect(settings);

            // Single fails unless exactly one assignment comes back; null passes no filter, unlike
            // the write-back test below, which filters by project.
            var abo = psc.AssignmentsRead(User(Lena, "lena.vogt@garvilix.example"), UserSettings(), null).Abos.Single();

            Assert.Equal("Go-live checklist", abo.TaskName);
            // For Project Online the account passed in is itself the mail-style login, and the
            // lookup returns it unchanged.
            Assert.Equal("lena.vogt@garvilix.example", psc.GetEMailAddress("lena.vogt@garvilix.example"));
        }

        [Fact]
        public void AssignmentsRead_FromTheReportingFeed_GivesTheUsersAssignmentsAsAbos()
        {
            var psc = _server.Connect(_server.Settings(false));

            var abos = psc.AssignmentsRead(User(Jana, "garvilix\\jberg"), UserSettings(), null).Abos;

            Assert.Equal(3, abos.Count);
            var abo = abos.Single(a => a.AssnGUID == DataCleansing);
            Assert.Equal("Data cleansing", abo.TaskName);
            Assert.Equal("ERP Rollout", abo.ProjectName);
            // Work is in thousandths of a minute: 4 hours is 4 × 60 × 1000 = 240000.
            Assert.Equal(4 * 60000m, abo.ASSN_WORK);
            Assert.Equal(new DateTime(2026, 12, 9, 8, 0, 0), abo.StartDate);
            Assert.True(abo.IsMyTask);
        }

        [Fact]
        public void AssignmentsRead_WithWriteBack_GivesTheStatusAssignmentsWithTaskNotes()
        {
            var psc = _server.Connect(_server.Settings(true));

            // The filter expression narrows the read to the project's two assignments, so
            // DesignReview can be picked by GUID.
            var abos = psc.AssignmentsRead(User(Jana, "garvilix\\jberg"), UserSettings(), "ProjectName = 'Website Relaunch'").Abos;

            Assert.Equal(2, abos.Count);
            var abo = abos.Single(a => a.AssnGUID == DesignReview);
            Assert.Equal("Review the new page layouts with marketing.", abo.TaskNotes);
            Assert.Equal(Jana, abo.ResGUID);
        }

        [Fact]
        public void AssignmentReadTD_FromTheReportingFeed_GivesTheDaysWithActualWork()
        {
            var psc = _server.Connect(_server.Settings(false));
            var abo = psc.AssignmentsRead(User(Tom, "garvilix\\tkeller"), UserSettings(), null).Abos.Single();

            // With WorkType.ActualWork only one day comes back, the one already booked: 6 hours,
            // i.e. 360000.
            var days = psc.AssignmentReadTD(User(Tom, "garvilix\\tkeller"), UserSettings(), abo, WorkType.ActualWork).MSP_WEB_WORK;

            Assert.Equal(1, days.Count);
            Assert.Equal(new DateTime(2026, 12, 7), days[0].WWORK_START);
            Assert.Equal(6 * 60000m, days[0].WWORK_VALUE);
        }

        [Fact]
        public void AssignmentReadTD_WithWriteBack_ReadsEachDayThroughTheClientObjectModel()
        {
            var psc = _server.Connect(_server.Settings(true));
            var user = User(Tom, "garvilix\\tkeller");
            var abo = psc.AssignmentsRead(user, UserSettings(), null).Abos.Single();

            // The same assignment read with WorkType.Work gives three planned days, the 7th to the
            // 9th, each of 6 hours.
            var days = psc.AssignmentReadTD(user, UserSettings(), abo, WorkType.Work).MSP_WEB_WORK;

            Assert.Equal(new[] { 7, 8, 9 }, days.Select(d => d.WWORK_START.Day));
            Assert.All(days, d => Assert.Equal(6 * 60000m, d.WWORK_VALUE));
        }

        [Fact]
        public void IsMyWebAssignment_OnlyForTheUsersOwnAssignment()
        {
            var psc = _server.Connect(_server.Settings(true));
            var tomsAbo = psc.AssignmentsRead(User(Tom, "garvilix\\tkeller"), UserSettings(), null).Abos.Single();

            // The same abo is checked against its owner's account and against another resource's
            // account.
            Assert.True(psc.IsMyWebAssignment("garvilix\\tkeller", tomsAbo));
            Assert.False(psc.IsMyWebAssignment("garvilix\\jberg", tomsAbo));
        }

        /// <summary>
        /// With SendUpdateForAllUsers the change goes as a status update with a comment.
        /// </summary>
        [Theory]
        [InlineData(false, 8)]
        [InlineData(true, 6)]
        public void AssignmentUpdate_WritesActualAndRemainingWorkToProjectServer(bool sendUpdateForAllUsers, int hours)
        {
            var settings = _server.Settings(true);
            settings.SendUpdateForAllUsers = sendUpdateForAllUsers;
            var psc = _server.Connect(settings);
            var user = User(Jana, "garvilix\\jberg");
            var abo = psc.AssignmentsRead(user, UserSettings(), null).Abos.Single(a => a.AssnGUID == ContentMigration);
            // Setting actual work to hours × 60000 gives, for 8 hours, 480000. The store then
            // reports 8 hours actual and 40 − 8 = 32 remaining.
            abo.ASSN_ACT_WORK = hours * 60000m;

            psc.AssignmentUpdate(user, UserSettings(), abo);

            var stored = _server.StoreAssignment(ContentMigration);
            // The store holds work in hours as numbers, so it is cast to double and compared with
            // the plain hour count.
            Assert.Equal(hours, (double)stored["ActualWork"]);
            Assert.Equal(40.0 - hours, (double)stored["RemainingWork"]);
        }

        [Theory]
        [InlineData(false, 3)]
        [InlineData(true, 2)]
        public void AssignmentUpdateWithTD_WritesTheDaysActualWorkAndTheRemainingWork(bool sendUpdateForAllUsers, int hours)
        {
            var settings = _server.Settings(true);
            settings.SendUpdateForAllUsers = sendUpdateForAllUsers;
            var psc = _server.Connect(settings);
            var user = User(Jana, "garvilix\\jberg");
            var abo = psc.AssignmentsRead(user, UserSettings(), null).Abos.Single(a => a.AssnGUID == DesignReview);
            var day = new DateTime(2026, 12, 9);

            // The call passes total actual, remaining, the day's actual work and the day twice,
            // all as hours × 60000. For hours = 3 that is 11 h total actual, 9 h remaining and 3 h
            // on the 9th, keeping the assignment's 20 hours.
            psc.AssignmentUpdateWithTD(user, UserSettings(), abo, (8 + hours) * 60000m, (12 - hours) * 60000m, day, hours * 60000m, day, false, true);

            var stored = _server.StoreAssignment(DesignReview);
            // The day's entry is found among the stored days by its Date and must carry exactly
            // the hours written for it.
            Assert.Equal(hours, (double)stored["Days"].Single(d => (DateTime)d["Date"] == day)["ActualWork"]);
            Assert.Equal(8.0 + hours, (double)stored["ActualWork"]);
            Assert.Equal(12.0 - hours, (double)stored["RemainingWork"]);
        }
    }
}
