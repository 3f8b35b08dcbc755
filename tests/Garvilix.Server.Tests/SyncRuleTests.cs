/*
 * Tests each branch of EngineFixture's per-user sync through the shared "engine" collection
 * fixture. The cycle tests make a user with NewUser and run SyncUser once, which leaves the
 * assignment as appointments in the mailbox and rows in dbo.Apps. They then change the PrC tables
 * through Execute, or the mailbox events under Store.Sync, and run SyncUser again to see which
 * rule was applied. The compare tests instead call the HDA compare methods directly on the
 * in-memory sets of a CompareSet.
 */
using System;
using System.Linq;
using Newtonsoft.Json.Linq;
using Xunit;

namespace Garvilix.Server.Tests
{
    /// <summary>
    /// The branches of the per-user cycle behind the licence check: the splitting of assignments,
    /// the comparisons of the HDA and the rules for changes made in the project server (the PrC
    /// tables) and in the mailbox (the Graph stand-in).
    /// </summary>
    [Collection("engine")]
    public class SyncRuleTests
    {
        /// <summary>
        /// One fixture instance is shared by every test class in the collection, so a test must put
        /// back any server setting it changes; WithSplitDuration does that.
        /// </summary>
        private readonly EngineFixture _engine;

        public SyncRuleTests(EngineFixture engine)
        {
            _engine = engine;
        }

        #region Split

        [Fact]
        public void SplitSettingsCutTheDayIntoTwoAppointmentsAroundTheBreak()
        {
            var user = _engine.NewUser(split: true);

            // The duration has to be in force while SyncUser runs, because the appointments are
            // cut during the cycle.
            WithSplitDuration(240, () => _engine.SyncUser(user));

            // 480 minutes of work, 240 minutes per split from 08:00, then a break of 60 minutes.
            Assert.Equal(new[] { Span(8, 12), Span(13, 17) }, _engine.Events(user).Select(Span).ToArray());
        }

        #endregion

        #region Compare

        [Fact]
        public void EscCompareReportsModifiedDeletedAndAddedApps()
        {
            // Stored and current sets differ by one moved app, one removed and one added, so the
            // unchanged app must not appear in the change log.
            var apps = new CompareSet();

            var changes = _engine.Hsc.IHDA.ESCompareApps(apps.UserSettings(_engine), 1, 3, apps.Current, apps.Stored, new datasetChangeLog(), false);

            // Both sides are turned into sorted "guid type" strings, so the assertion does not
            // depend on the order in which the compare writes its change log.
            Assert.Equal(apps.Expected(IHDA.ChangeType.ModifiedInESC, IHDA.ChangeType.DeletedInESC, IHDA.ChangeType.AddedInESC), CompareSet.Found(changes));
        }

        [Fact]
        public void PscCompareReportsModifiedDeletedAndAddedApps()
        {
            var apps = new CompareSet();

            // The same CompareSet is passed; only the expected change types differ, taken from the
            // PSC members of IHDA.ChangeType.
            var changes = _engine.Hsc.IHDA.PSCompareApps(apps.UserSettings(_engine), 1, 1, apps.Current, apps.Stored, new datasetChangeLog());

            Assert.Equal(apps.Expected(IHDA.ChangeType.ModifiedInPSC, IHDA.ChangeType.DeletedInPSC, IHDA.ChangeType.AddedInPSC), CompareSet.Found(changes));
        }

        #endregion

        #region Rules for changes in the project server

        [Fact]
        public void AssignmentMovedInProjectServerMovesTheAppointment()
        {
            var user = _engine.NewUser();
            _engine.SyncUser(user);
            var tomorrow = DateTime.Today.AddDays(1);
            // The assignment's start and finish and its AssignmentTDs day are all moved to
            // tomorrow, 08:00 to 17:00.
            _engine.Execute("UPDATE PrC.Assignments SET AssignmentStartDate = @p1, AssignmentFinishDate = @p2 WHERE AssignmentGUID = @p0",
                user.AssignmentGuid, tomorrow.AddHours(8), tomorrow.AddHours(17));
            _engine.Execute("UPDATE PrC.AssignmentTDs SET AssignmentTDDate = @p1 WHERE AssignmentGUID = @p0", user.AssignmentGuid, tomorrow);

            _engine.SyncUser(user);

            // An unsplit assignment is one all-day appointment over its days.
            var appointment = _engine.Events(user).Single();
            // The expected start is tomorrow at midnight, not 08:00. The stored app in dbo.Apps
            // must carry the same start as the mailbox event.
            Assert.Equal(tomorrow, EngineFixture.Time(appointment, "start"));
            Assert.Equal(tomorrow, Convert.ToDateTime(_engine.Scalar("SELECT APP_START FROM dbo.Apps WHERE ALL_UserGuid = @p0", user.UserGuid)));
        }

