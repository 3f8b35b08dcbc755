/*
 * Runs the HDA jobs through IHDA against one database shared by every test in the "hda"
 * collection, so the tests depend on each other's data. Each test therefore makes its own user
 * with a fresh Windows account and fresh GUIDs, and it checks counts relative to a value read
 * first rather than as absolute numbers. Two tests also change the single dbo.Ini row (IniID = 1).
 * The private helpers at the end fill typed dataset rows with fixed project and task ids and
 * dates, so expected values can be traced from them.
 */
using System;
using System.Data;
using System.Linq;
using Xunit;

namespace Garvilix.Server.HDA.Tests
{
    [CollectionDefinition("hda")]
    public class HdaCollection : ICollectionFixture<HdaFixture> { }

    /// <summary>
    /// The HDA jobs the engine, the web service and the configuration tool call, through IHDA on
    /// Garvilix.HDASQL.dll against the SQL Server stand-in with the schema of 007.
    /// </summary>
    [Collection("hda")]
    public class HdaTests
    {
        private readonly HdaFixture _db;
        private readonly IHDA _hda;

        public HdaTests(HdaFixture db)
        {
            _db = db;
            _hda = db.Hda;
        }

        [Fact]
        public void ServerAvailableChecksDatabaseBuildAndVersionIsRead()
        {
            Assert.True(_hda.ServerAvailable());
            Assert.Equal("15", _hda.GetHdbVersion());
        }

        [Fact]
        public void UsersAreCreatedFoundByAccountAndUpdated()
        {
            // The account ends in 8 hex digits of a new GUID, so repeated runs on the shared
            // database do not collide.
            var userGuid = _db.NewUser(out var account);

            // The lookup is given the account upper-cased, so this holds only if the account match
            // ignores case.
            Assert.Equal(userGuid, _hda.UserGuidRead(account.ToUpperInvariant()));
            var users = _hda.UserRead(account);
            Assert.Equal("Resource " + account, users.Users.Single().Username);
            var all = _hda.UsersRead();
            Assert.Contains(all.Users, u => u.UserGUID == userGuid);
            // This only checks that the list has no such row, whether or not the table holds one.
            Assert.DoesNotContain(all.Users, u => u.WindowsAccount == "NT Authority\\Everyone");

            // The change is made on a row of the set UsersRead returned, and UpdateUsers writes
            // that changed row back.
            all.Users.First(u => u.UserGUID == userGuid).Username = "Renamed";
            _hda.UpdateUsers(all);

            Assert.Equal("Renamed", _hda.UserRead(userGuid).Users.Single().Username);
        }

        [Fact]
        public void UnknownUserGivesEmptyGuidNoUserAndNoSettings()
        {
            const string account = "TESTS\\nobody";

            // An unknown account gives Guid.Empty, an empty Users table and a null settings row,
            // not an exception.
            Assert.Equal(Guid.Empty, _hda.UserGuidRead(account));
            Assert.Empty(_hda.UserRead(account).Users);
            Assert.Null(_hda.UserSettingsRead(account));
        }

        [Fact]
        public void UserSettingsAreFilledWithDefaultsSavedAndUpdated()
        {
            var userGuid = _db.NewUser(out var account);
            // The count is read first because other tests in the collection add settings rows to
            // the same table.
            var count = _hda.UserSettingsCount();

            var settings = _hda.UserSettingsRead(userGuid);
            // For a user with no stored settings, the row comes back as Added and filled with
            // defaults (connector "Exchange", 180 cleanup days). It reaches the table only when
            // UserSettingsUpdate saves it, which the count check proves.
            Assert.Equal(DataRowState.Added, settings.RowState);
            Assert.Equal(account, settings.WindowsAccount);
            Assert.Equal("Exchange", settings.GroupwareConnector);
            Assert.Equal(180, settings.CleanupDays);
            _hda.UserSettingsUpdate(settings);
            Assert.Equal(count + 1, _hda.UserSettingsCount());

            // Single also proves that the second save below updates this one row instead of
            // inserting a duplicate.
            var stored = _hda.UserSettingsRead(account)._ClientConfiguration.Single();
            Assert.Equal(180, stored.CleanupDays);
            stored.CleanupDays = 42;
            stored.EMailAddress = "someone@tests.example";
            _hda.UserSettingsUpdate(stored);

            var read = _hda.UserSettingsRead(userGuid);
            Assert.Equal(42, read.CleanupDays);
            Assert.Equal("someone@tests.example", read.EMailAddress);
        }

