using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using Garvilix.Stubs.OauthWebApi;
using Garvilix.Server.Model;
using MimeKit;
using Moq;
using Newtonsoft.Json.Linq;
using Xunit;

namespace Garvilix.Server.Mail.Tests
{
    public class MailServiceTests : IClassFixture<SmtpStandInFixture>
    {
        private readonly SmtpStandInFixture _smtp;
        /// <summary>
        /// xUnit builds a new class instance per test, so each test gets a fresh mock whose setups
        /// and recorded calls do not leak into the others.
        /// </summary>
        private readonly Mock<IHDA> _hda = new Mock<IHDA>();

        public MailServiceTests(SmtpStandInFixture smtp)
        {
            _smtp = smtp;
        }

        private static string NewAddress()
        {
            // A unique recipient per call keeps ReceivedFor's Single from matching mails that
            // other tests left in the shared folder.
            return "user" + Guid.NewGuid().ToString("N") + "@garvilix.example";
        }

        private Service NewService(string toAddress, ITraceLog traceLog = null)
        {
            // Without a caller's log a plain application log is used; the Service receives it by
            // ref.
            traceLog = traceLog ?? new TraceLog(Caller.Application);
            // The address given becomes the settings' ToAddress, the recipient of administrator
            // mails such as the error summary.
            return new Service(ref traceLog, SmtpStandInFixture.Settings(toAddress), _hda.Object);
        }

        /// <summary>
        /// The HTML view as sent; it must carry no placeholder left unfilled and embed the masthead.
        /// </summary>
        private static string HtmlOf(MimeMessage mail)
        {
            // Last picks the final HTML text part, the view a mail client would show when several
            // alternatives are present.
            var html = mail.BodyParts.OfType<TextPart>().Last(x => x.IsHtml).Text;
            Assert.DoesNotContain("Placeholder", html);
            Assert.Contains("cid:masthead", html);
            // The masthead must be embedded as a PNG part whose content ID matches the cid
            // reference in the HTML.
            Assert.Contains(mail.BodyParts, x => x.ContentId == "masthead" && x.ContentType.MimeType == "image/png");
            return html;
        }

        [Fact]
        public void SyncErrorSummaryReachesTheAdministratorWithTheLogAttached()
        {
            var admin = NewAddress();
            ITraceLog traceLog = new TraceLog(Caller.Application);
            // The log is initialised at verbose level before the error is written, so the log has
            // content for the summary to attach.
            traceLog.Init(true, LogEntryType.Verbose);
            traceLog.Error("sync of alice failed");
            var service = NewService(admin, traceLog);

            // One error added gives the count in the subject, "(1 Errors)"; the fixture sets the
            // summary threshold to 1.
            service.AddErrorToSummary("alice", "Mailbox of alice not found");
            service.SendSyncErrorSummaryIfNecessary();

            // The summary goes to the configured ToAddress, which here is the admin address passed
            // to NewService.
            var mail = _smtp.ReceivedFor(admin);
            Assert.Equal("Garvilix Sync Error Summary (1 Errors)", mail.Subject);
            var html = HtmlOf(mail);
            Assert.Contains("alice", html);
            Assert.Contains("Mailbox of alice not found", html);
            Assert.Contains(mail.Attachments, x => x.ContentDisposition.FileName.EndsWith(".LOG"));
        }

