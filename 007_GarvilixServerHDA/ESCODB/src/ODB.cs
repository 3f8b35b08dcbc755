using System;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Reflection;

namespace Garvilix.Server.ESC
{
    /// <summary>
    /// Groupware connector for users whose items are kept by the Outlook client ("ODB"): the
    /// items live in the HDA table dbo.ODB_Apps, and every change the server makes there can be
    /// queued in dbo.ODB_Actions (odb_InsertAction), where the Outlook add-in picks it up
    /// (odb_GetOpenActions) and confirms it (odb_SetActionDone). Changes the add-in sends back are
    /// written with writeAction false, so they are not queued for it again.
    /// </summary>
    public class ODB : IESC
    {
        #region Constants

        private const string HDA_DLL_FILE_NAME = "Garvilix.HDASQL.dll";
        private const string HDA_CLASS_NAME = "Garvilix.Server.HDA.SQL";
        private const string TABLE_NAME = "dbo.ODB_Apps";

        #endregion

        #region Fields

        private ConfigData.ConfigRow _settings;
        private ITraceLog _traceLog;
        private IUserSynchronizationContext _userCtx;
        private IHDA _hda;

        #endregion

        #region Init

        /// <summary>
        /// Opens the HDA plug-in from the application folder, as the engine's factory does. The
        /// context may be null (the web service's item channel) or still without a user (the
        /// migration sets the settings later); the connector keeps the reference and reads the
        /// account and user from it when it is used.
        /// </summary>
        public bool Init(ConfigData.ConfigRow serverSettings, ref ITraceLog traceLog, ref IUserSynchronizationContext userCtx)
        {
            _settings = serverSettings;
            _traceLog = traceLog;
            _userCtx = userCtx;

            var dllFileName = Path.Combine(serverSettings.AppPath, HDA_DLL_FILE_NAME);
            if (!File.Exists(dllFileName))
            {
                throw new DllNotFoundException(dllFileName);
            }

            _hda = (IHDA)Assembly.LoadFrom(dllFileName).CreateInstance(HDA_CLASS_NAME);
            _hda.Init(ref traceLog, serverSettings);

            return true;
        }

        public void ServerAvailable()
        {
            _hda.ServerAvailable();
        }

        /// <summary>
        /// The Outlook client prepares its own mailbox; there is nothing to do on the server.
        /// </summary>
        public void PrepareMailbox()
        {
        }

        #endregion

        #region Read

        /// <summary>
        /// The ODB item with this GUID (0 or 1 rows).
        /// </summary>
        public datasetApps ReadItem(Guid appId, ItemType itemType)
        {
            var apps = new datasetApps();

            using (var connection = new SqlConnection(_settings.ConnectionStringGarvilixServerDB))
            using (var command = new SqlCommand("SELECT * FROM " + TABLE_NAME + " WHERE APP_GUID = @APP_GUID", connection))
            using (var adapter = new SqlDataAdapter(command))
            {
                command.Parameters.AddWithValue("@APP_GUID", appId);
                adapter.Fill(apps, apps.Apps.TableName);
            }

            return apps;
        }

        /// <summary>
        /// The ODB items of the context's Windows account, all linked by their APP_GUID, so the
        /// items without billing information are none. An item whose billing information the
        /// engine cleared (an item of another user, stripped) is no Garvilix item any more and is
        /// left out. The categories are the client's business; withCategory changes nothing.
        /// </summary>
        public datasetApps ReadItems(ItemType itemType, bool withBillingInformation, bool withCategory)
        {
            if (!withBillingInformation)
            {
                return new datasetApps();
            }

            var windowsAccount = _userCtx?.WindowsAccount;
            if (string.IsNullOrEmpty(windowsAccount))
            {
                throw new InvalidOperationException("The ODB items can not be read without the Windows account of the user.");
            }

            var apps = _hda.GetODBAppsbyWindowsAccount(windowsAccount);
            if (apps == null)
            {
                return null;
            }

            foreach (var stripped in apps.Apps.Where(a => !a.IsAPP_BILLING_INFORMATIONNull() && a.APP_BILLING_INFORMATION.Length == 0).ToArray())
            {
                apps.Apps.RemoveAppsRow(stripped);
            }
            return apps;
        }

        #endregion

        #region Write

        /// <summary>
        /// Inserts the item into dbo.ODB_Apps; an item with the same GUID makes the insert fail.
        /// </summary>
        public void CreateItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType)
        {
            var columns = rowApp.Table.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToArray();
            var sql = "INSERT INTO " + TABLE_NAME + " (" + string.Join(", ", columns) + ") VALUES (" +
                      string.Join(", ", columns.Select(c => "@" + c)) + ")";

            var rowCount = Execute(sql, AddValues(rowApp, columns));
            WriteAction(rowApp, rowCount, writeAction, ActionTypes.Create, itemType);
        }

