/*
 * Keeps an in-memory copy of user records and per-user client settings, read from and written back
 * through a SQL data layer. Initialize must run before the other members; only Save guards against
 * it not having run. Initialize reads both datasets, picks out the settings row with the fixed
 * default GUID and creates that row with preset values if none was loaded. AddUser copies the
 * default row's values into a new settings row and adds a matching user row, RemoveUser marks both
 * rows deleted, and Contains checks account names. Nothing reaches the database until Save sends
 * every settings row and then the users dataset through a new data layer.
 */
using Garvilix.Server;
using System;
using System.Collections.Generic;
using System.Linq;

namespace Garvilix.Configuration
{
    public class UserManagement
    {
        private ITraceLog _traceLog;
        private readonly ConfigData.ConfigRow _Configuration;
        private datasetUsers _Users;
        private Garvilix.Server.ClientConfiguration _UserSettings;
        private Garvilix.Server.ClientConfiguration.ClientConfigurationRow _DefaultUserConfiguration;

        /// <summary>
        /// Only stores its arguments and reads nothing; a null configuration throws at once.
        /// </summary>
        public UserManagement(ref ITraceLog _traceLog, ConfigData.ConfigRow configuration)
        {
            this._traceLog = _traceLog;
            _Configuration = configuration ?? throw new ArgumentNullException(nameof(configuration));
        }

        public void Initialize()
        {
            // Each load or save creates and disposes its own data layer, and Init has to run on it
            // before any read or update.
            using (var dal = InterfaceFactory.CreateDAL(this.ApplicationPath, DBType.SQL))
            {
                dal.Init(ref _traceLog, _Configuration);

                _Users = dal.UsersRead();
                _UserSettings = dal.UserSettingsRead();

                // The loop keeps the last row whose GUID matches the fixed default; any other row
                // is an ordinary user.
                foreach (var row in _UserSettings._ClientConfiguration)
                {
                    if (IsDefaultUserConfiguration(row.UserGUID))
                    {
                        _DefaultUserConfiguration = row;
                    }
                }

                // Runs after the scan, so the default row is created only when none was loaded;
                // AddUser depends on this field being set.
                EnsureDefaultUserConfiguration();
            }
        }

        private string ApplicationPath
        {
            get
            {
                return _Configuration.AppPath;
            }
        }

        /// <summary>
        /// Enumerates the settings table, not the users dataset, so the default row is among the
        /// results.
        /// </summary>
        public IEnumerable<Server.ClientConfiguration.ClientConfigurationRow> GetUsers()
        {
            foreach (var row in _UserSettings._ClientConfiguration)
            {
                yield return row;
            }
        }

        private void EnsureDefaultUserConfiguration()
        {
            // create default
            if (_DefaultUserConfiguration == null)
            {
                _DefaultUserConfiguration = _UserSettings._ClientConfiguration.NewClientConfigurationRow();
                // This GUID must equal the one tested in IsDefaultUserConfiguration, or the row is
                // not found again on the next load and a second default gets created.
                _DefaultUserConfiguration.UserGUID = new Guid("69DD6757-30DC-4955-8BA4-2D649B814BEA");
                _DefaultUserConfiguration.WindowsAccount = "NT Authority\\Everyone";
                _DefaultUserConfiguration.ProxyURL = "";
                _DefaultUserConfiguration.WebServiceURL = "";
                _DefaultUserConfiguration.LastSyncDate = DateTime.Now;
                _DefaultUserConfiguration.SplitAbos = false;
                _DefaultUserConfiguration.SplitAssignments = true;
                _DefaultUserConfiguration.SyncIntervall = 360000;
                _DefaultUserConfiguration.PollingTimerSeconds = 30;
                _DefaultUserConfiguration.RegTimerSeconds = 10;
                _DefaultUserConfiguration.PollingMinutes = 20;
                _DefaultUserConfiguration.LogLevel = 0;
                _DefaultUserConfiguration.LastUpdateVersion = "0.0";
                _DefaultUserConfiguration.SplitMyTasks = true;
                _DefaultUserConfiguration.MyTasksBusyStatus = 0;
                _DefaultUserConfiguration.UseIESettings = true;
                _DefaultUserConfiguration.UseProxy = false;
                _DefaultUserConfiguration.SplitMyTasks = true;
                _DefaultUserConfiguration.SplitMyTasksEnforced = false;
                _DefaultUserConfiguration.SplitOtherTasks = false;
                _DefaultUserConfiguration.OtherTasksBusyStatus = 0;
                _DefaultUserConfiguration.SplitOtherTasksEnforced = false;
                _DefaultUserConfiguration.AutoLinkMyTasks = true;
                _DefaultUserConfiguration.AutoLinkDays = 10;
                _DefaultUserConfiguration.AutoLinkEnforced = false;
                _DefaultUserConfiguration.AutoUnlinkMyTasks = false;
                _DefaultUserConfiguration.AutoUnlinkDays = 10;
                _DefaultUserConfiguration.AutoUnlinkEnforced = false;
                _DefaultUserConfiguration.ShowAllSubscriptions = true;
                _DefaultUserConfiguration.DayTolerance = 30;
                _DefaultUserConfiguration.CreateTaskAsOutlookType = 0;
                _DefaultUserConfiguration.SetByLocalUserProfileGuid = new Guid("4ceae5ad-c6e6-4711-9e95-3bc6673f7d4c");
                _DefaultUserConfiguration.KeepOutlookRunning = false;
                _DefaultUserConfiguration.SplitTaskVisible = true;
                _DefaultUserConfiguration.UpdateItemsEnforced = true;
                _DefaultUserConfiguration.SendChangesToServer = true;
                _DefaultUserConfiguration.BookFutureItemsAsActuals = false;
                _DefaultUserConfiguration.AutoUnlinkAsCancel = false;
                _DefaultUserConfiguration.LockUserSettings = false;
                _DefaultUserConfiguration.SendUpdate = true;
                _DefaultUserConfiguration.CleanupEnabled = false;
                _DefaultUserConfiguration.CleanupDays = 180;
                _DefaultUserConfiguration.GroupwareConnector = "Exchange";
                _DefaultUserConfiguration.SyncMode = 0;

                // Only added in memory; it is written to the database by Save.
                _UserSettings._ClientConfiguration.AddClientConfigurationRow(_DefaultUserConfiguration);
            }
        }