        [Fact]
        public void SubscribedTaskIsReadAddedAndCancelled()
        {
            var userGuid = _db.NewUser(out _);
            // The task runs from 2024-03-04 08:00 to 2024-03-06 17:00 with two resources, so the
            // set holds two rows.
            var task = TaskWithResources(17, 4, "Plan", "Design", new DateTime(2024, 3, 4, 8, 0, 0), new DateTime(2024, 3, 6, 17, 0, 0), "Ann", "Bob");
            var aboGuid = Guid.Empty;

            // aboGuid goes in empty and comes back by ref with the new abo's GUID; the empty
            // string return is the success case.
            Assert.Equal("", _hda.SubscribeTask(userGuid, 1, 9, task, ref aboGuid));

            var abo = _hda.AboRead(aboGuid).Abos.Single();
            Assert.Equal("Design", abo.TaskName);
            // The resource names of the set's rows are joined with "/".
            Assert.Equal("Ann/Bob", abo.ResourceName);
            Assert.Equal(new DateTime(2024, 3, 4), abo.StartDate);
            // The end date is the day after the finish date's day: 2024-03-06 17:00 gives
            // 2024-03-07 00:00, and the start keeps only its date.
            Assert.Equal(new DateTime(2024, 3, 7), abo.EndDate);
            Assert.Equal("Plan", _hda.AboProjectNameRead(aboGuid));
            Assert.Equal(aboGuid, _hda.AboGuidRead(17, 4, userGuid));

            // The row is read again so the copy is a separate row; it gets a new GUID and name so
            // that AboAdd stores a second abo for the same user.
            var copy = _hda.AboRead(aboGuid).Abos[0];
            copy.AboGUID = Guid.NewGuid();
            copy.TaskName = "Review";
            _hda.AboAdd(copy);
            // The names are sorted before comparing because the order AbosRead returns is not part
            // of the check.
            Assert.Equal(new[] { "Design", "Review" }, _hda.AbosRead(userGuid).Abos.Select(a => a.TaskName).OrderBy(n => n));

            Assert.Equal(IHDA.CancelSubscriptionResult.CancelSuccess, _hda.CancelSubscriptionbyAboGuid(aboGuid, true));
            Assert.Empty(_hda.AboRead(aboGuid).Abos);
            // Cancelling the same GUID again reports DoNotExists instead of failing.
            Assert.Equal(IHDA.CancelSubscriptionResult.DoNotExists, _hda.CancelSubscriptionbyAboGuid(aboGuid, true));
        }

        [Fact]
        public void CancelOfOneItemOfSplitAboIsRefused()
        {
            var userGuid = _db.NewUser(out _);
            var aboGuid = Guid.Empty;
            // The abo covers one task; the two apps below on 4 and 5 March are its split parts,
            // written as PSC apps.
            _hda.SubscribeTask(userGuid, 1, 2, TaskWithResources(3, 5, "Plan", "Build", new DateTime(2024, 3, 4), new DateTime(2024, 3, 5), "Ann"), ref aboGuid);
            var apps = new datasetApps();
            var first = AddApp(apps, userGuid, aboGuid, "Build", new DateTime(2024, 3, 4, 8, 0, 0));
            AddApp(apps, userGuid, aboGuid, "Build", new DateTime(2024, 3, 5, 8, 0, 0));
            foreach (var app in apps.Apps)
            {
                _hda.PscAppCreate(app, 1, Guid.NewGuid());
            }
            var one = new datasetApps();
            // ImportRow copies only the first part into its own set, so only that one is written
            // as an HSC app.
            one.Apps.ImportRow(first);
            _hda.HscAppCreate(one);

            // Cancelling through one part of a split abo is refused with PartOfSplitItem, and the
            // abo stays.
            Assert.Equal(IHDA.CancelSubscriptionResult.PartOfSplitItem, _hda.CancelSubscriptionbyAppGuid(first.APP_GUID, true));
            Assert.Single(_hda.AboRead(aboGuid).Abos);
        }