        /// <summary>
        /// Writes all values of the item onto the ODB item with its GUID. Without such an item
        /// (an item of a user who is not an Outlook-client user) nothing is written.
        /// </summary>
        public void UpdateItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType)
        {
            var keyColumn = rowApp.Table.Columns["APP_GUID"].ColumnName;
            var columns = rowApp.Table.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToArray();
            var sql = "UPDATE " + TABLE_NAME + " SET " +
                      string.Join(", ", columns.Where(c => c != keyColumn).Select(c => c + " = @" + c)) +
                      " WHERE " + keyColumn + " = @" + keyColumn;

            var rowCount = Execute(sql, AddValues(rowApp, columns));
            WriteAction(rowApp, rowCount, writeAction, ActionTypes.Update, itemType);
        }

        /// <summary>
        /// Deletes the ODB item with the GUID of the row. A row the client sent as deleted is
        /// read in its original version.
        /// </summary>
        public void DeleteItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType)
        {
            var appGuid = (Guid)rowApp["APP_GUID", VersionOf(rowApp)];

            var rowCount = Execute("DELETE FROM " + TABLE_NAME + " WHERE APP_GUID = @APP_GUID",
                command => command.Parameters.AddWithValue("@APP_GUID", appGuid));
            WriteAction(rowApp, rowCount, writeAction, ActionTypes.Delete, itemType);
        }

        /// <summary>
        /// The values of the row as parameters named like the columns. The account and the user
        /// the item belongs to are filled in from the context where the row lacks them, since
        /// odb_GetAppsByWindowsAccount finds the items by the account.
        /// </summary>
        private Action<SqlCommand> AddValues(datasetApps.AppsRow rowApp, string[] columns)
        {
            return command =>
            {
                foreach (var column in columns)
                {
                    var value = rowApp[column];
                    if (column == "ALL_WindowsAccount" && !string.IsNullOrEmpty(_userCtx?.WindowsAccount))
                    {
                        value = _userCtx.WindowsAccount;
                    }
                    else if (column == "ALL_UserGuid" && value == DBNull.Value)
                    {
                        value = (object)UserGuidOfContext() ?? DBNull.Value;
                    }

                    command.Parameters.AddWithValue("@" + column, value ?? DBNull.Value);
                }
            };
        }

        /// <summary>
        /// Queues the change for the Outlook client of the item's user when writeAction is set
        /// and an ODB item was written.
        /// </summary>
        private void WriteAction(datasetApps.AppsRow rowApp, int rowCount, bool writeAction, ActionTypes actionType, ItemType itemType)
        {
            if (!writeAction || rowCount == 0)
            {
                return;
            }

            var version = VersionOf(rowApp);
            var appGuid = (Guid)rowApp["APP_GUID", version];
            var userGuid = rowApp["ALL_UserGuid", version] as Guid? ?? UserGuidOfContext();
            if (userGuid == null)
            {
                throw new InvalidOperationException("The ODB action for item " + appGuid + " can not be queued without the user of the item.");
            }

            Execute("odb_InsertAction", command =>
            {
                command.CommandType = CommandType.StoredProcedure;
                command.Parameters.AddWithValue("@UserGuid", userGuid.Value);
                command.Parameters.AddWithValue("@AppGuid", appGuid);
                command.Parameters.AddWithValue("@ActionType", (int)actionType);
                command.Parameters.AddWithValue("@ItemType", (int)itemType);
            });

            _traceLog?.Verbose("ODB action " + actionType + " queued for item " + appGuid);
        }

        private static DataRowVersion VersionOf(DataRow row)
        {
            return row.RowState == DataRowState.Deleted ? DataRowVersion.Original : DataRowVersion.Default;
        }

        private Guid? UserGuidOfContext()
        {
            if (_userCtx?.User != null)
            {
                return _userCtx.User.UserGUID;
            }

            if (_userCtx?.UserSettings != null && !_userCtx.UserSettings.IsNull("UserGUID"))
            {
                return _userCtx.UserSettings.UserGUID;
            }

            return null;
        }

        private int Execute(string sql, Action<SqlCommand> addParameters)
        {
            using (var connection = new SqlConnection(_settings.ConnectionStringGarvilixServerDB))
            using (var command = new SqlCommand(sql, connection))
            {
                command.CommandTimeout = _settings.CommandTimeout;
                addParameters(command);
                connection.Open();
                return command.ExecuteNonQuery();
            }
        }

        #endregion

        #region User

        /// <summary>
        /// The Outlook client resolves no addresses; the address is the one the context holds.
        /// </summary>
        public string ResolveEmailAddress()
        {
            return ResolveEmailAddress(ref _userCtx);
        }

        public string ResolveEmailAddress(ref IUserSynchronizationContext userCtx)
        {
            return userCtx?.EMail;
        }

        /// <summary>
        /// The Outlook client works in the user's own profile: there are no mailbox permissions to
        /// grant, so there is no permission manager.
        /// </summary>
        public IEscPermissionManager GetPermissionmanager()
        {
            return null;
        }

        public IUserSynchronizationContext GetUserSynchronizationContext()
        {
            return _userCtx;
        }

        /// <summary>
        /// The items are written in the server's local time, as the HDA keeps them.
        /// </summary>
        public TimeZoneInfo GetUserTimeZone()
        {
            return TimeZoneInfo.Local;
        }

        public void Dispose()
        {
            _hda?.Dispose();
            _hda = null;
        }

        #endregion
    }
}
