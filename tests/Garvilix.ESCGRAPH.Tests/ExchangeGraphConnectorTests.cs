/*
 * Tests ExchangeGraphConnector against the Graph server that GraphStandInFixture runs in this
 * process. The tests cover how Init resolves a mailbox's e-mail and time zone, and how
 * appointments and tasks are created, read, updated and deleted. They also cover unlinking through
 * empty billing information and authorization failures. Every test connects through
 * GraphStandInFixture.Connect to its own mailbox from NewMailbox, so tests share the server but
 * not items. Most tests use the sync registration, which has calendar and task rights; two use
 * registrations that lack calendar rights or hold a one-second token.
 */
using System;
using System.Threading;
using Garvilix.GRAPH.Exceptions;
using Garvilix.Server;
using Garvilix.Server.ESC;
using Xunit;

namespace Garvilix.Esc.Exchange.Tests
{
    /// <summary>
    /// The Graph connector against the Graph stand-in, one mailbox per test.
    /// </summary>
    public class ExchangeGraphConnectorTests : IClassFixture<GraphStandInFixture>
    {
        private readonly GraphStandInFixture _graph;
        /// <summary>
        /// xUnit makes a new instance per test, so each test gets fresh settings for the sync
        /// registration.
        /// </summary>
        private readonly ConfigData.ConfigRow _settings = GraphStandInFixture.Settings("sync", "s1");

        public ExchangeGraphConnectorTests(GraphStandInFixture graph)
        {
            _graph = graph;
        }

        /// <summary>
        /// Returns a detached row in a new datasetApps with the GUID, times, subject and body set;
        /// tests add type-specific fields themselves.
        /// </summary>
        private static datasetApps.AppsRow NewRow(Guid appGuid, DateTime start, DateTime end)
        {
            var row = new datasetApps().Apps.NewAppsRow();
            row.APP_GUID = appGuid;
            row.APP_SUBJECT = "Build wall";
            row.APP_START = start;
            row.APP_END = end;
            row.APP_BODY = "<p>Project: House</p>";
            return row;
        }

        [Fact]
        public void Init_FindsTheMailboxAndItsTimeZone()
        {
            var mail = _graph.NewMailbox("Europe/Berlin");
            IUserSynchronizationContext userCtx;

            GraphStandInFixture.Connect(_settings, mail, null, out userCtx);

            // Init filled the time zone from the mailbox's settings.
            Assert.Equal("Europe/Berlin", userCtx.TimeZone.Id);
        }

        [Fact]
        public void Init_WithoutEMail_ResolvesItFromThePrincipalName()
        {
            // A unique principal name that differs from the mailbox's mail address.
            var upn = "login" + Guid.NewGuid().ToString("N") + "@" + GraphStandInFixture.Tenant;
            var mail = _graph.NewMailbox("UTC", upn);
            IUserSynchronizationContext userCtx;

            GraphStandInFixture.Connect(_settings, null, upn, out userCtx);

            // With only the principal name passed as the Windows account, Init found the mailbox
            // and filled in its mail address.
            Assert.Equal(mail, userCtx.EMail);
        }

        [Fact]
        public void Appointment_IsCreatedReadUpdatedAndDeleted()
        {
            IUserSynchronizationContext userCtx;
            var esc = GraphStandInFixture.Connect(_settings, _graph.NewMailbox(), null, out userCtx);
            var appGuid = Guid.NewGuid();
            var row = NewRow(appGuid, new DateTime(2025, 3, 3, 9, 0, 0), new DateTime(2025, 3, 3, 10, 30, 0));
            row.APP_BUSY_STATUS = (int)BusyStatus.olOutOfOffice;
            row.APP_MESSAGE_CLASS = "Site office";
            row.APP_CATEGORIES = "Garvilix, House";

            esc.CreateItem(row, true, ItemType.Appointment);

            // With the first flag true only linked items come back; with it false, as checked
            // below, this linked appointment is left out.
            var read = esc.ReadItems(ItemType.Appointment, true, false).Apps;
            Assert.Equal(1, read.Count);
            // CreateItem wrote the new item's entry ID back onto the row.
            Assert.Equal(row.APP_ENTRY_ID, read[0].APP_ENTRY_ID);
            Assert.Equal(appGuid, read[0].APP_GUID);
            // The link is the app GUID stored as text in the billing information.
            Assert.Equal(appGuid.ToString(), read[0].APP_BILLING_INFORMATION);
            Assert.Equal("Build wall", read[0].APP_SUBJECT);
            Assert.Equal(row.APP_START, read[0].APP_START);
            Assert.Equal(row.APP_END, read[0].APP_END);
            Assert.Equal((int)BusyStatus.olOutOfOffice, read[0].APP_BUSY_STATUS);
            Assert.Equal("Site office", read[0].APP_MESSAGE_CLASS);
            Assert.Equal("<p>Project: House</p>", read[0].APP_BODY);
            Assert.Equal("Garvilix, House", read[0].APP_CATEGORIES);
            Assert.Equal((int)AppointmentType.Single, read[0].APP_TYPE);
            Assert.Equal(0, esc.ReadItems(ItemType.Appointment, false, false).Apps.Count);

            row.APP_SUBJECT = "Build roof";
            // Moves the start to 10:00 while the end stays at 10:30.
            row.APP_START = row.APP_START.AddHours(1);
            esc.UpdateItem(row, true, ItemType.Appointment);

            var updated = esc.ReadItem(appGuid, ItemType.Appointment).Apps;
            Assert.Equal(1, updated.Count);
            Assert.Equal("Build roof", updated[0].APP_SUBJECT);
            Assert.Equal(row.APP_START, updated[0].APP_START);

            esc.DeleteItem(row, true, ItemType.Appointment);

            // After deletion a lookup by GUID returns an empty table rather than throwing.
            Assert.Equal(0, esc.ReadItem(appGuid, ItemType.Appointment).Apps.Count);
        }