        [Fact]
        public void AppsAreCreatedReadInStartOrderUpdatedAndDeleted()
        {
            var userGuid = _db.NewUser(out _);
            var apps = new datasetApps();
            // The later app is added first, so the read order below shows sorting by APP_START and
            // not by insert order.
            var later = AddApp(apps, userGuid, Guid.NewGuid(), "Later", new DateTime(2024, 5, 2, 9, 0, 0));
            var earlier = AddApp(apps, userGuid, Guid.NewGuid(), "Earlier", new DateTime(2024, 5, 1, 9, 0, 0));
            foreach (var app in apps.Apps)
            {
                // Each app goes to HscAppCreate in a set of its own.
                var one = new datasetApps();
                one.Apps.ImportRow(app);
                _hda.HscAppCreate(one);
            }

            var read = _hda.HscAppsRead(userGuid);
            Assert.Equal(new[] { "Earlier", "Later" }, read.Apps.Select(a => a.APP_SUBJECT));
            Assert.Equal(later.APP_START, _hda.HscAppRead(later.APP_GUID).Apps.Single().APP_START);

            var edited = _hda.HscAppRead(earlier.APP_GUID);
            edited.Apps[0].APP_SUBJECT = "Moved";
            _hda.HscAppsUpdate(edited);
            Assert.Equal("Moved", _hda.HscAppRead(earlier.APP_GUID).Apps.Single().APP_SUBJECT);

            _hda.HscAppDelete(later.APP_GUID);
            // After the delete, only the earlier app remains for the user.
            Assert.Equal(new[] { earlier.APP_GUID }, _hda.HscAppsRead(userGuid).Apps.Select(a => a.APP_GUID));
        }

        [Fact]
        public void CompareOfAppsLogsAddedModifiedAndDeletedItems()
        {
            var userGuid = _db.NewUser(out _);
            var settings = _hda.UserSettingsRead(userGuid);
            var stored = new datasetApps();
            var kept = AddApp(stored, userGuid, Guid.NewGuid(), "Kept", new DateTime(2024, 6, 3, 8, 0, 0));
            var gone = AddApp(stored, userGuid, Guid.NewGuid(), "Gone", new DateTime(2024, 6, 4, 8, 0, 0));
            // AcceptChanges leaves every row Unchanged, and Copy keeps that state, so the
            // comparison sees only the edits made to each copy.
            stored.AcceptChanges();

            var psc = (datasetApps)stored.Copy();
            psc.Apps.First(a => a.APP_GUID == kept.APP_GUID).APP_START = kept.APP_START.AddHours(1);
            // RemoveAppsRow takes the row out of the table instead of marking it deleted, so
            // "Gone" is missing from the PSC side.
            psc.Apps.RemoveAppsRow(psc.Apps.First(a => a.APP_GUID == gone.APP_GUID));
            var added = AddApp(psc, userGuid, Guid.NewGuid(), "Added", new DateTime(2024, 6, 5, 8, 0, 0));
            // The 12 passed here is the sync cycle each change-log row carries, as the last
            // assertion checks.
            var pscChanges = _hda.PSCompareApps(settings, 12, 1, psc, stored, new datasetChangeLog());

            // One entry comes per difference, in the order modified, deleted, added; for "Kept",
            // only the start moved by one hour.
            Assert.Equal(new[] { (kept.APP_GUID, IHDA.ChangeType.ModifiedInPSC), (gone.APP_GUID, IHDA.ChangeType.DeletedInPSC), (added.APP_GUID, IHDA.ChangeType.AddedInPSC) },
                pscChanges.ChangeLog.Select(c => (c.AppGuid, (IHDA.ChangeType)c.ChangeType)));
            Assert.Contains("APP_START", pscChanges.ChangeLog[0].DiffGram);
            Assert.All(pscChanges.ChangeLog, c => Assert.Equal(12, c.SyncCycle));

            // Against the mailbox side only the subject of "Kept" differs, so exactly one
            // ModifiedInESC entry results, and its DiffGram holds the new value.
            var esc = (datasetApps)stored.Copy();
            esc.Apps.First(a => a.APP_GUID == kept.APP_GUID).APP_SUBJECT = "Renamed in mailbox";
            var escChanges = _hda.ESCompareApps(settings, 13, 2, esc, stored, new datasetChangeLog(), false);

            var modified = escChanges.ChangeLog.Single();
            Assert.Equal(IHDA.ChangeType.ModifiedInESC, (IHDA.ChangeType)modified.ChangeType);
            Assert.Contains("Renamed in mailbox", modified.DiffGram);
        }