        [Fact]
        public void UserNotificationListsThePendingChangesAndMarksThemSent()
        {
            var userGuid = Guid.NewGuid();
            var projectGuid = Guid.NewGuid();
            var email = NewAddress();

            var users = new datasetUsers();
            var user = users.Users.NewUsersRow();
            user.UserGUID = userGuid;
            user.Username = "Bob Example";
            users.Users.AddUsersRow(user);
            // UserRead supplies the display name the notification shows.
            _hda.Setup(x => x.UserRead(userGuid)).Returns(users);

            var history = new datasetHistory();
            var change = history.History.NewHistoryRow();
            change.ActionGuid = Guid.NewGuid();
            change.UserGuid = userGuid;
            change.ProjectGuid = projectGuid;
            change.SyncWay = 1;
            change.ActionType = 2;
            change.Subject = "Design review";
            change.OldStart = new DateTime(2026, 3, 5, 9, 0, 0);
            change.OldEnd = new DateTime(2026, 3, 5, 10, 30, 0);
            change.NewStart = new DateTime(2026, 3, 6, 13, 0, 0);
            change.NewEnd = new DateTime(2026, 3, 6, 14, 30, 0);
            history.History.AddHistoryRow(change);
            // Any history filter containing the user's GUID returns this one change, however the
            // Service phrases the rest of the filter.
            _hda.Setup(x => x.HistoryRead(It.Is<string>(f => f.Contains(userGuid.ToString())))).Returns(history);

            var projects = new datasetPrC();
            var project = projects.Projects.NewProjectsRow();
            project.ProjectGUID = projectGuid;
            project.ProjectLastPublished = DateTime.Now;
            project.ProjectName = "Apollo";
            project.ProjectOwnerName = "Paula Manager";
            project.ProjectOwnerEmailAddress = "paula@garvilix.example";
            projects.Projects.AddProjectsRow(project);
            _hda.Setup(x => x.ReadProject(projectGuid)).Returns(projects);

            // The Service's own ToAddress is a different fresh address, so this checks that the
            // notification goes to the address passed to SendUserNotification.
            NewService(NewAddress()).SendUserNotification(userGuid, email);

            var mail = _smtp.ReceivedFor(email);
            Assert.Equal("Garvilix User Notification", mail.Subject);
            var html = HtmlOf(mail);
            Assert.Contains("Bob Example", html);
            Assert.Contains("Design review", html);
            // Old times render as day.month.two-digit-year with a start-end range: 5 March 2026
            // 09:00 to 10:30 gives "05.03.26 09:00-10:30".
            Assert.Contains("05.03.26 09:00-10:30", html);
            Assert.Contains("06.03.26 13:00-14:30", html);
            Assert.Contains("Paula Manager", html);
            _hda.Verify(x => x.HistoryMarkEventswithoutChangeAsSent(userGuid));
            // The updated history must carry a SendDate on its change row, showing the pending
            // change was marked as sent.
            _hda.Verify(x => x.HistoryUpdate(It.Is<datasetHistory>(h => !h.History[0].IsSendDateNull())));
        }

        [Fact]
        public void ValidationErrorNotificationNamesTheAppointmentAndIsRecorded()
        {
            var email = NewAddress();
            var apps = new datasetApps();
            var app = apps.Apps.NewAppsRow();
            app.APP_GUID = Guid.NewGuid();
            app.APP_SUBJECT = "Workshop";
            app.APP_START = new DateTime(2026, 4, 1, 8, 0, 0);
            app.APP_END = new DateTime(2026, 4, 1, 17, 0, 0);
            apps.Apps.AddAppsRow(app);
            // An empty sent-errors set means this error was never reported for the appointment, so
            // the mail is expected to go out.
            _hda.Setup(x => x.ValidationErrorsSentRead(app.APP_GUID, (int)Service.ValidationErrorType.ItemOverlap))
                .Returns(new datasetValidationErrorsSent());
            // Only EMail is set on the context, which is therefore where this mail's recipient
            // comes from.
            var userCtx = new UserSynchronizationContext { EMail = email };

            NewService(NewAddress()).SendValidationErrorNotification(app, userCtx, "Overlaps with another appointment.",
                Service.ValidationErrorType.ItemOverlap);

            var mail = _smtp.ReceivedFor(email);
            Assert.Equal("Garvilix Validation Error Notification", mail.Subject);
            var html = HtmlOf(mail);
            Assert.Contains("Overlaps with another appointment.", html);
            Assert.Contains("Workshop", html);
            // The times appear in the "yyyy-MM-dd HH:mm:ssZ" pattern, so 1 April 2026 08:00 reads
            // "2026-04-01 08:00:00Z".
            Assert.Contains("2026-04-01 08:00:00Z", html);
            Assert.Contains("2026-04-01 17:00:00Z", html);
            Assert.Contains(app.APP_GUID.ToString(), html);
            // Recording the error lets the Service see later that it was already sent for this
            // appointment and type.
            _hda.Verify(x => x.ValidationErrorsSentAdd(app.APP_GUID, (int)Service.ValidationErrorType.ItemOverlap));
        }