        [Fact]
        public void AssignmentRemovedInProjectServerRemovesTheAppointment()
        {
            var user = _engine.NewUser();
            _engine.SyncUser(user);
            // The assignment's AssignmentTDs rows are deleted first, then the assignment row
            // itself.
            _engine.Execute("DELETE FROM PrC.AssignmentTDs WHERE AssignmentGUID = @p0", user.AssignmentGuid);
            _engine.Execute("DELETE FROM PrC.Assignments WHERE AssignmentGUID = @p0", user.AssignmentGuid);

            _engine.SyncUser(user);

            // The appointment must be gone from both the mailbox and dbo.Apps.
            Assert.Empty(_engine.Events(user));
            Assert.Equal(0, Convert.ToInt32(_engine.Scalar("SELECT COUNT(*) FROM dbo.Apps WHERE ALL_UserGuid = @p0", user.UserGuid)));
        }

        #endregion

        #region Rules for changes in the mailbox

        [Fact]
        public void AppointmentLinkedInMailboxToSplitAssignmentBooksItsWork()
        {
            var user = _engine.NewUser(split: true);
            _engine.SyncUser(user);
            // The new appointment lies from 17:00 to 19:00 today, after the split's working hours.
            // The returned guid is what the test then looks up as APP_GUID.
            var appGuid = _engine.LinkNewAppointment(user, DateTime.Today.AddHours(17), DateTime.Today.AddHours(19));

            _engine.SyncUser(user);

            // 600000 is 600 minutes times 1000, the same scale as the 360000 and 240000 checks
            // further down.
            Assert.Equal(1, Convert.ToInt32(_engine.Scalar("SELECT COUNT(*) FROM dbo.Apps WHERE APP_GUID = @p0", appGuid)));
            // The day now holds the 8 hours of the split and the 2 hours of the linked appointment.
            Assert.Equal(600000m, _engine.StatusWork(user, DateTime.Today));
        }

        [Fact]
        public void AppointmentLinkedInMailboxToUnsplitAssignmentIsRemovedAgain()
        {
            var user = _engine.NewUser();
            _engine.SyncUser(user);
            // Not on the day of the all-day appointment, which the validator would take as overlap.
            var appGuid = _engine.LinkNewAppointment(user, DateTime.Today.AddDays(1).AddHours(9), DateTime.Today.AddDays(1).AddHours(11));

            // After this cycle the linked appointment must have left both the mailbox and
            // dbo.Apps.
            _engine.SyncUser(user);

            // AppGuid reads the app guid from the event as a string, so the Guid is compared in
            // its string form.
            Assert.DoesNotContain(user.Mailbox.Events, e => EngineFixture.AppGuid(e) == appGuid.ToString());
            Assert.Equal(0, Convert.ToInt32(_engine.Scalar("SELECT COUNT(*) FROM dbo.Apps WHERE APP_GUID = @p0", appGuid)));
        }

        [Fact]
        public void SplitAppointmentShortenedInMailboxWritesTheDaysWorkBack()
        {
            var user = _engine.NewUser(split: true);
            // Both cycles run inside the wrapper, so the first cut and the write-back use the same
            // 240-minute splits.
            WithSplitDuration(240, () =>
            {
                _engine.SyncUser(user);
                // First is the 08:00-12:00 appointment, which the split test above shows to come
                // first; its end moves from 12:00 to 10:00.
                _engine.SetTime(_engine.Events(user).First(), "end", DateTime.Today.AddHours(10));

                _engine.SyncUser(user);
            });

            // 2 of the 4 hours before the break remain, and the 4 after it.
            Assert.Equal(360000m, _engine.StatusWork(user, DateTime.Today));
        }

        [Fact]
        public void SplitAppointmentDeletedInMailboxTakesItsWorkOffTheDay()
        {
            var user = _engine.NewUser(split: true);
            WithSplitDuration(240, () =>
            {
                _engine.SyncUser(user);
                // Last is the 13:00-17:00 appointment. It is removed under Store.Sync, like every
                // mailbox edit in these tests.
                var afternoon = _engine.Events(user).Last();
                lock (_engine.Store.Sync)
                {
                    user.Mailbox.Events.Remove(afternoon);
                }

                _engine.SyncUser(user);
            });

            // Only the morning's 240 minutes remain (240 × 1000), and dbo.Apps keeps the single
            // app that is left.
            Assert.Equal(240000m, _engine.StatusWork(user, DateTime.Today));
            Assert.Equal(1, Convert.ToInt32(_engine.Scalar("SELECT COUNT(*) FROM dbo.Apps WHERE ALL_UserGuid = @p0", user.UserGuid)));
        }