        [Fact]
        public void Appointments_UnlinkedByEmptyBillingInformation_AreReadWithoutBillingInformation()
        {
            IUserSynchronizationContext userCtx;
            var esc = GraphStandInFixture.Connect(_settings, _graph.NewMailbox(), null, out userCtx);
            var linked = NewRow(Guid.NewGuid(), new DateTime(2025, 3, 4, 9, 0, 0), new DateTime(2025, 3, 4, 10, 0, 0));
            var other = NewRow(Guid.NewGuid(), new DateTime(2025, 3, 5, 9, 0, 0), new DateTime(2025, 3, 5, 10, 0, 0));
            esc.CreateItem(linked, true, ItemType.Appointment);
            esc.CreateItem(other, true, ItemType.Appointment);

            // Clearing the billing information on update removes the link.
            linked.APP_BILLING_INFORMATION = string.Empty;
            other.APP_BILLING_INFORMATION = string.Empty;
            esc.UpdateItem(linked, true, ItemType.Appointment);
            esc.UpdateItem(other, true, ItemType.Appointment);

            var withoutBilling = esc.ReadItems(ItemType.Appointment, false, false).Apps;
            Assert.Equal(2, withoutBilling.Count);
            // Both items come back among unlinked items without an app GUID, and none come back
            // among linked ones.
            Assert.All(withoutBilling, app => Assert.Equal(Guid.Empty, app.APP_GUID));
            Assert.Equal(0, esc.ReadItems(ItemType.Appointment, true, false).Apps.Count);
        }

        [Fact]
        public void Task_IsCreatedReadUpdatedAndDeleted()
        {
            IUserSynchronizationContext userCtx;
            var esc = GraphStandInFixture.Connect(_settings, _graph.NewMailbox(), null, out userCtx);
            var appGuid = Guid.NewGuid();
            // Runs from 3 March 08:00 to 7 March 17:00.
            var row = NewRow(appGuid, new DateTime(2025, 3, 3, 8, 0, 0), new DateTime(2025, 3, 7, 17, 0, 0));
            row.APP_PERCENT_COMPLETE = 0;

            esc.CreateItem(row, true, ItemType.Task);

            var read = esc.ReadItems(ItemType.Task, true, false).Apps;
            Assert.Equal(1, read.Count);
            Assert.Equal(row.APP_ENTRY_ID, read[0].APP_ENTRY_ID);
            Assert.Equal(appGuid, read[0].APP_GUID);
            Assert.Equal("Build wall", read[0].APP_SUBJECT);
            Assert.Equal(row.APP_START, read[0].APP_START);
            Assert.Equal(row.APP_END, read[0].APP_END);
            Assert.Equal("<p>Project: House</p>", read[0].APP_BODY);
            // Percent complete reads back as a decimal.
            Assert.Equal(0m, read[0].APP_PERCENT_COMPLETE);
            Assert.Equal(0, esc.ReadItems(ItemType.Task, false, false).Apps.Count);

            row.APP_PERCENT_COMPLETE = 100;
            // Marks the task done and moves its end to 8 March 17:00.
            row.APP_END = row.APP_END.AddDays(1);
            esc.UpdateItem(row, true, ItemType.Task);

            var updated = esc.ReadItem(appGuid, ItemType.Task).Apps;
            Assert.Equal(1, updated.Count);
            Assert.Equal(100m, updated[0].APP_PERCENT_COMPLETE);
            Assert.Equal(row.APP_END, updated[0].APP_END);

            esc.DeleteItem(row, true, ItemType.Task);

            Assert.Equal(0, esc.ReadItem(appGuid, ItemType.Task).Apps.Count);
        }

        [Fact]
        public void ReadItems_WithoutCalendarRights_ThrowsEscAuthorizationException()
        {
            IUserSynchronizationContext userCtx;
            // The nocalendar registration holds only User.Read.All and MailboxSettings.Read:
            // enough for Init to pass, but not for reading the calendar.
            var esc = GraphStandInFixture.Connect(GraphStandInFixture.Settings("nocalendar", "s2"), _graph.NewMailbox(), null, out userCtx);

            var ex = Assert.Throws<EscAuthorizationException>(() => esc.ReadItems(ItemType.Appointment, true, false));

            // The underlying Graph error is kept as the inner exception.
            Assert.IsType<InsufficientPrivilegesException>(ex.InnerException);
        }

        [Fact]
        public void ReadItems_AfterTheTokenExpired_ThrowsEscAuthorizationException()
        {
            IUserSynchronizationContext userCtx;
            var esc = GraphStandInFixture.Connect(GraphStandInFixture.Settings("shortlived", "s3"), _graph.NewMailbox(), null, out userCtx);
            // The shortlived token lasts one second, so it has expired before the read.
            Thread.Sleep(1500);

            var ex = Assert.Throws<EscAuthorizationException>(() => esc.ReadItems(ItemType.Appointment, true, false));

            Assert.IsType<TokenExpiredException>(ex.InnerException);
        }
    }
}