        public static bool IsDefaultUserConfiguration(Guid id)
        {
            // The same fixed GUID that EnsureDefaultUserConfiguration assigns.
            return id == new Guid("69DD6757-30DC-4955-8BA4-2D649B814BEA");
        }

        public bool Contains(string windowsAccountName)
        {
            // An empty string throws the same exception as null.
            if (string.IsNullOrEmpty(windowsAccountName))
            {
                throw new ArgumentNullException(nameof(windowsAccountName));
            }

            foreach (var row in _Users.Users.Cast<datasetUsers.UsersRow>().Where(u => u.RowState != System.Data.DataRowState.Deleted))
            {
                if (row.WindowsAccount.Equals(windowsAccountName, StringComparison.OrdinalIgnoreCase))
                {
                    return true;
                }
            }

            return false;
        }

        public void AddUser(string windowsAccount, string displayName)
        {
            AddUser(windowsAccount, displayName, Guid.NewGuid(), -1);
        }

        public Server.ClientConfiguration.ClientConfigurationRow AddUser(string windowsAccount, string displayName, Guid userId, int resUid)
        {
            Server.ClientConfiguration.ClientConfigurationRow newRow = _UserSettings._ClientConfiguration.NewClientConfigurationRow();
            // The cloned array holds the default row's values, so a new user starts with its
            // settings; the first column is not copied from it.
            object[] newRowValues = (object[])_DefaultUserConfiguration.ItemArray.Clone();
            newRowValues[0] = null;
            newRow.ItemArray = newRowValues;
            // GUID and account replace the values copied from the default row.
            newRow.UserGUID = userId;
            newRow.WindowsAccount = windowsAccount;
            var existingSettingsRow = _UserSettings._ClientConfiguration.FindByUserGUID(userId);
            // If a settings row with this GUID already exists, the freshly built row is dropped
            // and the existing row is returned unchanged.
            if (existingSettingsRow == null)
            {
                _UserSettings._ClientConfiguration.AddClientConfigurationRow(newRow);
            }
            else
            {
                newRow = existingSettingsRow;
            }

            datasetUsers.UsersRow newUsersRow = _Users.Users.NewUsersRow();
            newUsersRow.WindowsAccount = windowsAccount;
            // -1 means no RESUID, and the column is stored as null; the two-argument overload
            // always passes -1 with a new GUID.
            if (resUid == -1)
            {
                newUsersRow.SetRESUIDNull();
            }
            else
            {
                newUsersRow.RESUID = resUid;
            }

            newUsersRow.UserGUID = userId;
            // A null display name is stored as "?".
            newUsersRow.Username = displayName ?? "?";

            // The users row is only added when no row with this GUID exists, so calling this again
            // for a known id adds no further rows and leaves the existing settings and user entries
            // as they were.
            var found = _Users.Users.FindByUserGUID(newUsersRow.UserGUID);
            if (found == null)
            {
                _Users.Users.AddUsersRow(newUsersRow);
            }

            return newRow;
        }

        public bool RemoveUser(Guid id)
        {
            // The default row can never be removed; this is the only case that returns false.
            if (IsDefaultUserConfiguration(id))
            {
                return false;
            }

            var ur = _Users.Users.FindByUserGUID(id);
            var cr = _UserSettings._ClientConfiguration.FindByUserGUID(id);

            // Delete only marks a row for deletion until Save, and either row may be missing; the
            // method still returns true even when neither exists.
            ur?.Delete();
            cr?.Delete();

            return true;
        }

        public void Save()
        {
            // Saving before Initialize has loaded anything does nothing.
            if (_UserSettings == null)
            {
                return;
            }

            using (var dal = InterfaceFactory.CreateDAL(this.ApplicationPath, DBType.SQL))
            {
                dal.Init(ref _traceLog, _Configuration);
                // The rows are copied into a list first and each one, whatever its state, goes to
                // the data layer separately.
                List<Server.ClientConfiguration.ClientConfigurationRow> selectedRows = _UserSettings._ClientConfiguration.Cast<Server.ClientConfiguration.ClientConfigurationRow>().ToList();
                foreach (var row in selectedRows)
                {
                    dal.UserSettingsUpdate(row);
                }

                // The users dataset is written after all settings rows, within the same data
                // layer.
                dal.UpdateUsers(_Users);
            }
        }
    }
}
