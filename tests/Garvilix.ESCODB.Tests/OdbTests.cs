using System;
using System.Data;
using Garvilix.Server.Model;
using Xunit;

// The fixtures write config.xml into the one test folder, so their collections run one after the other.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Garvilix.Server.ESC.Tests
{
    [CollectionDefinition("odb")]
    public class OdbCollection : ICollectionFixture<OdbFixture> { }

    /// <summary>
    /// The migration works on a database of its own: it only runs while no HSC app has an abo.
    /// </summary>
    [CollectionDefinition("odb migration")]
    public class OdbMigrationCollection : ICollectionFixture<OdbMigrationFixture> { }

    public class OdbMigrationFixture : OdbFixture { }

    /// <summary>
    /// The Outlook-client connector (Garvilix.ESCODB.dll) over the HDA on the SQL Server stand-in:
    /// its writes of dbo.ODB_Apps and of the open actions for the client, and the engine's cycle
    /// and migration for an Outlook-client user through it.
    /// </summary>
    [Collection("odb")]
    public class OdbTests
    {
        private readonly OdbFixture _odb;

        public OdbTests(OdbFixture odb)
        {
            _odb = odb;
        }

        [Fact]
        public void CycleWritesAssignmentAsOdbAppAndQueuesCreateAction()
        {
            var user = _odb.NewUser();

            _odb.SyncUser(user);

            var apps = Convert.ToInt32(_odb.Scalar("SELECT COUNT(*) FROM dbo.ODB_Apps WHERE ALL_WindowsAccount = @p0 AND ALL_UserGuid = @p1 AND APP_SUBJECT LIKE @p2",
                user.WindowsAccount, user.UserGuid, "%" + user.TaskName + "%"));
            Assert.True(apps > 0, string.Join("\n", _odb.Log));
            Assert.Equal(apps, Convert.ToInt32(_odb.Scalar("SELECT COUNT(*) FROM dbo.ODB_Actions WHERE UserGuid = @p0 AND ActionType = 1", user.UserGuid)));
        }

        [Fact]
        public void CreateItemWritesOdbAppReadByAccountAndQueuesCreateAction()
        {
            var user = _odb.NewUser();
            var esc = _odb.Connector(Context(_odb, user));
            var app = NewApp(user);

            esc.CreateItem(app, true, ItemType.Appointment);

            var read = esc.ReadItems(ItemType.Appointment, true, false);
            Assert.Single(read.Apps);
            Assert.Equal(app.APP_GUID, read.Apps[0].APP_GUID);
            Assert.Equal(user.WindowsAccount, read.Apps[0].ALL_WindowsAccount);
            Assert.Equal(1, Actions(app.APP_GUID, ActionTypes.Create, ItemType.Appointment, user.UserGuid));
        }

        [Fact]
        public void UpdateItemWritesValuesAndQueuesUpdateAction()
        {
            var user = _odb.NewUser();
            var esc = _odb.Connector(Context(_odb, user));
            var app = NewApp(user);
            esc.CreateItem(app, false, ItemType.Task);

            app.APP_SUBJECT = "Changed subject";
            app.APP_ACTUAL_WORK = 2.5m;
            esc.UpdateItem(app, true, ItemType.Task);

            var read = esc.ReadItem(app.APP_GUID, ItemType.Task).Apps[0];
            Assert.Equal("Changed subject", read.APP_SUBJECT);
            Assert.Equal(2.5m, read.APP_ACTUAL_WORK);
            Assert.Equal(1, Actions(app.APP_GUID, ActionTypes.Update, ItemType.Task, user.UserGuid));
            Assert.Equal(0, Convert.ToInt32(_odb.Scalar("SELECT COUNT(*) FROM dbo.ODB_Actions WHERE AppGuid = @p0 AND ActionType = 1", app.APP_GUID)));
        }

        /// <summary>
        /// A row the Outlook client sends as deleted holds its values only in the original version.
        /// </summary>
        [Fact]
        public void DeleteItemOfDeletedRowRemovesOdbAppAndQueuesDeleteAction()
        {
            var user = _odb.NewUser();
            var esc = _odb.Connector(Context(_odb, user));
            var app = NewApp(user);
            esc.CreateItem(app, false, ItemType.Appointment);
            app.Table.AcceptChanges();
            app.Delete();

            esc.DeleteItem(app, true, ItemType.Appointment);

            Assert.Empty(esc.ReadItem((Guid)app["APP_GUID", DataRowVersion.Original], ItemType.Appointment).Apps);
            Assert.Equal(1, Actions((Guid)app["APP_GUID", DataRowVersion.Original], ActionTypes.Delete, ItemType.Appointment, user.UserGuid));
        }

        internal static IUserSynchronizationContext Context(OdbFixture odb, OdbUser user)
        {
            IUserSynchronizationContext userCtx = new UserSynchronizationContext();
            userCtx.User = odb.Hsc.IHDA.UserRead(user.UserGuid).Users[0];
            userCtx.UserSettings = odb.Hsc.IHDA.UserSettingsRead(user.UserGuid);
            return userCtx;
        }

        internal static datasetApps.AppsRow NewApp(OdbUser user)
        {
            var apps = new datasetApps();
            var app = apps.Apps.NewAppsRow();
            app.APP_GUID = Guid.NewGuid();
            app.APP_SUBJECT = "Item of " + user.TaskName;
            app.APP_START = DateTime.Today.AddHours(9);
            app.APP_END = DateTime.Today.AddHours(11);
            app.ALL_UserGuid = user.UserGuid;
            apps.Apps.AddAppsRow(app);
            return app;
        }

        private int Actions(Guid appGuid, ActionTypes actionType, ItemType itemType, Guid userGuid)
        {
            return Convert.ToInt32(_odb.Scalar("SELECT COUNT(*) FROM dbo.ODB_Actions WHERE AppGuid = @p0 AND ActionType = @p1 AND ItemType = @p2 AND UserGuid = @p3",
                appGuid, (int)actionType, (int)itemType, userGuid));
        }
    }

    [Collection("odb migration")]
    public class OdbMigrationTests
    {
        private readonly OdbFixture _odb;

        public OdbMigrationTests(OdbMigrationFixture odb)
        {
            _odb = odb;
        }

        /// <summary>
        /// The migration marks HSC apps without the all-day flag as all-day and writes that to the
        /// user's ODB item, without an action for the client; apps that already have their abo
        /// GUID do not keep it from the others.
        /// </summary>
        [Fact]
        public void MigrationWritesAllDayFlagToOdbApp()
        {
            var user = _odb.NewUser();
            var app = OdbTests.NewApp(user);
            _odb.Connector(OdbTests.Context(_odb, user)).CreateItem(app, false, ItemType.Appointment);
            var aboGuid = Guid.NewGuid();
            _odb.Execute("INSERT INTO dbo.Abos (AboGUID, UserGUID, PROJ_ID, TASK_UID, SubscribedOn) VALUES (@p0, @p1, 7, 7, @p2)", aboGuid, user.UserGuid, DateTime.Now);
            _odb.Execute("INSERT INTO dbo.Apps (APP_ID, APP_GUID, APP_SUBJECT, APP_START, APP_END, ALL_UserGuid, MSP_PROJ_ID, MSP_TASK_UID) VALUES (1, @p0, @p1, @p2, @p3, @p4, 7, 7)",
                app.APP_GUID, app.APP_SUBJECT, app.APP_START, app.APP_END, user.UserGuid);
            _odb.Execute("INSERT INTO dbo.Apps (APP_ID, APP_GUID, APP_SUBJECT, APP_START, APP_END, ALL_UserGuid, MSP_PROJ_ID, MSP_TASK_UID, ALL_ABOGUID, APP_ALL_DAY_EVENT) VALUES (2, @p0, @p1, @p2, @p3, @p4, 7, 7, @p5, 0)",
                Guid.NewGuid(), app.APP_SUBJECT, app.APP_START, app.APP_END, user.UserGuid, aboGuid);

            _odb.Migrate();

            Assert.True(Convert.ToBoolean(_odb.Scalar("SELECT APP_ALL_DAY_EVENT FROM dbo.ODB_Apps WHERE APP_GUID = @p0", app.APP_GUID)), string.Join("\n", _odb.Log));
            Assert.Equal(0, Convert.ToInt32(_odb.Scalar("SELECT COUNT(*) FROM dbo.ODB_Actions WHERE AppGuid = @p0", app.APP_GUID)));
        }
    }
}