        [Fact]
        public void MappingsAreAddedReadUpdatedAndDeleted()
        {
            var userGuid = _db.NewUser(out _);
            var appGuid = Guid.NewGuid();
            // The count is relative because the mapping table is shared with the maintenance test.
            var count = _hda.MappingsCount();
            var map = new datasetMappings();
            AddMapping(map, appGuid, Guid.NewGuid(), userGuid);

            _hda.MappingAdd(map);
            Assert.Equal(count + 1, _hda.MappingsCount());

            var newAbo = Guid.NewGuid();
            // The same set that MappingAdd stored is changed and passed to MappingUpdate, so the
            // row is found by its AppGUID.
            map.Mappings[0].AboGUID = newAbo;
            _hda.MappingUpdate(map);
            Assert.Equal(newAbo, _hda.MappingRead(appGuid).Mappings.Single().AboGUID);

            _hda.MappingDelete(appGuid);
            Assert.Empty(_hda.MappingRead(appGuid).Mappings);
        }

        [Fact]
        public void HistoryIsWrittenReadAndUnchangedEventsAreMarkedSent()
        {
            var userGuid = _db.NewUser(out var account);
            // Both history rows start at 08:00; the moved row's new start is 09:00, and both ends
            // are the same (see AddHistory), so only the start differs.
            var start = new DateTime(2024, 7, 1, 8, 0, 0);
            var history = new datasetHistory();
            var unchanged = AddHistory(history, userGuid, account, start, start);
            var moved = AddHistory(history, userGuid, account, start, start.AddHours(1));
            _hda.HistoryAdd(history);

            // HistoryRead takes a filter string that can include an ORDER BY; sorting by NewStart
            // puts the unchanged row (08:00) before the moved one (09:00).
            var filter = string.Format("UserGuid = '{0}' ORDER BY NewStart", userGuid);
            Assert.Equal(new[] { unchanged.ActionGuid, moved.ActionGuid }, _hda.HistoryRead(filter).History.Select(h => h.ActionGuid));
            // AddHistory writes "Project" as the project name, and it is found by the row's
            // AboGuid.
            Assert.Equal("Project", _hda.AboProjectNameFromHistoryRead(unchanged.AboGuid));

            // Only events whose values did not change are marked sent: the unchanged row gets a
            // SendDate, and the moved row keeps a null one.
            _hda.HistoryMarkEventswithoutChangeAsSent(userGuid);

            var read = _hda.HistoryRead(filter).History;
            Assert.False(read.First(h => h.ActionGuid == unchanged.ActionGuid).IsSendDateNull());
            Assert.True(read.First(h => h.ActionGuid == moved.ActionGuid).IsSendDateNull());
        }

        [Fact]
        public void ChangeLogIsCopiedToDiffGramHistory()
        {
            var userGuid = _db.NewUser(out _);
            var settings = _hda.UserSettingsRead(userGuid);
            var apps = new datasetApps();
            AddApp(apps, userGuid, Guid.NewGuid(), "New", new DateTime(2024, 8, 1, 8, 0, 0));
            // Against an empty stored set, the one new app gives a single AddedInPSC entry for
            // cycle 21.
            var changes = _hda.PSCompareApps(settings, 21, 1, apps, new datasetApps(), new datasetChangeLog());

            _hda.LogChangesToDiffGramHistory(changes);

            var change = changes.ChangeLog.Single();
            // The DiffGram is read back straight from dbo.DiffGramHistory by change GUID, user and
            // cycle.
            Assert.Equal(change.DiffGram, _db.Scalar("SELECT DiffGram FROM dbo.DiffGramHistory WHERE ChangeLogGuid = @p0 AND UserGuid = @p1 AND SyncCycle = 21", change.ChangeLogGuid, userGuid));
        }