        [Fact]
        public void UnsplitAppointmentDeletedInMailboxCancelsTheSubscription()
        {
            var user = _engine.NewUser();
            _engine.SyncUser(user);
            // The abo guid is read before the mailbox is emptied, so the test can check afterwards
            // that this very abo row is gone.
            var aboGuid = _engine.Scalar("SELECT AboGUID FROM dbo.Abos WHERE UserGUID = @p0", user.UserGuid);
            lock (_engine.Store.Sync)
            {
                user.Mailbox.Events.Clear();
            }

            _engine.SyncUser(user);

            // (Auto link subscribes the assignment again under a new abo in the next cycle.)
            Assert.Equal(0, Convert.ToInt32(_engine.Scalar("SELECT COUNT(*) FROM dbo.Abos WHERE AboGUID = @p0", aboGuid)));
        }

        #endregion

        /// <summary>
        /// Overrides SplitDurationInMinutes on the fixture's shared ServerSettings for the body
        /// only. The finally block restores the saved value even when an assertion inside the body
        /// throws.
        /// </summary>
        private void WithSplitDuration(int minutes, Action body)
        {
            var settings = _engine.Hsc.ServerSettings;
            var saved = settings.SplitDurationInMinutes;
            settings.SplitDurationInMinutes = minutes;
            try
            {
                body();
            }
            finally
            {
                settings.SplitDurationInMinutes = saved;
            }
        }

        /// <summary>
        /// Reduces an event to "HH:mm-HH:mm" of its start and end, dropping the date, so only clock
        /// times are compared.
        /// </summary>
        private static string Span(JObject appointment)
        {
            return EngineFixture.Time(appointment, "start").ToString("HH:mm") + "-" + EngineFixture.Time(appointment, "end").ToString("HH:mm");
        }

        /// <summary>
        /// Builds the same text from whole hours, padded to two digits: Span(8, 12) gives
        /// "08:00-12:00".
        /// </summary>
        private static string Span(int fromHour, int toHour)
        {
            return string.Format("{0:00}:00-{1:00}:00", fromHour, toHour);
        }

        /// <summary>
        /// A stored and a current set of apps: one app changed, one unchanged, one gone and one new.
        /// </summary>
        private class CompareSet
        {
            /// <summary>
            /// Stored is the earlier state and Current the new one; the tests pass them to the
            /// compares in the order Current, then Stored.
            /// </summary>
            public readonly datasetApps Stored = new datasetApps();
            public readonly datasetApps Current = new datasetApps();
            /// <summary>
            /// Fresh guids for each instance, so each test's change log can only contain its own
            /// apps.
            /// </summary>
            private readonly Guid _changed = Guid.NewGuid(), _unchanged = Guid.NewGuid(), _gone = Guid.NewGuid(), _new = Guid.NewGuid();

            public CompareSet()
            {
                // All six rows share one abo guid.
                var aboGuid = Guid.NewGuid();
                // The changed app moves from 08:00 to 09:00 on the same day. The unchanged app
                // stays on day 1, the removed app exists only in Stored on day 2, and the new app
                // only in Current on day 3.
                var start = DateTime.Today.AddHours(8);
                Add(Stored, _changed, aboGuid, start);
                Add(Stored, _unchanged, aboGuid, start.AddDays(1));
                Add(Stored, _gone, aboGuid, start.AddDays(2));
                Add(Current, _changed, aboGuid, start.AddHours(1));
                Add(Current, _unchanged, aboGuid, start.AddDays(1));
                Add(Current, _new, aboGuid, start.AddDays(3));
            }

            public ClientConfiguration.ClientConfigurationRow UserSettings(EngineFixture engine)
            {
                // A new engine user is made just so the compare gets a real settings row.
                return engine.Hsc.IHDA.UserSettingsRead(engine.NewUser().UserGuid);
            }

            public string[] Expected(IHDA.ChangeType modified, IHDA.ChangeType deleted, IHDA.ChangeType added)
            {
                // Sorted with the same ordering as Found, so equal sets give equal arrays.
                return new[] { _changed + " " + modified, _gone + " " + deleted, _new + " " + added }.OrderBy(s => s).ToArray();
            }

            public static string[] Found(datasetChangeLog changes)
            {
                // The ChangeType column is cast back to the enum, so its name matches the text
                // that Expected builds.
                return changes.ChangeLog.Select(c => c.AppGuid + " " + (IHDA.ChangeType)c.ChangeType).OrderBy(s => s).ToArray();
            }

            private static void Add(datasetApps apps, Guid appGuid, Guid aboGuid, DateTime start)
            {
                // Every row has subject "Task" and lasts 8 hours from its start, so the only
                // difference between the two versions of the changed app is its times.
                var row = apps.Apps.NewAppsRow();
                row.APP_GUID = appGuid;
                row.ALL_ABOGUID = aboGuid;
                row.APP_SUBJECT = "Task";
                row.APP_START = start;
                row.APP_END = start.AddHours(8);
                apps.Apps.AddAppsRow(row);
            }
        }
    }
}