        [Fact]
        public void PermissionRequestLinksTheUserToTheAuthorizationPage()
        {
            var email = NewAddress();
            var settings = new ClientConfiguration();
            var userSettings = settings._ClientConfiguration.NewClientConfigurationRow();
            userSettings.UserGUID = Guid.NewGuid();
            userSettings.WindowsAccount = @"GARVILIX\carol";
            userSettings.EMailAddress = email;
            settings._ClientConfiguration.AddClientConfigurationRow(userSettings);
            // Here the context carries no EMail; the recipient must come from the settings row's
            // EMailAddress.
            var userCtx = new UserSynchronizationContext { UserSettings = userSettings };

            NewService(NewAddress()).SendEscPermissionRequest(userCtx, Service.EscPermissionRequestMailType.welcomePleaseGiveConsent);

            var mail = _smtp.ReceivedFor(email);
            Assert.Equal("Garvilix needs your permission", mail.Subject);
            var html = HtmlOf(mail);
            // The link is the configured ESCPermissionRequestUrl with "?userguid=" and the user's
            // GUID appended.
            Assert.Contains("http://127.0.0.1/Garvilix/EscAuthorizationPage.aspx?userguid=" + userSettings.UserGUID, html);
        }
        [Fact]
        public void OAuthPermissionRequestGoesThroughTheWebApiWithAConsentLink()
        {
            var email = NewAddress();
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            // The web API writes inside the fixture's mail folder, so the fixture's Dispose
            // removes it too.
            var folder = Path.Combine(_smtp.MailFolder, "webapi");
            using (var webApi = new OauthWebApiServer(port, folder, "tenant-1", "client-1", "secret-1"))
            {
                webApi.Start();
                var settings = SmtpStandInFixture.Settings(NewAddress());
                // With ExchangeInterface set to OAuth, the mail goes through the web API at
                // OAuthWebApiUri instead of SMTP.
                settings.SmtpServer = "webapi";
                settings.ExchangeInterface = "OAuth";
                settings.OAuthWebApiUri = webApi.BaseUrl;
                settings.OAuthWebApiTenantUid = "tenant-1";
                settings.OAuthWebApiClientUid = "client-1";
                settings.OAuthWebApiClientSecret = "secret-1";
                settings.AzureApplicationClientID = "calendar-app";
                var userSettings = new ClientConfiguration()._ClientConfiguration.NewClientConfigurationRow();
                userSettings.UserGUID = Guid.NewGuid();
                userSettings.CreateTaskAsOutlookType = 0;
                // The row is added to its table through Table.Rows, since this ClientConfiguration
                // is not kept in a variable.
                userSettings.Table.Rows.Add(userSettings);
                var userCtx = new UserSynchronizationContext { UserSettings = userSettings, EMail = email };
                ITraceLog traceLog = new TraceLog(Caller.Application);

                new Service(ref traceLog, settings, _hda.Object).SendEscPermissionRequest(userCtx, Service.EscPermissionRequestMailType.welcomePleaseGiveConsent);

                // Single requires the web API to have written exactly one JSON mail for this send.
                var mail = JObject.Parse(File.ReadAllText(Directory.GetFiles(folder, "*.json").Single()));
                Assert.Equal(email, (string)mail["to"]);
                // The token request registered for this user and client is keyed by its state
                // value, which the consent link must carry.
                var state = webApi.TokenRequests.Single(x => x.Value == email + "|calendar-app").Key;
                var body = (string)mail["body"];
                Assert.Contains("client_id=calendar-app&", body);
                Assert.Contains("redirect_uri=" + webApi.BaseUrl + "/redirect&", body);
                Assert.Contains("state=" + state, body);
                // Unlike SMTP mails, the masthead here is linked by URL on the web API, not
                // embedded by content ID.
                Assert.Contains(webApi.BaseUrl + "/images/masthead_transparent.png", body);
                Assert.DoesNotContain("[OAuthLink]", body);
            }
        }
    }
}