        [Fact]
        public void SplitPartsAreBulkCopiedAndDeletedInOneCommit()
        {
            var userGuid = _db.NewUser(out _);
            var aboGuid = Guid.NewGuid();
            // For a new user the set holds an empty AbosSPs table; the test adds rows to it as the
            // splitting does.
            var splits = _hda.ReadAboSplitsByUser(userGuid);
            Assert.Empty(splits.Tables["AbosSPs"].Rows);
            var first = AddSplit(splits, userGuid, aboGuid, 1);
            var second = AddSplit(splits, userGuid, aboGuid, 2);

            _hda.CommitAboSplitsChanges(splits);

            var stored = _hda.PscAppsReadByAboGuid(aboGuid).AbosSPs;
            Assert.Equal(new[] { first, second }, stored.Select(s => s.AppGuid));
            // The second part (pos 2) starts on 2024-09-02 at 08:00, because AddSplit uses pos as
            // the day of September.
            Assert.Equal(new DateTime(2024, 9, 2, 8, 0, 0), stored[1].StartDate);

            splits = _hda.ReadAboSplitsByUser(userGuid);
            // Select finds the part with Pos 1 and Delete marks it. A third part is added to the
            // same set, and one commit both removes the first part and inserts the third.
            splits.Tables["AbosSPs"].Select("Pos = 1")[0].Delete();
            var third = AddSplit(splits, userGuid, aboGuid, 3);
            _hda.CommitAboSplitsChanges(splits);

            Assert.Equal(new[] { second, third }, _hda.PscAppsReadByAboGuid(aboGuid).AbosSPs.Select(s => s.AppGuid));
        }

        [Fact]
        public void EachSyncCycleGetsTheNextNumber()
        {
            // Tests in a collection run one at a time, so no other call in it can take a number
            // between these two.
            var cycle = _hda.GetNewSyncCycle();

            Assert.Equal(cycle + 1, _hda.GetNewSyncCycle());
        }

        [Fact]
        public void MaintenanceIsDueAfterOneDayAndRemovesOrphans()
        {
            // Setting the last run 25 hours back makes maintenance due, since it is due after more
            // than one day.
            _db.Execute("UPDATE dbo.Ini SET MaintenanceLastRun = @p0 WHERE IniID = 1", DateTime.Now.AddHours(-25));
            var userGuid = _db.NewUser(out _);
            var map = new datasetMappings();
            AddMapping(map, Guid.NewGuid(), Guid.NewGuid(), userGuid);
            _hda.MappingAdd(map);
            var orphan = new datasetMappings();
            // This mapping's user GUID belongs to no user, so maintenance removes it, while the
            // mapping of the real user stays.
            AddMapping(orphan, Guid.NewGuid(), Guid.NewGuid(), Guid.NewGuid());
            _hda.MappingAdd(orphan);

            Assert.True(_hda.IsMaintenanceDue());
            _hda.DoMaintenance();
            // Setting the run time to midnight afterwards is what makes IsMaintenanceDue false
            // below.
            _hda.SetMaintenanceExecTimeAndLastRunToMidNight();

            Assert.False(_hda.IsMaintenanceDue());
            Assert.Single(_hda.MappingRead(map.Mappings[0].AppGUID).Mappings);
            Assert.Empty(_hda.MappingRead(orphan.Mappings[0].AppGUID).Mappings);
        }

        [Fact]
        public void FastLaneLastCheckIsADayAgoUntilSetThenNow()
        {
            // With no stored check time, the getter returns a time 24 hours before now; the
            // one-minute window allows for the time taken by the call.
            _db.Execute("UPDATE dbo.Ini SET FastLaneLastCheck = NULL WHERE IniID = 1");
            Assert.InRange(_hda.GetIniFastLaneLastCheck(), DateTime.Now.AddHours(-24).AddMinutes(-1), DateTime.Now.AddHours(-24));

            _hda.SetIniFastLaneLastCheck(DateTime.Now);

            // Once set, the stored time comes back, within a minute of now either way.
            Assert.InRange(_hda.GetIniFastLaneLastCheck(), DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(1));
        }

        /// <summary>
        /// The task-with-resources set the web service hands to SubscribeTask: one row per
        /// resource of the task.
        /// </summary>
        private static DataSet TaskWithResources(int projectId, int taskUid, string projectName, string taskName, DateTime start, DateTime finish, params string[] resources)
        {
            var table = new DataTable();
            // The columns are typed object; SubscribeTask reads them by these names.
            foreach (var column in new[] { "PROJ_ID", "TASK_UID", "PROJ_NAME", "TASK_NAME", "TASK_START_DATE", "TASK_FINISH_DATE", "RES_NAME", "AutoLink" })
            {
                table.Columns.Add(column, typeof(object));
            }
            foreach (var resource in resources)
            {
                // One row is added per resource, each with the same task values and AutoLink
                // false.
                table.Rows.Add(projectId, taskUid, projectName, taskName, start, finish, resource, false);
            }
            var set = new DataSet();
            set.Tables.Add(table);
            return set;
        }

        private static datasetApps.AppsRow AddApp(datasetApps apps, Guid userGuid, Guid aboGuid, string subject, DateTime start)
        {
            var app = apps.Apps.NewAppsRow();
            app.APP_GUID = Guid.NewGuid();
            // APP_ID counts 1, 2, … within the given set only.
            app.APP_ID = apps.Apps.Count + 1;
            app.APP_SUBJECT = subject;
            app.APP_START = start;
            // Each app lasts 8 hours and uses the fixed project id 3 and task uid 5, the same ones
            // the abo in CancelOfOneItemOfSplitAboIsRefused uses.
            app.APP_END = start.AddHours(8);
            app.APP_ALL_DAY_EVENT = false;
            app.MSP_PROJ_ID = 3;
            app.MSP_TASK_UID = 5;
            app.ALL_ABOGUID = aboGuid;
            app.ALL_UserGuid = userGuid;
            apps.Apps.AddAppsRow(app);
            return app;
        }

        private static void AddMapping(datasetMappings map, Guid appGuid, Guid aboGuid, Guid userGuid)
        {
            var row = map.Mappings.NewMappingsRow();
            row.AppGUID = appGuid;
            row.AboGUID = aboGuid;
            row.UserGUID = userGuid;
            map.Mappings.AddMappingsRow(row);
        }

        private static datasetHistory.HistoryRow AddHistory(datasetHistory history, Guid userGuid, string account, DateTime oldStart, DateTime newStart)
        {
            var row = history.History.NewHistoryRow();
            row.ActionGuid = Guid.NewGuid();
            // The chained assignment gives ActionDate, InsertedAt and LogDate the same noon time.
            row.ActionDate = row.InsertedAt = row.LogDate = new DateTime(2024, 7, 1, 12, 0, 0);
            row.ActionType = 1;
            row.AppGuid = Guid.NewGuid();
            row.AboGuid = Guid.NewGuid();
            row.ChangeType = (int)IHDA.ChangeType.ModifiedInPSC;
            row.SyncCycle = 1;
            row.SyncWay = 1;
            row.Done = false;
            row.OldStart = oldStart;
            row.NewStart = newStart;
            // Both ends are derived from the old start, so a row differs between old and new
            // values only when newStart differs from oldStart.
            row.OldEnd = row.NewEnd = oldStart.AddHours(8);
            row.ProjectName = "Project";
            row.UserGuid = userGuid;
            row.WindowsAccount = account;
            history.History.AddHistoryRow(row);
            return row;
        }

        /// <summary>
        /// A split part as the splitting machine adds it to the set that ReadAboSplitsByUser gave.
        /// </summary>
        private static Guid AddSplit(DataSet splits, Guid userGuid, Guid aboGuid, int pos)
        {
            var row = splits.Tables["AbosSPs"].NewRow();
            var appGuid = Guid.NewGuid();
            row["SyncCycle"] = 1L;
            row["AppGuid"] = appGuid;
            row["AboGuid"] = aboGuid;
            row["UserGuid"] = userGuid;
            row["PSGUID"] = Guid.NewGuid();
            row["PROJ_ID"] = 3;
            row["TASK_UID"] = 5;
            // A split part here has no assignment, so ASSN_UID is stored as DBNull.
            row["ASSN_UID"] = DBNull.Value;
            // pos is used as the day of September, so it must be a valid day of that month; pos 3
            // gives 2024-09-03, 08:00 to 16:00.
            row["StartDate"] = new DateTime(2024, 9, pos, 8, 0, 0);
            row["EndDate"] = new DateTime(2024, 9, pos, 16, 0, 0);
            row["Pos"] = pos;
            splits.Tables["AbosSPs"].Rows.Add(row);
            return appGuid;
        }
    }
}
