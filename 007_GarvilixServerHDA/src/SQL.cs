/*
 * Implements the IHDA data-access layer over one SQL Server database. Init builds a connection
 * string and a SQLHelper. Every later call then either goes through that helper or opens its own
 * SqlConnection, fills a typed DataSet through a helper-built SqlDataAdapter and writes changes
 * back with the adapter's Update. The members cover schema checks, the single Ini row, users and
 * their client settings, Abos, the split rows in AbosSPs, the Apps, Mappings and History tables,
 * and two queue procedures. ESCompareApps and PSCompareApps compare a stored Apps snapshot with a
 * fresh one, record per-column differences in a DiffGram and turn them into ChangeLog rows. Init
 * must run before any other member; many write paths return early when ServerIsReadOnly is set,
 * while others such as UserCreate and HistoryAdd have no such check.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Text;

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Garvilix.Server.HDA;

namespace Garvilix.Server.HDA
{
    /// <summary>
    /// Each instance owns one SQLHelper and one connection string, both set by Init. After Dispose
    /// the helper field is null, so any member that goes through _sqldata fails from then on.
    /// </summary>
    public class SQL : IHDA, IDisposable
    {

        // !Fields

        private SQLHelper _sqldata;
        /// <summary>
        /// Configuration row handed to Init. It supplies the connection string, CommandTimeout and
        /// ServerIsReadOnly, plus the layout, absence, write-back and sync switches that the
        /// comparison and read methods consult.
        /// </summary>
        private ConfigData.ConfigRow _serverSettings;
        /// <summary>
        /// Connection string built in Init with a per-instance application name. Every method that
        /// opens its own SqlConnection uses it, so those connections share one pool that is
        /// separate from other instances of this class.
        /// </summary>
        private string _strCon;

        /// <summary>
        /// Logger passed in through Init and used for timings, warnings and errors. It stays null
        /// until Init has run, so logging members fail if called earlier.
        /// </summary>
        private ITraceLog _traceLog;
        // !Constructors

        public SQL()
        {
        }

        /// <summary>
        /// Must run before any other member: it stores the settings and logger and creates
        /// _sqldata. The logger is taken by ref but only read. The return value is false on every
        /// normal exit; an invalid stored connection string makes SqlConnectionStringBuilder throw
        /// here instead.
        /// </summary>
        public bool Init(ref ITraceLog _traceLog, ConfigData.ConfigRow configRow)
        {

            _serverSettings = configRow;
            this._traceLog = _traceLog;
                       
            // build the connectionstring from builder
            var cb = new SqlConnectionStringBuilder(_serverSettings.ConnectionStringGarvilixServerDB);
            // Appending a fresh GUID makes the application name, and with it the whole connection
            // string, unique per instance; for example "Svc" becomes "Svc_" followed by a new
            // GUID. ADO.NET pools connections per exact string, so each instance gets its own pool
            // and its sessions can be told apart on the server.
            cb.ApplicationName = cb.ApplicationName + "_" + Guid.NewGuid().ToString();
            _strCon = cb.ToString();

            // The helper receives the same string and the configured CommandTimeout. Queries sent
            // through _sqldata rely on the helper for their timeout, while the SqlCommand objects
            // created directly in this class set their own where they need one.
            _sqldata = new SQLHelper(_strCon, _serverSettings.CommandTimeout);

            return false;
        }

        /// <summary>
        /// Standard dispose pattern: release the helper, then tell the garbage collector that the
        /// finalizer need not run for this object.
        /// </summary>
        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
        protected void Dispose(bool disposing)
        {
            // Only the managed helper is released. With disposing false nothing happens, and the
            // finalizer of this class never calls this method anyway.
            if (disposing)
            {
                // Free other state (managed objects).
                if (_sqldata != null)
                {
                    _sqldata.Dispose();
                }

                // Clearing the field makes a second Dispose a no-op. It also lets GetDbBuild
                // report the disposed state through its own exception instead of a
                // NullReferenceException.
                _sqldata = null;
            }
        }

        // !Public Methods


        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Check if we have a Server and matching Schemaversion
        /// </summary>
        /// -----------------------------------------------------------------------------

        public bool ServerAvailable()
        {
            // The result of ConnectionValid is not inspected here. Only an exception from it or
            // from CheckDbVersion stops this method, so a true result means neither call threw.
            _sqldata.ConnectionValid();
            CheckDbVersion();
            return true;
        }

        /// <summary>
        /// Compares the text returned by all_GetDBBuild with SQLConstants.C_EXPECTED_DB_BUILD using
        /// exact, case-sensitive string equality. Any difference, including extra whitespace,
        /// throws an ApplicationException and so stops the caller.
        /// </summary>
        void CheckDbVersion()
        {
            string dBSchemaVersion = GetDbBuild();

            if ((dBSchemaVersion ?? "") != SQLConstants.C_EXPECTED_DB_BUILD)
            {
                var ae = new System.ApplicationException("Garvilix quits, because Garvilix database does not have the required version");
                ae.HelpLink = "http://community.product.example/forums/thread/146.aspx";
                // Both build values travel in the exception's Data dictionary, so a handler can
                // log the current and the required build without parsing the message text.
                ae.Data["CurrentBuild"] = dBSchemaVersion;
                ae.Data["RequiredBuild"] = SQLConstants.C_EXPECTED_DB_BUILD;
                throw ae;
            }
        }

        /// <summary>
        /// Empty finalizer. Dispose suppresses it, and it releases nothing on its own.
        /// </summary>
        ~SQL()
        {
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Checks the version of the Garvilix SQL DB
        /// </summary>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        string GetDbBuild()
        {
            // Explicit guard, so a call after Dispose or before Init fails with a readable message
            // instead of a NullReferenceException.
            if (_sqldata == null)
            {
                throw new System.Exception("_sqldata is nothing");
            }
            // The scalar is turned into text with ToString. If the helper hands back DBNull, the
            // text is empty, which then fails the version comparison in CheckDbVersion.
            return _sqldata.ExecuteScalar("all_GetDBBuild", CommandType.StoredProcedure).ToString();
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Returns the version of HistoryDB
        /// </summary>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public string GetHdbVersion()
        {
            // Same pattern as GetDbBuild but without the null guard. The value is returned as text
            // and is not compared with anything here.
            return _sqldata.ExecuteScalar("all_GetHDBVersion", CommandType.StoredProcedure).ToString();
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Checks if the SQL DB got the required schema extensions for the fastlane sync
        /// </summary>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public bool HasFastLaneExtensions()
        {
            try
            {
                // The T-SQL returns 1 when dbo.Ini has a FastLaneLastCheck column and 0 otherwise,
                // and Convert.ToBoolean turns 1 into true and 0 into false.
                bool hasFastLaneExtensions = Convert.ToBoolean(_sqldata.GetScalar("if not exists(select * from sys.columns where Name = N'FastLaneLastCheck' and Object_ID = Object_ID(N'dbo.Ini')) select 0 " +
                                                                " else " +
                                                                " select 1"));
                return hasFastLaneExtensions;
            }
            catch (Exception)
            {
                // Any failure, for example no connection or no permission to read sys.columns, is
                // reported as "no extensions" rather than thrown, so callers cannot tell an error
                // from a missing column.
                return false;
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Checks if the SQL DB contains the ClientHostName extensions of the ODB actions
        /// </summary>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public bool HasCaldarexExtensions()
        {
            try
            {
                // First check: the ClientHostName column exists on dbo.ODB_ActionsDone.
                bool hasClientHostName = Convert.ToBoolean(_sqldata.GetScalar("if not exists(select * from sys.columns where Name = N'ClientHostName' and Object_ID = Object_ID(N'dbo.ODB_ActionsDone')) select 0 " +
                                                                " else " +
                                                                " select 1"));
                // Second check, evaluated only when the first one passed because &&
                // short-circuits: some routine in the database declares a parameter named
                // @ClientHostName. The query is not tied to one procedure, so any routine with
                // that parameter name satisfies it. Both checks must return 1 for a true result.
                if (hasClientHostName && Convert.ToBoolean(_sqldata.GetScalar("if not exists(select p.SPECIFIC_NAME FROM INFORMATION_SCHEMA.PARAMETERS p WHERE p.PARAMETER_NAME = '@ClientHostName') select 0" +
                                                                " else" +
                                                                " select 1")))
                    return true;
                else
                    return false;
            }
            catch (Exception)
            {
                // As in HasFastLaneExtensions, every exception is swallowed and read as
                // "extensions missing".
                return false;
            }
        }


        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Fills the empty history 
        /// </summary>
        /// <returns></returns>
        /// <remarks>Called in histMaintenance</remarks>
        /// -----------------------------------------------------------------------------
        public void FillEmptyHistory()
        {
            // Back-fills History rows whose ProjectName or AssnGUID is null from the matching Abos
            // row, in two separate batches that are each timed and logged. A History row with a
            // null ProjectName whose Abo has the ProjectName "P" ends up with "P". Rows whose Abo
            // is missing, or whose Abo value is also null, stay null, because the where clause
            // drops them.
            Stopwatch sw = System.Diagnostics.Stopwatch.StartNew();
            // Each batch stages AboGUID and ProjectName pairs in #EmptyHistoryTempTable, updates
            // History through a join on AboGuid and drops the table. The DROP frees the temp table
            // name for the second batch in case both run on the same session.
            _sqldata.ExecuteNonQuery(@"SELECT Abos.AboGUID, Abos.ProjectName INTO #EmptyHistoryTempTable from History left join Abos on Abos.AboGUID = History.AboGuid where History.ProjectName is null and Abos.ProjectName is not null " +
                " UPDATE History SET ProjectName = t.ProjectName FROM History h join #EmptyHistoryTempTable t on h.AboGuid = t.AboGUID; DROP TABLE #EmptyHistoryTempTable", CommandType.Text);
            sw.Stop();
            _traceLog.Information(String.Format("Execution time of queryFillEmptyHistoryProjectNames {0}ms", sw.ElapsedMilliseconds));

            sw = System.Diagnostics.Stopwatch.StartNew();
            // Same three steps for AssnGUID; the staging table now carries Abos.AssnGUID in place
            // of ProjectName.
            _sqldata.ExecuteNonQuery(@"SELECT Abos.AboGUID, Abos.AssnGUID INTO #EmptyHistoryTempTable from History left join Abos on Abos.AboGUID = History.AboGuid where History.AssnGUID is null and Abos.AssnGUID is not null " +
                " UPDATE History SET AssnGuid = t.AssnGUID FROM History h join #EmptyHistoryTempTable t on h.AboGuid = t.AboGUID; DROP TABLE #EmptyHistoryTempTable", CommandType.Text);

            sw.Stop();
            _traceLog.Information(String.Format("Execution time of queryFillEmptyHistoryAssnGuid {0}ms", sw.ElapsedMilliseconds));
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read Ini values for maintenance in HDA-SQL-Wrapper
        /// </summary>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public bool IsMaintenanceDue()
        {
            // Loads the single Ini row with IniID 1. If that row is missing, indexing Ini[0] below
            // throws instead of returning a result.
            datasetIni dtsIni = new datasetIni();

            IniRead(ref dtsIni);

            // Maintenance is due once 24 hours have passed since MaintenanceLastRun, compared in
            // local time. A last run at 08:00 becomes due at 08:00 the next day, not at midnight.
            if (dtsIni.Ini[0].MaintenanceLastRun.AddHours(24.0d) <= DateAndTime.Now) // 24 heures
            {
                return true;
            }

            return false;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Do the maintenance job with stored procedure 
        /// </summary>
        /// -----------------------------------------------------------------------------

        public void DoMaintenance()
        {
            // Runs the all_maintenance procedure through the helper. There is no read-only check
            // here, so whoever calls it decides whether it may run.
            _sqldata.ExecuteNonQuery("all_maintenance", CommandType.StoredProcedure);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Set the MaintenanceLastRun to the current time
        /// </summary>
        /// -----------------------------------------------------------------------------
        public void SetMaintenanceExecTimeAndLastRunToMidNight()
        {
            // Read-modify-write of the Ini row: IniRead loads it, the timestamp changes in memory,
            // and IniUpdate writes only that modified row back.
            datasetIni dtsIni = new datasetIni();

            IniRead(ref dtsIni);

            datasetIni.IniRow driIni;
            driIni = dtsIni.Ini[0];

            // Stores the current local time, not a midnight value, so IsMaintenanceDue becomes
            // true again 24 hours after this call.
            driIni.MaintenanceLastRun = DateAndTime.Now;

            // In read-only mode IniUpdate does nothing. The new timestamp then stays in memory
            // only, and maintenance keeps being reported as due.
            IniUpdate(ref dtsIni);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read all records from IniAll-Table
        /// </summary>
        /// <param name="dtsIni"></param>
        /// -----------------------------------------------------------------------------
        void IniRead(ref datasetIni dtsIni)
        {
            // Read

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                // The connection is opened before Fill and stays open for the whole call, so the
                // adapter does not open and close it on its own.
                cnn.Open();
                // A using variable cannot be passed by ref in C#, so a copy of the reference is
                // handed to GetDataAdapter. Both point to the same open connection, which the
                // using block closes.
                SqlConnection refCnn = cnn;
                // Only the row with IniID 1 is requested, and Fill puts it into the dataset's
                // "Ini" table.
                using (SqlDataAdapter sqlAdapIni = _sqldata.GetDataAdapter("SELECT * FROM Ini WHERE IniID=1", ref refCnn))
                {
                    sqlAdapIni.Fill(dtsIni, "Ini");
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Update all records in IniAll-Table according to the given datarow
        /// </summary>
        /// <param name="dtsIni"></param>
        /// -----------------------------------------------------------------------------
        void IniUpdate(ref datasetIni dtsIni)
        {
            // In read-only mode nothing is written and the dataset keeps its pending changes.
            // Otherwise the adapter is built on the same SELECT, this time with the extra true
            // flag that every Update path in this class passes.
            if (!(_serverSettings.ServerIsReadOnly))
            {
                // Update

                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    using (SqlDataAdapter sqlAdapIni = _sqldata.GetDataAdapter("SELECT * FROM Ini WHERE IniID=1", ref refCnn, true))
                    {
                        // Update sends statements only for rows whose RowState is not Unchanged,
                        // so an untouched dataset causes no SQL at all.
                        sqlAdapIni.Update(dtsIni, "Ini");
                    }
                }
            }
        }


        public void SetIniFastLaneLastCheck(DateTime timeStamp)
        {
            try
            {
                // The database clock, through GETDATE(), supplies the stored value; the timeStamp
                // argument does not reach the SQL. The update targets IniID 1 only.
                _sqldata.ExecuteNonQuery("update Ini Set FastLaneLastCheck=GETDATE() where IniID=1", CommandType.Text);               
            }
            catch (Exception ex)
            {
                // Wraps any failure with a fixed message and keeps the original as InnerException.
                throw new Exception("Error setting FastLaneLastCheck value in Database", ex);
            }
        }

        public DateTime GetIniFastLaneLastCheck()
        {
            try
            {
                // When the column holds no value yet, the method returns a time 24 hours before
                // now: called at 10:00, it returns 10:00 of the previous day, so the caller looks
                // back one day.
                var obj = _sqldata.GetScalar("select FastLaneLastCheck from Ini where IniID=1");
                if (obj == DBNull.Value) return DateTime.Now.AddHours(-24);                
                return Convert.ToDateTime(obj);
            }
            catch (Exception ex)
            {
                throw new Exception("Error getting FastLaneLastCheck value in Database", ex);
            }
        }

        /// -----------------------------------------------------------------------------

        public string GetConnectionStringGarvilixServerDB()
        {
            try
            {
                // Returns the configured string exactly as given. It does not include the
                // per-instance application name that Init adds to _strCon.
                return this._serverSettings.ConnectionStringGarvilixServerDB;
            }
            catch (Exception e)
            {
                // Any exception while reading the setting is logged and turned into a null result
                // instead of being thrown.
                _traceLog.Error(e, "ConnectionString not available.");
                return null;
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Insert a new user into Users tables and return guid for new user
        /// </summary>
        /// <param name="windowsAccount"></param>
        /// <param name="resEUid"></param>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public Guid UserCreate(string windowsAccount, int resEUid, string resourceName = "")
        {
            // Inserts one Users row and returns its new GUID. There is no ServerIsReadOnly check
            // on this path, so it writes even in read-only mode.
            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                // Selecting by Guid.Empty gives the adapter the Users layout and, as long as no
                // user has that GUID, an empty table to add the new row to.
                SqlDataAdapter daUsers = _sqldata.GetDataAdapter(string.Format("SELECT * FROM Users WHERE UserGUID='{0}'", Guid.Empty.ToString()), ref refCnn, true);
                try
                {
                    datasetUsers dtsUsers = new datasetUsers();
                    daUsers.Fill(dtsUsers, "Users");
                    datasetUsers.UsersRow drUser = dtsUsers.Users.NewUsersRow();
                    // The GUID is generated here and not by the database, so the value returned
                    // below is known before Update runs.
                    drUser.UserGUID = Guid.NewGuid();
                    // resourceName defaults to an empty string, so Username is never null for rows
                    // created here.
                    drUser.Username = resourceName;
                    drUser.WindowsAccount = windowsAccount;
                    drUser.RESUID = resEUid;
                    // ADGUID is set to an empty string rather than left null.
                    drUser.ADGUID = "";
                    dtsUsers.Users.AddUsersRow(drUser);
                    // Update inserts the single Added row. If the insert is rejected the exception
                    // propagates and no GUID is returned.
                    daUsers.Update(dtsUsers, "Users");
                    return drUser.UserGUID;
                }
                finally
                {
                    // The adapter is disposed on every exit, including when Fill or Update throws.
                    if (daUsers != null)
                        daUsers.Dispose();
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read the guid of an user from a given windowsAccount
        /// </summary>
        /// <param name="windowsAccount"></param>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public Guid UserGuidRead(string windowsAccount)
        {
            // Expects the procedure's first result table to hold zero or one row. One row returns
            // its UserGUID, zero rows return Guid.Empty, and two or more throw with the account in
            // the message.
            DataTable dtUser = _sqldata.GetDataSet( "all_GetUserGUID", CommandType.StoredProcedure, "@windowsAccount", windowsAccount ).Tables[0];

            int rowsCount = dtUser.Rows.Count;
            if (rowsCount == 1)
            {
                // Direct unboxing: a DBNull UserGUID in the single row throws
                // InvalidCastException.
                return (Guid)dtUser.Rows[0]["UserGUID"];
            }

            if (rowsCount == 0)
            {
                return Guid.Empty;
            }

            throw new Exception("Multiple UserGuids found for WindowsAccount: " + windowsAccount);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read user by windowsaccount
        /// </summary>
        /// <param name="windowsAccount"></param>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public datasetUsers UserRead(string windowsAccount)
        {
            Guid userGuid;
            // An unknown account yields Guid.Empty. The GUID overload then returns a dataset whose
            // Users table is normally empty, not null.
            userGuid = UserGuidRead(windowsAccount);
            return UserRead(userGuid);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read user info by giving UserGuid
        /// </summary>
        /// <param name="userGuid"></param>
        /// -----------------------------------------------------------------------------
        public datasetUsers UserRead(Guid userGuid)
        {
            datasetUsers dtsUsers = new datasetUsers();

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                // Returns a dataset whose Users table holds zero or one row for the given GUID. An
                // unknown GUID gives an empty table rather than an exception.
                using (SqlDataAdapter sqlAdapUsers = _sqldata.GetDataAdapter(string.Format("SELECT * FROM Users WHERE UserGUID='{0}'", userGuid.ToString()), ref refCnn))
                {
                    sqlAdapUsers.Fill(dtsUsers, "Users");
                }
            }

            return dtsUsers;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read all users
        /// </summary>
        /// -----------------------------------------------------------------------------
        public datasetUsers UsersRead()
        {
            datasetUsers dtsUsers = new datasetUsers();

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                // Every user except the one with the fixed GUID that UserSettingsRead(string) uses
                // for the "NT Authority\Everyone" account, sorted by WindowsAccount.
                using (SqlDataAdapter sqlAdapUsers = _sqldata.GetDataAdapter("SELECT * FROM Users WHERE UserGUID <> '69DD6757-30DC-4955-8BA4-2D649B814BEA' ORDER BY WindowsAccount", ref refCnn))
                {
                    sqlAdapUsers.Fill(dtsUsers, "Users");
                }
            }

            return dtsUsers;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read duplicated users
        /// </summary>
        /// -----------------------------------------------------------------------------
        public datasetUsers DuplicatedUsersWithoutEmailAddressRead()
        {
            datasetUsers dtsUsers = new datasetUsers();

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                // The inner query takes the UserGUIDs from UserClientSettings whose WindowsAccount
                // occurs more than once in that table and whose EMailAddress is null. The outer
                // query numbers the matching Users rows per WindowsAccount and keeps number 1, so
                // each account appears once. For example, an account with three settings rows, two
                // without an e-mail address, gives one Users row. The ORDER BY uses the partition
                // column itself, so which of the duplicates is kept is not determined.
                using (SqlDataAdapter sqlAdapUsers = _sqldata.GetDataAdapter(
                    @"select * from (" +
                        "select *, row_number() over (PARTITION by windowsaccount order by windowsaccount) as RowNumber  "+
                        "from Users where UserGUID in ("+
		                    "SELECT        UserGUID "+
                            "FROM            UserClientSettings "+
                            "WHERE        (WindowsAccount IN "+
                                                        "(SELECT        WindowsAccount "+
                                                          "FROM            UserClientSettings AS UserClientSettings_1 "+
                                                          "GROUP BY WindowsAccount "+
                                                          "HAVING         (COUNT(*) > 1))) AND (EMailAddress IS NULL))" +
                        ") as t where t.RowNumber = 1", ref refCnn))
                {
                    sqlAdapUsers.Fill(dtsUsers, "Users");
                }
            }

            return dtsUsers;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Update user
        /// </summary>
        /// <param name="dtsUsers"></param>
        /// -----------------------------------------------------------------------------
        void IHDA.UpdateUsers(datasetUsers dtsUsers)
        {
            // In read-only mode nothing is written and AcceptChanges is skipped too, so the rows
            // keep their pending changes for a later call.
            if (!(_serverSettings.ServerIsReadOnly))
            {
                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    // SQL-Server complains if any further fields are updated
                    // This is a problem, because we have several applications using the API, which can't read all fields
                    // Normally the code should have used column names, but we don't have this control
                    using (SqlDataAdapter sqlAdapUsers = _sqldata.GetDataAdapter("SELECT UserGUID, Username, ADGUID, WindowsAccount, RESUID FROM Users", ref refCnn, true))
                    {
                        // This prevents a System.ArgumentException "Missing column ..."
                        sqlAdapUsers.TableMappings.Clear();
                        // Only the columns named in the SELECT above belong to the adapter's
                        // source table; the write covers the rows of dtsUsers.Users that have
                        // changes.
                        sqlAdapUsers.Update(dtsUsers.Users);
                    }
                }
                // Runs after the connection has been closed and marks every row in the whole
                // dataset Unchanged, so calling this method again sends nothing for these rows.
                dtsUsers.AcceptChanges();
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Update User
        /// </summary>
        /// <param name="dtsUsers"></param>
        /// -----------------------------------------------------------------------------
        public void UserUpdate(datasetUsers dtsUsers)
        {
            ((IHDA)this).UpdateUsers(dtsUsers);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Delete from user
        /// </summary>
        /// <param name="userGuid"></param>
        /// -----------------------------------------------------------------------------
        public void UserDelete(string userGuid)
        {
            // Deletes by parameter. A null userGuid is sent as DBNull, and because UserGUID = NULL
            // is never true in SQL, nothing is deleted in that case.
            if (!(_serverSettings.ServerIsReadOnly))
            {
                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    using (SqlCommand command = new SqlCommand("DELETE FROM Users WHERE UserGUID=@UserGuid", cnn))
                    {
                        command.Parameters.AddWithValue("@UserGuid", (object)userGuid ?? DBNull.Value);
                        // The command is created outside the helper, so the configured timeout is
                        // copied onto it explicitly.
                        command.CommandTimeout = _serverSettings.CommandTimeout;
                        // The affected row count is not used, so a GUID without a match is a
                        // silent no-op.
                        command.ExecuteNonQuery();
                    }
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Retrieve total number of user settings
        /// </summary>
        /// -----------------------------------------------------------------------------
        public int UserSettingsCount()
        {
            // COUNT(*) over all UserClientSettings rows, converted to int with
            // Conversions.ToInteger.
            return Conversions.ToInteger(_sqldata.ExecuteScalar("SELECT COUNT(*) FROM UserClientSettings"));
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read user settings for an user
        /// </summary>
        /// <param name="userGuid"></param>
        /// -----------------------------------------------------------------------------
        public ClientConfiguration.ClientConfigurationRow UserSettingsRead(Guid userGuid)
        {
            try
            {
                // Returns the settings row for the user. If no settings row exists, one is created
                // in memory with defaults. That row is only added to the local dataset and nothing
                // is written here, so it reaches the database only if a caller saves it.
                _traceLog.Verbose(String.Format("Read settings of user with ID '{0}'", userGuid));

                ClientConfiguration  dtsUserSettings = new ClientConfiguration();
                // The typed dataset is passed to the helper as a plain DataSet by ref, so the
                // helper fills it in place. dtsUserSettings sees the rows because both variables
                // refer to the same object.
                DataSet argUserSettings = dtsUserSettings;

                _sqldata.GetDataSet("all_GetUserSettings", CommandType.StoredProcedure, "@userguid", userGuid, ref argUserSettings );

                // Only the row count of the first table decides whether defaults have to be
                // created. With two or more rows, the first one is used further down.
                var nbRow = dtsUserSettings.Tables[0].Rows.Count;

                if (nbRow == 0)
                {
                    // no settings for this user, we create an entry

                    // Find user
                    var resultUsers = UserRead(userGuid);
                    // Zero Users rows throws, one row supplies the WindowsAccount, and more than
                    // one row throws.
                    var nb= resultUsers.Users.Rows.Count;
                    if (nb == 0)
                    {
                        throw new ApplicationException($"User with userGuid {userGuid} does not exist");
                    }
                    else if (nb == 1)
                    {
                        string windowsAccount = resultUsers.Users[0].WindowsAccount;

                        // The new row receives its key and account first. UserSettingsValidate
                        // then fills every other default before AddClientConfigurationRow, so the
                        // row enters the table already complete.
                        var newRow = dtsUserSettings._ClientConfiguration.NewClientConfigurationRow();
                        newRow.UserGUID = userGuid;
                        newRow.WindowsAccount = windowsAccount;
                        UserSettingsValidate(newRow);
                        dtsUserSettings._ClientConfiguration.AddClientConfigurationRow(newRow);
                    }
                    else
                    {
                        throw new ApplicationException("Multiple UserSettings found for userGuid: " + userGuid.ToString());
                    }
                }

                var config = dtsUserSettings._ClientConfiguration;
                var dr = config[0];

                // Validation runs again on the first row. A row loaded from the database therefore
                // gets defaults for its null columns too, and becomes Modified in the dataset
                // whenever at least one value is set.
                UserSettingsValidate(dr);
                return dtsUserSettings._ClientConfiguration[0];
            }
            catch (Exception ex)
            {
                // Every failure, including the ApplicationExceptions thrown above, is rewrapped
                // with the same fixed message, so callers find the specific reason only in
                // InnerException.
                throw new Exception("Cannot read user settings from Garvilix database", ex);
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read user settings for an user
        /// </summary>
        /// <param name="windowsAccount"></param>
        /// -----------------------------------------------------------------------------
        public ClientConfiguration UserSettingsRead(string windowsAccount)
        {
            Guid userGuid;

            // The literal account "NT Authority\Everyone" is mapped to a fixed GUID instead of a
            // Users lookup. It is the same GUID that UsersRead leaves out.
            if ((windowsAccount ?? "") == "NT Authority\\Everyone")
            {
                userGuid = new Guid("69DD6757-30DC-4955-8BA4-2D649B814BEA");
            }
            else
            {
                userGuid = UserGuidRead(windowsAccount);
            }

            // An unknown account ends with a null result rather than an exception.
            if (!userGuid.Equals(Guid.Empty))
            {
                // The returned row belongs to the ClientConfiguration dataset created by the GUID
                // overload, so casting its Table.DataSet gives the caller the whole dataset.
                return (ClientConfiguration)UserSettingsRead(userGuid).Table.DataSet;
            }

            return null;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Retrieve all user settings
        /// </summary>
        /// -----------------------------------------------------------------------------
        public ClientConfiguration UserSettingsRead()
        {
            try
            {
                // Loads every UserClientSettings row into the ClientConfiguration table and fills
                // defaults into each one. The validated rows may become Modified in memory, but
                // nothing is written back here.
                ClientConfiguration dtsUserSettings = new ClientConfiguration();
                DataSet argUserSettings = dtsUserSettings;
                _sqldata.GetDataSet("SELECT * FROM UserClientSettings", CommandType.Text, ref argUserSettings, "ClientConfiguration");
                foreach (ClientConfiguration.ClientConfigurationRow config in dtsUserSettings._ClientConfiguration)
                {
                    UserSettingsValidate(config);
                }
                return dtsUserSettings;
            }
            catch (Exception ex)
            {
                // The second argument is a constant tag string, the same on every call, so this
                // log entry can be found by its text. After logging, the method returns null.
                _traceLog.Error(ex, "{865D00A8-8FF6-4951-A8E8-2C303C320E93}");
                return null;
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Update sql table using the given datarow
        /// </summary>
        /// <param name="rowUserSettings"></param>
        /// <remarks>
        ///     Ignores update in readonly mode
        /// </remarks>
        /// -----------------------------------------------------------------------------
        public void UserSettingsUpdate(ClientConfiguration.ClientConfigurationRow rowUserSettings)
        {
            // A null row or read-only mode returns before anything is read or written.
            if (rowUserSettings is null || _serverSettings.ServerIsReadOnly)
            {
                return;
            }

            try
            {
                // A deleted row's current values cannot be read, so the length test applies only
                // to rows that are not Deleted. A PermissionGrantFailedReason of 1500 characters
                // is cut to its first 1024 before saving.
                bool isLastChangePossibleTooLong = rowUserSettings.RowState != DataRowState.Deleted && !rowUserSettings.IsPermissionGrantFailedReasonNull() && rowUserSettings.PermissionGrantFailedReason.Length > 1024;
                if (isLastChangePossibleTooLong)
                {
                    rowUserSettings.PermissionGrantFailedReason = rowUserSettings.PermissionGrantFailedReason.Substring(0, 1024);
                }

                // Only this one row is passed to Update, so other pending rows of the same table
                // are not written by this call.
                DataRow[] rows = new DataRow[] { rowUserSettings };

                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    using (SqlDataAdapter sqlAdapUserSettings = _sqldata.GetDataAdapter("SELECT * FROM UserClientSettings", ref refCnn, true))
                    {
                        sqlAdapUserSettings.TableMappings.Clear();
                        // Maps the dataset table ClientConfiguration onto the source table
                        // UserClientSettings, so the adapter links the row's table to the database
                        // table.
                        sqlAdapUserSettings.TableMappings.Add("ClientConfiguration", "UserClientSettings");
                        sqlAdapUserSettings.Update(rows);
                    }
                }
            }
            catch (Exception ex)
            {
                // Any failure, including a concurrency violation, is replaced by an exception
                // whose message names the account and the operation, with the original kept as
                // InnerException.
                throw CreateUserSettingsUpdateException(rowUserSettings, ex);
            }
        }

        public void UserSettingsUpdate2(ClientConfiguration.ClientConfigurationRow rowUserSettings)
        {
            // Unlike UserSettingsUpdate, this path first reloads the stored row for the user and
            // lays the incoming non-null values over it before writing.
            if (!_serverSettings.ServerIsReadOnly)
            {
                string sqlCommand = String.Format( "SELECT * FROM UserClientSettings WHERE UserGUID='{0}'", rowUserSettings.UserGUID.ToString());

                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    using (SqlDataAdapter sqlAdapUserSettings = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                    {
                        sqlAdapUserSettings.TableMappings.Clear();
                        // The mapping runs the other way here: the source UserClientSettings is
                        // filled into, and updated from, the dataset table ClientConfiguration.
                        sqlAdapUserSettings.TableMappings.Add("UserClientSettings", "ClientConfiguration");

                        ClientConfiguration dtsUserSettings = new ClientConfiguration();
                        sqlAdapUserSettings.Fill(dtsUserSettings, "UserClientSettings");

                            // If no row is stored for the GUID, indexing [0] throws
                            // IndexOutOfRangeException; this method never creates rows.
                            ClientConfiguration.ClientConfigurationRow dr = dtsUserSettings._ClientConfiguration[0];                            
                            // Defaults are filled into the stored row before the incoming values
                            // are laid over it.
                            UserSettingsValidate(dr);

                            // iterate through all fields
                            for (int i = 0, loopTo = rowUserSettings.ItemArray.Length - 1; i <= loopTo; i++)
                            {
                            // a field that is NULL is skipped, otherwise we accept the new value
                            if (!Information.IsDBNull(rowUserSettings[i]))
                                {
                                    // Columns are matched by position, so both rows must come from
                                    // tables with the same column order. A DBNull incoming value
                                    // keeps the stored one, so this path cannot set a column back
                                    // to null. For example, an incoming LogLevel 2 with a DBNull
                                    // ProxyURL writes LogLevel 2 and keeps the stored ProxyURL.
                                    dr[i] = rowUserSettings[i];
                                }
                            }

                            // Update writes the reloaded row, now Modified, back to
                            // UserClientSettings.
                            sqlAdapUserSettings.Update(dtsUserSettings, "UserClientSettings");
                    }
                }
            }

        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Creates the exception for UserSettingsUpdate method, which explains better what happened,
        ///     because the user settings row object has no meaningful ToString implementation.
        /// </summary>
        /// <param name="rowUserSettings">can be save or deleted</param>
        private Exception CreateUserSettingsUpdateException(ClientConfiguration.ClientConfigurationRow rowUserSettings, Exception innerException)
        {
            var operation = "save";
            // A deleted row is reported as a failed "delete"; every other row state is reported as
            // "save".
            if (rowUserSettings.RowState == DataRowState.Deleted)
            {
                operation = "delete";
            }

            var sb = new StringBuilder();

            sb.AppendFormat("Cannot {0} in Garvilix database the settings of the user with the Windows account '{1}'.", operation, rowUserSettings.WindowsAccount);
            // A concurrency failure adds a line saying that another application changed or deleted
            // the user at the same time.
            if (innerException is DBConcurrencyException)
            {
                sb.AppendLine();
                sb.Append("The user was concurrently either updated or deleted by other application.");
            }
            sb.AppendLine();
            sb.Append("If this event occurred during the synchronisation of the user than Garvilix Server will stop the sychronisation.");

            // The built message wraps the original exception, so the database error stays
            // available as InnerException.
            var newException = new Exception(sb.ToString(), innerException);
            return newException;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Delete from user settings
        /// </summary>
        /// <param name="userGuid"></param>
        /// <remarks>
        ///     Ignores delete in readonly mode
        /// </remarks>
        /// -----------------------------------------------------------------------------
        public void UserSettingsDelete(string userGuid)
        {
            // Same pattern as UserDelete: in read-only mode nothing happens, and a null GUID is
            // sent as DBNull and matches no row.
            if (!(_serverSettings.ServerIsReadOnly))
            {
                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    using (SqlCommand command = new SqlCommand("DELETE FROM UserClientSettings WHERE UserGUID=@UserGuid", cnn))
                    {
                        command.Parameters.AddWithValue("@UserGuid", (object)userGuid ?? DBNull.Value);
                        command.CommandTimeout = _serverSettings.CommandTimeout;
                        command.ExecuteNonQuery();
                    }
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Set the default userSettings if not set in the table
        /// </summary>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public void UserSettingsValidate(ClientConfiguration.ClientConfigurationRow userSettings)
        {
            // Fills defaults into every listed column that is null and leaves values that are
            // already set alone, so repeated calls give the same result. SendChangesToServer is
            // the exception and is overwritten on every call.
            bool writeBack = true;

            if (userSettings.IsNull("SetByLocalUserProfileGuid"))
            {
                // The default for SetByLocalUserProfileGuid is a fixed GUID.
                userSettings.SetByLocalUserProfileGuid = new Guid("4ceae5ad-c6e6-4711-9e95-3bc6673f7d4c");
            }

            if (userSettings.IsNull("WebServiceURL"))
            {
                userSettings.WebServiceURL = "";
            }

            if (userSettings.IsNull("LastSyncDate"))
            {
                userSettings.LastSyncDate = Constants.C_DEFAULT_LastSyncDate;
            }
            if (userSettings.IsNull("SplitAbos"))
            {
                userSettings.SplitAbos = false;
            }

            if (userSettings.IsNull("SplitAssignments"))
            {
                userSettings.SplitAssignments = true;
            }

            if (userSettings.IsNull("SyncIntervall"))
            {
                // Defaults are stored as plain numbers without unit conversion: SyncIntervall
                // 360000, PollingTimerSeconds 30, RegTimerSeconds 10 and PollingMinutes 20.
                userSettings.SyncIntervall = 360000;
            }

            if (userSettings.IsNull("PollingTimerSeconds"))
            {
                userSettings.PollingTimerSeconds = 30;
            }

            if (userSettings.IsNull("RegTimerSeconds"))
            {
                userSettings.RegTimerSeconds = 10;
            }

            if (userSettings.IsNull("PollingMinutes"))
            {
                userSettings.PollingMinutes = 20;
            }

            if (userSettings.IsNull("LogLevel"))
            {
                userSettings.LogLevel = 0;
            }

            // Some columns are checked with the typed IsXNull helpers and others by column name;
            // both test the same row for DBNull.
            if (userSettings.IsLastUpdateVersionNull())
            {
                userSettings.LastUpdateVersion = "0.0";
            }

            if (userSettings.IsProxyURLNull())
            {
                userSettings.ProxyURL = "";
            }

            if (userSettings.IsNull("UseIESettings"))
            {
                userSettings.UseIESettings = true;
            }

            if (userSettings.IsNull("UseProxy"))
            {
                userSettings.UseProxy = false;
            }

            if (userSettings.IsNull("ShowAllSubscriptions"))
            {
                userSettings.ShowAllSubscriptions = true;
            }

            if (userSettings.IsNull("DayTolerance"))
            {
                // DayTolerance defaults to 30, AutoLinkDays to 90 and AutoUnlinkDays to 10.
                userSettings.DayTolerance = 30;

            }

            if (userSettings.IsNull("SplitMyTasks"))
            {
                userSettings.SplitMyTasks = true;

            }

            if (userSettings.IsNull("SplitOtherTasks"))
            {
                userSettings.SplitOtherTasks = false;

            }

            if (userSettings.IsNull("SplitMyTasksEnforced"))
            {
                userSettings.SplitMyTasksEnforced = false;

            }

            if (userSettings.IsNull("SplitOtherTasksEnforced"))
            {
                userSettings.SplitOtherTasksEnforced = false;

            }


            if (userSettings.IsNull("AutoLinkMyTasks"))
            {
                userSettings.AutoLinkMyTasks = true;
            }


            if (userSettings.IsNull("AutoLinkDays"))
            {
                userSettings.AutoLinkDays = 90;
            }


            if (userSettings.IsNull("AutoUnlinkMyTasks"))
            {
                userSettings.AutoUnlinkMyTasks = false;
            }


            // The column is looked up as "AutoUnLinkDays". DataRow.IsNull falls back to a
            // case-insensitive name match when there is no exact one, so the different casing
            // still resolves.
            if (userSettings.IsNull("AutoUnLinkDays"))
            {
                userSettings.AutoUnlinkDays = 10;
            }

            if (userSettings.IsNull("CreateTaskAsOutlookType"))
            {
                userSettings.CreateTaskAsOutlookType = 0;
            }

            if (userSettings.IsNull("AutoUnlinkEnforced"))
            {
                userSettings.AutoUnlinkEnforced = false;
            }

            if (userSettings.IsNull("AutoLinkEnforced"))
            {
                userSettings.AutoLinkEnforced = false;
            }


            // writeBack is set to true at the start of the method, so the & does not change the
            // outcome: a null GroupwareConnector always receives the default.
            if (userSettings.IsGroupwareConnectorNull() & writeBack)
            {
                userSettings.GroupwareConnector = "Exchange";
            }

            if (userSettings.IsKeepOutlookRunningNull())
            {
                userSettings.KeepOutlookRunning = false;
            }


            if (userSettings.IsSplitTaskVisibleNull())
            {
                userSettings.SplitTaskVisible = true;
            }

            if (userSettings.IsNull("MyTasksBusyStatus"))
            {
                userSettings.MyTasksBusyStatus = 0;
            }

            if (userSettings.IsNull("OtherTasksBusyStatus"))
            {
                userSettings.OtherTasksBusyStatus = 0;
            }

            if (userSettings.IsUpdateItemsEnforcedNull())
            {
                userSettings.UpdateItemsEnforced = true;
            }
            // Unlike the other fields, SendChangesToServer is set unconditionally, so a stored
            // false never survives validation.
            userSettings.SendChangesToServer = true;
            if (userSettings.IsBookFutureItemsAsActualsNull())
            {
                userSettings.BookFutureItemsAsActuals = false;
            }

            if (userSettings.IsAutoUnlinkAsCancelNull())
            {
                userSettings.AutoUnlinkAsCancel = false;
            }

            if (userSettings.IsLockUserSettingsNull())
            {
                userSettings.LockUserSettings = false;
            }

            if (userSettings.IsSendUpdateNull())
            {
                userSettings.SendUpdate = true;
            }

            if (userSettings.IsCleanupEnabledNull())
            {
                userSettings.CleanupEnabled = false;
            }
            
            if (userSettings.IsCleanupDaysNull())
            {
                // CleanupDays defaults to 180, while CleanupEnabled defaults to false.
                userSettings.CleanupDays = 180;
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Commits the added and deleted abo splits
        /// </summary>
        /// <param name="abosSplits"></param>
        /// -----------------------------------------------------------------------------
        public void CommitAboSplitsChanges(DataSet abosSplits)
        {
            try
            {
                // Writes the Added and Deleted rows of the AbosSPs table in one transaction and
                // ignores rows in any other state. Any failure arrives here after the rollback and
                // is rethrown with a fixed message.
                TryCommitAboSplitsChanges(abosSplits);
            }
            catch (Exception ex)
            {
               throw new Exception("Failed to commit the abo split changes.", ex);
            }

        }

        private void TryCommitAboSplitsChanges(DataSet abosSplits)
        {

            using (var connection = new SqlConnection(_strCon))
            {
                connection.Open();
                // The transaction lives in a using block. If it has not been committed when the
                // block ends, for example because an exception passed through, disposing it rolls
                // the work back.
                using (var transaction = connection.BeginTransaction())
                {
                    CommitAboSplitsChanges(abosSplits, transaction);
                }
            }
        }

        private void CommitAboSplitsChanges(DataSet abosSplits, SqlTransaction transaction)
        {
            try
            {
                // Deletes run before inserts inside the same transaction. If either step or the
                // commit throws, the catch below rolls both back together.
                DeleteAboSplits(abosSplits, transaction);
                AddAboSplits(abosSplits, transaction);
                CommitAboSplitsChangesTransaction(transaction);
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex,"Failed to commit the SQL transaction for saving the abo split changes. The transaction will be rollbacked.");
                // The rollback runs before the rethrow, so the work is undone before the using
                // blocks close the connection; throw; keeps the original stack trace.
                transaction.Rollback();
                throw;
            }
        }

        private void DeleteAboSplits(DataSet abosSplits, SqlTransaction transaction)
        {
            try
            {
                TryDeleteAboSplits(abosSplits, transaction);
            }
            catch (Exception ex)
            {
                // Wrapping tells the two phases apart in the exception chain: this message means
                // the delete step failed.
                throw new Exception("Failed to delete the abo splits.", ex);
            }
        }

        private void TryDeleteAboSplits(DataSet abosSplits, SqlTransaction transaction) {

            // Deleted rows are taken through a DataView filtered on the Deleted row state. The
            // copied table carries the rows' original values, so AppGuid can still be read from
            // it.
            var deletedAboSplits = GetAboSplitsChanges(abosSplits, DataViewRowState.Deleted);
            // Without this return an empty set would produce the statement "... in ()", which SQL
            // Server rejects as a syntax error.
            if (deletedAboSplits.Rows.Count == 0) {
                return;
            }

            // The command runs on the transaction's own connection and must be enlisted
            // explicitly, because SqlClient refuses to execute a command on a connection with a
            // pending local transaction otherwise.
            var command = transaction.Connection.CreateCommand();
            command.CommandText = CreateBulkDeleteAboSplitsSqlStatement(deletedAboSplits) ;
            command.Transaction = transaction;
            command.CommandTimeout = _serverSettings.CommandTimeout;
            command.ExecuteNonQuery();

        }



        /// <summary>
        /// Builds one delete statement with an IN list of quoted AppGuid values. Rows a and b first
        /// give "in (,'a','b')", and the final Replace removes the leading comma to give "in
        /// ('a','b')". All deletions go out in a single statement, however many rows there are.
        /// </summary>
        private string CreateBulkDeleteAboSplitsSqlStatement(DataTable aboSplits)
        {

            var statement = new StringBuilder("delete from dbo.AbosSPs where AppGuid in (");
            foreach (DataRow row in aboSplits.Rows)
            {
                statement.AppendFormat(",'{0}'", row["AppGuid"]);
            }
            statement.Append(")").Replace("(,", "(");
            return statement.ToString();
        }


        private void AddAboSplits(DataSet abosSplits, SqlTransaction transaction)
        {
            try
            {
                TryAddAboSplits(abosSplits, transaction);
            }
            catch (Exception ex)
            {
                // This message marks a failure in the insert step, as opposed to the delete step.
                throw new Exception("Failed to add the abo splits.", ex);
            }
        }


        private void TryAddAboSplits(DataSet abosSplits, SqlTransaction transaction)
        {

            // Only rows in the Added state are copied to the server; rows that are merely Modified
            // are not written by this path.
            var newAboSplits = GetAboSplitsChanges(abosSplits, DataViewRowState.Added);
            if (newAboSplits.Rows.Count == 0)
            {
                return;
            }

            // The Mapped column is computed by the SELECT in ReadAboSplitsByUser rather than read
            // from a table column, so it is dropped before the copy. The removal affects only the
            // table copy made by ToTable, not the caller's dataset.
            newAboSplits.Columns.Remove("Mapped");
            // SqlBulkCopy receives the transaction, so the inserts commit or roll back together
            // with the deletes. With no ColumnMappings it maps columns by position, so the
            // remaining columns must be in the order of dbo.AbosSPs.
            using (var bulk = new SqlBulkCopy(transaction.Connection, SqlBulkCopyOptions.Default, transaction))
            {
                bulk.DestinationTableName = "dbo.AbosSPs";
                bulk.BulkCopyTimeout = _serverSettings.CommandTimeout;
                bulk.WriteToServer(newAboSplits);
            }
        }

        private DataTable GetAboSplitsChanges(DataSet abosSplits, DataViewRowState splitState)
        {
            DataTable aboSplitsTable = abosSplits.Tables["AbosSPs"];
            // ToTable on a view filtered by row state returns a new table holding only those rows
            // and leaves the source table and its row states untouched. The source table must be
            // named AbosSPs, which ReadAboSplitsByUser ensures.
            return new DataView(aboSplitsTable, null, null, splitState).ToTable();
        }

        private void CommitAboSplitsChangesTransaction(SqlTransaction transaction)
        {
            var stopwatch = new Stopwatch();
            stopwatch.Start();
            // Only the commit itself is timed; the delete and insert steps are not included in the
            // logged duration.
            transaction.Commit();
            stopwatch.Stop();
            _traceLog.Information(string.Format("SQL transaction for saving the abo splits completed in {0}.", stopwatch.Elapsed.ToGarvilixFormat()));
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Gets the new SyncCycle
        /// </summary>
        /// <remarks>
        ///     We need this to trace the synchronize events
        /// </remarks>
        /// -----------------------------------------------------------------------------
        public long GetNewSyncCycle()
        {
            // Each call runs all_IncrSyncCycle and returns its scalar as a long. AddChangeLogRow
            // stores this number on every ChangeLog row of a run.
            return Conversions.ToLong(_sqldata.ExecuteScalar("all_IncrSyncCycle", CommandType.StoredProcedure));
        }

        /// -----------------------------------------------------------------------------

        public void AboAdd(datasetAbos.AbosRow rowAbo)
        {
            // Loads all of the user's Abos, adds a copy of the given row and writes back. The
            // loaded rows are Unchanged, so Update inserts only the copy.
            var dtsAbos = AbosRead(rowAbo.UserGUID);
            var drAbo = dtsAbos.Abos.NewAbosRow();
            // Cloning the ItemArray gives the new row its own array of values before AddAbosRow
            // attaches it to the user's table.
            drAbo.ItemArray = (object[])rowAbo.ItemArray.Clone();
            dtsAbos.Abos.AddAbosRow(drAbo);
            AbosUpdate(dtsAbos, rowAbo.UserGUID);
        }

        /// <summary>
        ///     Subscribes a WinWord Task creating a new row in SQL Garvilix Server DB table "ALL_Abos"
        /// </summary>
        /// <param name="userGuid">Guid of the user subscribing the Task</param>
        /// <param name="wassnId">Id of the HDA, actually a SQL Server WinWord HDA</param>
        /// <param name="assnUid">UID of the WinWord Assignment</param>
        /// <param name="dtsTaskWithResources"></param>
        /// <param name="returnedAboGuid">Guid of the new newly created row in table ALL_Abos</param>
        /// <returns>Error description</returns>
        string IHDA.SubscribeTask(Guid userGuid,
                                int wassnId,
                                int assnUid,
                                DataSet dtsTaskWithResources,
                                ref Guid returnedAboGuid)
        {
            // The method returns an empty string on success and an error text otherwise.
            // returnedAboGuid is set only when all_insertAbo returns exactly one table with
            // exactly one row.
            string errorMsgHDAInternal = "";
            string errorMessage = "";

            // Diagnostic text that is attached to error messages and logs; it starts with the two
            // IDs passed in.
            errorMsgHDAInternal = "wAssnID: " + wassnId.ToString() + "\r\n";
            errorMsgHDAInternal = errorMsgHDAInternal + "assnUid: " + assnUid.ToString() + "\r\n";


            try
            {
                var taskName = "";
                var projectName = "";

                var resources = "";
                DateTime startDate = default;
                DateTime endDate = default;
                int projectId = 0;
                int taskUid = 0;
                var autoLink = false;

                resources = "";
                // Task fields come from the first row of the first table; the other rows
                // contribute only resource names. If that row's TASK_NAME is DBNull, nothing is
                // inserted, and the method returns an empty string with returnedAboGuid unchanged.
                var drTaskWithResources = dtsTaskWithResources.Tables[0].Rows[0];
                if (!Information.IsDBNull(drTaskWithResources["TASK_NAME"]))
                {
                    taskName = Conversions.ToString(drTaskWithResources["TASK_NAME"]);
                    // Names of 150 characters or more are cut to 149, so a 200-character name
                    // keeps its characters 0 to 148.
                    if (taskName.Length >= 150)
                    {
                        taskName = taskName.Substring(0, 149);
                    }

                    projectId = Conversions.ToInteger(drTaskWithResources["PROJ_ID"]);
                    taskUid = Conversions.ToInteger(drTaskWithResources["TASK_UID"]);
                    if (!Information.IsDBNull(drTaskWithResources["PROJ_NAME"]))
                    {
                        projectName = Conversions.ToString(drTaskWithResources["PROJ_NAME"]);
                    }

                    if (!Information.IsDBNull(drTaskWithResources["TASK_START_DATE"]))
                    {
                        // Start dates become midnight of the same day through BuildAboDate.
                        startDate = BuildAboDate(drTaskWithResources["TASK_START_DATE"]);
                        errorMsgHDAInternal = "startDate: " + startDate.ToString() + "\n";
                    }

                    if (!Information.IsDBNull(drTaskWithResources["TASK_FINISH_DATE"]))
                    {
                        // The end flag makes finish dates midnight of the following day, so a
                        // finish at 17:30 is stored as 00:00 of the next day.
                        endDate = BuildAboDate(drTaskWithResources["TASK_FINISH_DATE"], true);
                        errorMsgHDAInternal = "endDate: " + endDate.ToString() + "\n";
                    }

                    if (!Information.IsDBNull(drTaskWithResources["RES_NAME"]))
                    {
                        resources = resources + Conversions.ToString(Interaction.IIf(string.IsNullOrEmpty(resources), "", "/")) + Conversions.ToString(Interaction.IIf(Information.IsDBNull(drTaskWithResources["RES_Name"]), "", Conversions.ToString(drTaskWithResources["RES_NAME"])));
                    }

                    if (!Information.IsDBNull(drTaskWithResources["AutoLink"]))
                    {
                        autoLink = Conversions.ToBoolean(drTaskWithResources["AutoLink"]);
                    }

                    // The concatenation over all rows replaces the value built from the first row
                    // above. resources therefore lists every non-null RES_NAME joined with "/".
                    resources = ConcatResourceNames(dtsTaskWithResources);
                    DataSet dtsAboGuid;

                    // The last procedure argument is the user GUID when AutoLink is true and
                    // DBNull otherwise. All arguments are positional and must match the parameter
                    // order of all_insertAbo.
                    if (autoLink)
                    {
                        dtsAboGuid = _sqldata.GetDataSet("all_insertAbo", CommandType.StoredProcedure,
                            userGuid, wassnId, projectId, taskUid, assnUid, taskName, projectName, resources, startDate, endDate, userGuid);
                    }
                    else
                    {
                        dtsAboGuid = _sqldata.GetDataSet("all_insertAbo", CommandType.StoredProcedure,
                            userGuid, wassnId, projectId, taskUid, assnUid, taskName, projectName, resources, startDate, endDate, DBNull.Value);
                    }

                    if (dtsAboGuid != null && dtsAboGuid.Tables.Count == 1 && dtsAboGuid.Tables[0].Rows.Count == 1)
                    {
                        // The first column of the single result row is unboxed to Guid and handed
                        // back through the ref parameter.
                        returnedAboGuid = (Guid)dtsAboGuid.Tables[0].Rows[0][0];
                    }
                    else
                    {
                        errorMessage = "dtsAboGuid is Nothing or Table/Row Count <> 1";
                        errorMessage = errorMessage + "\r\n" + errorMsgHDAInternal;
                        // A missing or differently shaped result is logged and returned as text;
                        // no exception is thrown for it.
                        _traceLog.Error(errorMessage);
                    }
                }
            }
            catch (Exception ex)
            {
                // Exceptions are logged and returned as message text, not rethrown, so callers
                // must check the returned string.
                _traceLog.Error(ex, errorMsgHDAInternal);
                errorMessage = ex.Message + "\r\n" + errorMsgHDAInternal;
            }

            return errorMessage;
        }

        /// -----------------------------------------------------------------------------
        public string AboAdd(Guid userGuid,
                            int wassnId,
                            int assnUid,
                            DataSet dtsTaskWithResources,
                            ref Guid returnedAboGuid)
        {
            return ((IHDA)this).SubscribeTask(userGuid, wassnId, assnUid, dtsTaskWithResources, ref returnedAboGuid);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read Abo by giving AboGuid
        /// </summary>
        /// <param name="aboGuid"></param>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------
        public datasetAbos AboRead(Guid aboGuid)
        {
            // Returns a dataset whose Abos table holds zero or one row for the GUID; no row gives
            // an empty table, not null.
            var dtsAbos = new datasetAbos();

            using (var connection = new SqlConnection(_strCon))
            {
                connection.Open();
                var refConnection = connection;
                using (var adapter = _sqldata.GetDataAdapter(
                           string.Format("SELECT * FROM Abos WHERE AboGUID='{0}'", aboGuid.ToString()), ref refConnection))
                {
                    adapter.Fill(dtsAbos, "Abos");
                }
            }

            return dtsAbos;
        }

        /// -----------------------------------------------------------------------------

        public string AboProjectNameRead(Guid aboGuid)
        {
            string projectName = default;
            datasetAbos dtsAbo;
            dtsAbo = AboRead(aboGuid);

            // One row with a ProjectName returns it, one row whose ProjectName is null throws, no
            // row returns an empty string, and more than one row throws.
            if (dtsAbo.Abos.Count == 1)
            {
                if (!dtsAbo.Abos[0].IsProjectNameNull())
                {
                    projectName = dtsAbo.Abos[0].ProjectName;
                }
                else
                {
                    throw new Exception(string.Format("ProjectName for Abo: {0} is empty", aboGuid));
                }
            }


            else if (dtsAbo.Abos.Count == 0)
            {
                return string.Empty;
            }
            else
            {
                throw new Exception(string.Format("More than one Resultset in Database found for Abo: {0}", aboGuid));
            }

            return projectName;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read Abo's ProjectGUID by giving abo ID
        /// </summary>
        /// <param name="aboGuid"></param>
        /// -----------------------------------------------------------------------------
        public Guid AboProjectGuidRead(Guid aboGuid)
        {
            Guid projectGuid = default;
            datasetAbos dtsAbo;
            dtsAbo = AboRead(aboGuid);
            // Same rules as AboProjectNameRead, applied to ProjGUID; no row returns Guid.Empty.
            if (dtsAbo.Abos.Count == 1)
            {
                if (!dtsAbo.Abos[0].IsProjGUIDNull())
                {
                    projectGuid = dtsAbo.Abos[0].ProjGUID;
                }
                else
                {
                    throw new Exception(string.Format("ProjectGuid for Abo: {0} is empty", aboGuid));
                }
            }

            else if (dtsAbo.Abos.Count == 0)
            {
                return Guid.Empty;
            }
            else
            {
                throw new Exception(string.Format("More than one Resultset in Database found for Abo: {0}", aboGuid));
            }

            return projectGuid;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read Abo's ProjectNAme out of the HISTORY TABLE by giving abo guid
        /// </summary>
        /// <param name="aboGuid"></param>
        /// <remarks>
        ///     The Abo itself does not have the projectname anymore, but it is still within history. This is valid for deleted or completed projects
        /// </remarks>
        /// -----------------------------------------------------------------------------
        public string AboProjectNameFromHistoryRead(Guid aboGuid)
        {
            // Takes the ProjectName of the newest History row by LogDate for this Abo that is
            // neither null nor empty. When the helper returns null because no such row exists, the
            // method returns an empty string.
            var obj = _sqldata.GetScalar(string.Format("select TOP 1 ProjectName from History where ProjectName is not null and ProjectName !='' and AboGuid='{0}' order by LogDate DESC", aboGuid));
            if (obj != null)
                return obj.ToString();
            else
                return string.Empty;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read a list of abos by given filterstring
        /// </summary>
        /// <param name="sFilter"></param>
        /// -----------------------------------------------------------------------------
        public datasetAbos AbosRead(string sFilter)
        {
            datasetAbos dtsAbos = new datasetAbos();
            // sFilter is inserted verbatim as the WHERE clause, so it may refer to columns of both
            // Abos and Users, while only Abos columns are selected. An empty filter leaves "WHERE
            // " with nothing after it, which SQL Server rejects.
            string sqlCommand = string.Format( "SELECT Abos.* FROM Abos INNER JOIN Users ON Abos.UserGUID = Users.UserGUID WHERE {0}", sFilter);

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                using (SqlDataAdapter sqlAdapAbos = _sqldata.GetDataAdapter(sqlCommand, ref refCnn))
                {
                    sqlAdapAbos.Fill(dtsAbos, "Abos");
                }
            }
            return dtsAbos;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Reads all Abos of a user
        /// </summary>
        /// <param name="userGuid"></param>
        /// -----------------------------------------------------------------------------
        public datasetAbos AbosRead(Guid userGuid)
        {
            var dtsAbos = new datasetAbos();
            // All Abos of one user, matched on UserGuid; an unknown user gives an empty Abos
            // table.
            string sqlCommand = string.Format( "SELECT * FROM Abos WHERE UserGuid='{0}'", userGuid.ToString());

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                using (SqlDataAdapter sqlAdapAbos = _sqldata.GetDataAdapter(sqlCommand, ref refCnn))
                {
                    sqlAdapAbos.Fill(dtsAbos, "Abos");
                }
            }
            return dtsAbos;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read a list of abos by using the stored procedure "all_GetAbosByWindowsAccountInfo"
        /// </summary>
        /// <param name="windowsAccount"></param>
        /// <returns></returns>
        /// -----------------------------------------------------------------------------

        public DataSet AbosReadByWindowsAccount(string windowsAccount)
        {
            // The result is the helper's untyped DataSet from all_GetAbosByWindowsAccountInfo, not
            // a datasetAbos.
            return _sqldata.GetDataSet("all_GetAbosByWindowsAccountInfo", CommandType.StoredProcedure, "@windowsAccount", windowsAccount);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read Abo GUID according to given parameters
        /// </summary>
        /// <param name="projectId"></param>
        /// <param name="taskUid"></param>
        /// <param name="userGuid"></param>
        /// -----------------------------------------------------------------------------

        public Guid AboGuidRead(int projectId, int taskUid, Guid userGuid)
        {
            // The three values are passed to the procedure positionally, in the order projectId,
            // taskUid, userGuid.
            var obj = _sqldata.ExecuteScalar("all_GetAboGuid", CommandType.StoredProcedure,
                                                            projectId, taskUid, userGuid);
            // The unboxing cast throws unless the procedure returns a GUID, so a missing Abo shows
            // up as an exception rather than as Guid.Empty.
            return (Guid)obj;
        }

        /// -----------------------------------------------------------------------------
        DataSet IHDA.GetUserAutolinkAbos(Guid userGuid, DateTime startDate, DateTime endDate)
        {
            try
            {
                // Both bounds are reduced to their date part, so the time of day never reaches
                // all_GetUserAutolinkAbos. This GetDataSet overload takes the procedure name and
                // values without a CommandType.
                DataSet dtsAbos = _sqldata.GetDataSet("all_GetUserAutolinkAbos", userGuid, startDate.Date, endDate.Date);

                if (dtsAbos is null)
                {
                    throw new Exception("dtsAbos is nothing");
                }
                return dtsAbos;
            }
            catch (Exception ex)
            {
                // The "dtsAbos is nothing" case and any helper failure both end up wrapped with
                // the same message.
                throw new Exception("Cannot read auto linked abos from Garvilix database", ex);
            }
        }

        /// <summary>
        ///     Returns all the abos of a user that should be auto linked in the given period
        /// </summary>
        /// <param name="userGuid">The user</param>
        /// <param name="startDate">Start of the period</param>
        /// <param name="endDate">End of the period</param>
        /// <returns>Abos</returns>
        public DataSet AbosReadAutolink(Guid userGuid, DateTime startDate, DateTime endDate)
        {

            return ((IHDA)this).GetUserAutolinkAbos(userGuid, startDate, endDate);


        }


        DataSet IHDA.GetAbosForUnlink(Guid userId, DateTime endDate)
        {


            // Unlike the autolink read, endDate is passed with its time of day intact, and
            // failures are not wrapped.
            DataSet dtsAbos = _sqldata.GetDataSet("all_GetAbosForUnlink", userId, endDate);

            if (dtsAbos is null)
            {
                throw new Exception("dtsAbos is nothing");
            }
            return dtsAbos;
        }

        /// <summary>
        ///     Returns all the abos that should be autounlinked for a certain user
        /// </summary>
        /// <param name="userId">The user</param>
        /// <param name="endDate">End date</param>
        /// <returns>Abos</returns>
        public DataSet AbosReadForUnlink(Guid userId, DateTime endDate)
        {
            return ((IHDA)this).GetAbosForUnlink(userId, endDate);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Update Abos for User with the given guid
        /// </summary>
        /// <param name="dtsAbos"></param>
        /// <param name="userGuid"></param>
        /// -----------------------------------------------------------------------------
        public void AbosUpdate(datasetAbos dtsAbos, Guid userGuid)
        {
            try
            {
                // Writes every pending change of the Abos table, inserts, updates and deletes
                // alike, through an adapter built on the user's SELECT. There is no read-only
                // check on this path.
                string sqlCommand = string.Format("SELECT * FROM Abos WHERE UserGuid='{0}'", userGuid.ToString());
                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    using (SqlDataAdapter sqlAdapAbos = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                    {
                        sqlAdapAbos.Update(dtsAbos, "Abos");
                    }
                }
            }
            catch (Exception ex)
            {
                // Before rethrowing, each row's AboGUID is added to the exception's Data with its
                // row state and TaskName as the value, for example "Added: " followed by the task
                // name; throw; keeps the original stack trace.
                foreach (datasetAbos.AbosRow r in dtsAbos.Abos)
                {
                    ex.Data.Add(r.AboGUID, r.RowState.ToString() + ": " + r.TaskName);
                }
                throw;
            }
        }

        /// -----------------------------------------------------------------------------
        IHDA.CancelSubscriptionResult IHDA.CancelSubscriptionbyAppGuid(Guid appGuid, bool manualUnlinked)
        {
            try
            {
                int bit = 0;

                // manualUnlinked is sent to the procedure as 1 or 0.
                if (manualUnlinked)
                {
                    bit = 1;
                }
                var obj = _sqldata.ExecuteScalar("all_CancelSubscription_by_AppGuid", CommandType.StoredProcedure, appGuid, bit);
                // A null scalar means the procedure found nothing to cancel and is reported as
                // SubscriptionNotFound.
                if (obj is null)
                {
                    return IHDA.CancelSubscriptionResult.SubscriptionNotFound;
                }
                // The integer from the procedure must match the enum's underlying values. An
                // unlisted number still casts, because C# enum casts do not validate.
                return (IHDA.CancelSubscriptionResult)Conversions.ToInteger(obj);
            }
            catch (Exception ex)
            {
                // Failures are logged and mapped to the Exception result instead of being thrown.
                _traceLog.Error(ex);
                return IHDA.CancelSubscriptionResult.Exception;
            }
        }

        public IHDA.CancelSubscriptionResult AboDeletebyAppGuid(Guid appGuid, bool manualUnlinked)
        {
            return ((IHDA)this).CancelSubscriptionbyAppGuid(appGuid, manualUnlinked);
        }

        IHDA.CancelSubscriptionResult IHDA.CancelSubscriptionbyAboGuid(Guid aboGuid, bool manualUnlinked)
        {
            try
            {
                int bit = 0;

                if (manualUnlinked)
                {
                    bit = 1;
                }
                // Same contract as the AppGuid variant: 1 or 0 for manualUnlinked, null as
                // SubscriptionNotFound, exceptions as the Exception result.
                var obj = _sqldata.ExecuteScalar("all_CancelSubscription_by_AboGuid", CommandType.StoredProcedure, aboGuid, bit);
                if (obj is null)
                {
                    return IHDA.CancelSubscriptionResult.SubscriptionNotFound;
                }
                return (IHDA.CancelSubscriptionResult)Conversions.ToInteger(obj);
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex);
                return IHDA.CancelSubscriptionResult.Exception;
            }
        }

        public IHDA.CancelSubscriptionResult AboDeletebyAboGuid(Guid aboGuid, bool manualUnlinked)
        {
            return ((IHDA)this).CancelSubscriptionbyAboGuid(aboGuid, manualUnlinked);
        }




        /// <summary>
        ///     Compares the ESC apps with their previous state
        /// </summary>
        /// <param name="userSettings"></param>
        /// <param name="syncCycle"></param>
        /// <param name="syncWay"></param>
        /// <param name="escApps"></param>
        /// <param name="hscApps"></param>
        /// <param name="dtsChanges"></param>
        /// <param name="autoUpdate"></param>
        /// -----------------------------------------------------------------------------
        public datasetChangeLog ESCompareApps(ClientConfiguration.ClientConfigurationRow userSettings,
                                                long syncCycle,
                                                int syncWay,
                                                datasetApps escApps,
                                                datasetApps hscApps,
                                                datasetChangeLog dtsChanges,
                                                bool autoUpdate)
        {
            // An empty row filter combined with the APP_GUID sort lets FindRows look up esc rows
            // by APP_GUID further down.
            const string filterDeleted = "";

            const string orderByAppGuid = "APP_GUID";
            // Declared outside the loop so the catch block can report the hsc row that was being
            // processed when the failure happened.
            datasetApps.AppsRow rowHscApp = null;
            string section = ""; // used for exception handling
            try
            {
                // Data
                var diffGram = new DiffGram();

                // ALL_FLAG is reset on every escApps row. Rows still false after the main loop
                // have no counterpart in hscApps and are reported as added.
                foreach (datasetApps.AppsRow appRow in escApps.Apps.Rows)
                    appRow.ALL_FLAG = false;

                // App found in OL
                var escAppsView = new DataView(escApps.Apps, filterDeleted, orderByAppGuid, DataViewRowState.CurrentRows);

                _traceLog.Information(String.Format("escAppsView (CurrentRows): {0}", escAppsView.Count));
                _traceLog.Information(String.Format("escApps: {0}", escApps.Apps.Count));
                _traceLog.Information(String.Format("escApps.CaseSensitive: {0}", escApps.Apps.CaseSensitive));
                _traceLog.Information(String.Format("hscApps: {0}", hscApps.Apps.Count));

                int countHscApps = 0;
                foreach (datasetApps.AppsRow hscApp in hscApps.Apps.Rows)
                {
                    rowHscApp = hscApp;
                    // FindRows searches the view's sort key, so the match is exact on APP_GUID.
                    var foundRows = escAppsView.FindRows(rowHscApp.APP_GUID);
                    if (foundRows.Count() == 1)
                    {
                        // Marking the match keeps this esc row out of the added-apps view built
                        // after the loop.
                        foundRows[0]["ALL_FLAG"] = true;
                        // App was previously there
                        countHscApps++;

                        // Compare
                        foreach (DataColumn column in rowHscApp.Table.Columns) // fields of hscApps
                        {
                            // Columns are taken from the hsc table and read by name from the esc
                            // row, so escApps must contain every hsc column.
                            var valEsc = foundRows[0].Row[column.ColumnName];
                            var valHsc = rowHscApp[column];
                            // ValueEquals tolerates small differences: dates less than a minute
                            // apart, decimals less than 1 apart, and strings that differ only in
                            // case, whitespace, CR/LF pairs or which non-ASCII characters they
                            // hold count as equal.
                            if (!ValueEquals(valEsc, valHsc))
                            {
                                // Only the listed columns produce diff rows. APP_DURATION and
                                // every column not listed are ignored on this side.
                                switch (column.ColumnName ?? "")
                                {
                                    case "APP_DURATION":
                                        {
                                            break;
                                        }
                                    case "ALL_ABOGUID":
                                    case "APP_BILLING_INFORMATION":
                                    case "APP_START":
                                    case "APP_END":
                                        {
                                            // Diff rows always record the hsc value as old and the
                                            // esc value as new.
                                            AddDiffGramRow(diffGram,
                                                 column.ColumnName,
                                                 rowHscApp[column],
                                                 foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_SUBJECT":
                                    case "APP_BODY":
                                        {
                                            AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     rowHscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_CATEGORIES":
                                        {
                                            // With BodyLayoutFor "Vallenex", or from an item
                                            // without categories, no difference is reported.
                                            if (_serverSettings.BodyLayoutFor == "Vallenex" || valEsc is DBNull)
                                            {
                                                break;
                                            }
                                            else
                                            {
                                                AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     rowHscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            }

                                            break;
                                        }
                                    case "APP_BUSY_STATUS":
                                        {
                                            // With CreateTaskAsOutlookType 1, busy status, message
                                            // class and all-day changes from this side are all
                                            // dropped.
                                            if (userSettings.CreateTaskAsOutlookType != 0) // busy is only for appointments desired
                                            {
                                                break;
                                            }

                                            AddDiffGramRow(diffGram,
                                                 column.ColumnName,
                                                 rowHscApp[column],
                                                 foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_MESSAGE_CLASS":
                                        {
                                            if (userSettings.CreateTaskAsOutlookType != 0) // classs is only for appointments desired
                                            {
                                                break;
                                            }

                                            AddDiffGramRow(diffGram,
                                                 column.ColumnName,
                                                 rowHscApp[column],
                                                 foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_ALL_DAY_EVENT":
                                        {
                                            if (userSettings.CreateTaskAsOutlookType != 0) // allday is only for appointments desired
                                            {
                                                break;
                                            }

                                            AddDiffGramRow(diffGram,
                                                 column.ColumnName,
                                                 rowHscApp[column],
                                                 foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_TOTAL_WORK":
                                    case "APP_ACTUAL_WORK":
                                        {
                                            bool newToOldOutlookConnectorWithMyTask = userSettings.CreateTaskAsOutlookType == 1; // work is only for tasks desired
                                                                                                                                 // hours exist only in Co2007+ clients

                                            if (!newToOldOutlookConnectorWithMyTask || valEsc is DBNull)
                                            {
                                                break;
                                            }

                                            // The work columns are reported only for type 1 with a
                                            // non-null esc value, and only when the
                                            // ExchangeInterface setting is not the Schedule value.
                                            if (_serverSettings.ExchangeInterface != ESCType.Schedule.ToString()) // there is no need to update something in outlook if the connecter uses schedule objects, because this is done automatically if the task is updated
                                            {
                                                // The absolute difference must reach 1: esc 10.5
                                                // against hsc 12 gives 1.5 and is reported, while
                                                // 10.5 against 11 gives 0.5 and is dropped.
                                                decimal workDeltaInMin = GetWorkDeltaMin(valEsc, valHsc);
                                                if (workDeltaInMin < 1)
                                                {
                                                    break;
                                                }

                                                AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     rowHscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            }

                                            break;
                                        }
                                    case "APP_PERCENT_COMPLETE":
                                        {

                                            bool newToOldOutlookConnectorWithMyTask = userSettings.CreateTaskAsOutlookType == 1; // work is only for tasks desired
                                            // An item without a percent is no change.
                                            if (newToOldOutlookConnectorWithMyTask && !(valEsc is DBNull))

                                                AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     rowHscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);

                                            break;
                                        }
                                    default:
                                        {
                                            break;
                                        }
                                }
                            }
                        }

                        // log changes and save into db
                        if (diffGram.HasChanges())
                        {
                            // A ChangeLog row is created only when at least one column produced a
                            // diff row.
                            AddChangeLogRow(userSettings, syncCycle, syncWay, IHDA.ChangeType.ModifiedInESC, rowHscApp, dtsChanges, diffGram);

                            // only for debug
                            string logMsg = "-> ModifiedInESC".PadRight(16);
                            _traceLog.Verbose(string.Format("{0} APP:{1}, OLD_START:{2}, OLD_END:{3}, NEW_START:{4}, NEW_END:{5}",
                                logMsg,
                                    TraceLog.GetSensitiveDataString(rowHscApp.APP_SUBJECT, rowHscApp.APP_GUID.ToString(), _serverSettings.LogSensitiveData),
                                    rowHscApp.APP_START,
                                    rowHscApp.APP_END,
                                    Conversions.ToDate(foundRows[0]["APP_START"]),
                                    Conversions.ToDate(foundRows[0]["APP_END"])
                                           )
                                    );

                            // only for debuging
                            StringWriter stringWriter = new StringWriter();
                            // The diff rows are also written to the Information log as XML without
                            // a schema.
                            diffGram.Tables[0].WriteXml(stringWriter, XmlWriteMode.IgnoreSchema);
                            _traceLog.Information(stringWriter.ToString());

                            // Clearing after each app keeps one app's diff rows out of the next
                            // app's ChangeLog entry.
                            diffGram.Clear();
                        }
                    }
                    // App wasn't there anymore
                    else if (foundRows.Count() == 0)
                    {
                        // A vanished app records every column, listed or not, with its hsc value
                        // as old and null as new.
                        foreach (DataColumn column in rowHscApp.Table.Columns) // fields of hscApps
                        {
                            AddDiffGramRow(diffGram,
                                 column.ColumnName,
                                 rowHscApp[column],
                                 DBNull.Value);
                        }

                        AddChangeLogRow(userSettings, syncCycle, syncWay, IHDA.ChangeType.DeletedInESC, rowHscApp, dtsChanges, diffGram);

                        // debug only
                        string logMsg = "-> DeletedInESC".PadRight(16);
                        _traceLog.Verbose(string.Format("{0} APP:{1}, OLD_START:{2}, OLD_END:{3}", logMsg,
                            TraceLog.GetSensitiveDataString(rowHscApp.APP_SUBJECT, rowHscApp.APP_GUID.ToString(), _serverSettings.LogSensitiveData),
                            rowHscApp.APP_START,
                            rowHscApp.APP_END));
                        diffGram.Clear();
                    }
                    else
                    {
                        // Two or more esc rows with the same APP_GUID stop the whole comparison
                        // with an ApplicationException; no ChangeLog row is added for this app.
                        var messageStringBuilder = new StringBuilder();

                        messageStringBuilder.AppendLine("Duplicate escApps found!");
                        messageStringBuilder.AppendLine("Item has been found multiple times in calendar or task list.");
                        messageStringBuilder.AppendLine("Sync with Project Server is stopped.");
                        messageStringBuilder.AppendLine("Please delete duplicate items manually");

                        var ae = new ApplicationException(messageStringBuilder.ToString());

                        // Walks the duplicates from last to first and stores each one's start, end
                        // and subject in Data under the keys App0, App1 and so on.
                        for (int idx = foundRows.Count() - 1, loopTo = 0; idx >= loopTo; idx -= 1)
                        {
                            ref var drappIdx = ref foundRows[idx];
                            ae.Data.Add("App" + idx.ToString(), Conversions.ToString(drappIdx["APP_START"]) + " " + Conversions.ToString(drappIdx["APP_END"]) + " " + Conversions.ToString(drappIdx["APP_SUBJECT"]));
                        }
                        ae.HelpLink = "http://community.product.example/forums/8/ShowForum.aspx";
                        throw ae;
                    }
                }
                _traceLog.Information("escApps: " + TraceLog.GetDatasetAppsString(escApps, _serverSettings.LogSensitiveData));
                _traceLog.Information(String.Format("processed Apps: {0}", countHscApps));
                // new apps in psc
                var newAppsView = new DataView(escApps.Apps, "ALL_FLAG = False", "", DataViewRowState.CurrentRows);

                _traceLog.Information(String.Format("New Apps: {0}", newAppsView.Count));

                // From here on, failures are tagged with the Section "New" in the exception data;
                // earlier ones carry an empty Section.
                section = "New";
                foreach (DataRowView appView in newAppsView)
                {
                    var app = (datasetApps.AppsRow)appView.Row;

                    // write diffgram info
                    foreach (DataColumn column in app.Table.Columns)
                    {
                        // New apps record every column with a null old value and the esc value as
                        // new.
                        AddDiffGramRow(diffGram,
                             column.ColumnName,
                             DBNull.Value,
                             app[column]);
                    }

                    AddChangeLogRow(userSettings, syncCycle, syncWay, IHDA.ChangeType.AddedInESC, app, dtsChanges, diffGram);

                    // only for debug
                    string logMsg = "-> AddedInESC".PadRight(16);
                    _traceLog.Verbose(string.Format("{0} APP:{1}, NEW_START:{2}, NEW_END:{3}", logMsg, TraceLog.GetSensitiveDataString(app.APP_SUBJECT, app.APP_GUID.ToString(), _serverSettings.LogSensitiveData), app.APP_START, app.APP_END));
                    // clear diffgram
                    diffGram.Clear();
                }
            }
            catch (Exception ex)
            {
                // Adds the last visited hsc row and the section name to the exception's Data, then
                // rethrows with the original stack trace.
                dtsChanges = null;
                ex.Data["App"] = TraceLog.GetAppString(rowHscApp, _serverSettings.LogSensitiveData);
                ex.Data["Section"] = section;
                throw;
            }

            // Returns the same dtsChanges object that was passed in, with the new ChangeLog rows
            // appended.
            return dtsChanges;
        } // ESCompareApps


        private decimal GetWorkDeltaMin(object val1, object val2)
        {
            decimal num1;
            // A value that cannot be converted counts as 0, so 0 against 2.25 gives 2.25. No unit
            // conversion takes place; the result is in whatever unit the columns hold.
            try { num1 = Conversions.ToDecimal(val1); } catch (InvalidCastException) { num1 = default; } // no initial hours set - just default to 0

            decimal num2;
            try { num2 = Conversions.ToDecimal(val2); } catch (InvalidCastException) { num2 = default; } // no initial hours set - just default to 0

            decimal minutes = Math.Abs(num2 - num1); // no negative values!
            return minutes;
        }

        /// <summary>
        ///     Compares the PSC apps with their previous state
        /// </summary>
        /// <param name="userSettings"></param>
        /// <param name="syncCycle"></param>
        /// <param name="syncWay"></param>
        /// <param name="pscApps"></param>
        /// <param name="hscApps"></param>
        /// <param name="dtsChanges"></param>
        public datasetChangeLog PSCompareApps(ClientConfiguration.ClientConfigurationRow userSettings,
                                                long syncCycle,
                                                int syncWay,
                                                datasetApps pscApps,
                                                datasetApps hscApps,
                                                datasetChangeLog dtsChanges)
        {
            // msg carries the subject of the new app being processed and is added to the exception
            // data on failure; it is reset to empty for each hsc row.
            string msg = "";
            try
            {
                // Data
                var diffGram = new DiffGram();

                // Same flag scheme as ESCompareApps: pscApps rows left false after the loop are
                // reported as AddedInPSC.
                foreach (datasetApps.AppsRow appRow in pscApps.Apps.Rows)
                    appRow.ALL_FLAG = false;

                var pscView = new DataView(pscApps.Apps, "", "APP_GUID", DataViewRowState.CurrentRows);

                // Update, new, or removed apps
                foreach (datasetApps.AppsRow hscApp in hscApps.Apps.Rows)
                {
                    msg = "";
                    var foundRows = pscView.FindRows(hscApp.APP_GUID);

                    if (foundRows.Count() == 1)
                    {
                        foundRows[0]["ALL_FLAG"] = true;

                        // changes found
                        foreach (DataColumn column in hscApp.Table.Columns)
                        {
                            var valPsc = foundRows[0].Row[column.ColumnName];
                            var valHsc = hscApp[column];
                            // Same tolerant comparison as ESCompareApps, but the per-column rules
                            // below differ, and the diff rows record the hsc value as old and the
                            // psc value as new.
                            if (!ValueEquals(valPsc, valHsc))
                            {
                                string sColumnName = column.ColumnName ?? "";

                                switch (sColumnName)
                                {
                                    // Project name, Abo GUID, start, end and the all-day flag are
                                    // reported on every difference, whatever the settings. Task
                                    // name changes below follow the same rule.
                                    case "MSP_PROJ_NAME":
                                    case "ALL_ABOGUID":
                                    case "APP_START":
                                    case "APP_END":
                                    case "APP_ALL_DAY_EVENT":
                                        {
                                            AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     hscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "MSP_TASK_NAME":
                                        {
                                            AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     hscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_SUBJECT":
                                    case "APP_BODY":
                                        {


                                            // SyncMode 1, 3 or 5 suppresses subject and body
                                            // changes from this side.
                                            if (IgnoreChangeSinceSyncMode(userSettings, column.ColumnName, hscApp))
                                            {
                                                break;
                                            }


                                            AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     hscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            // At LogLevel 4 both values are logged with LF and CR
                                            // spelled out as chr(10) and chr(13), which makes
                                            // line-ending differences visible.
                                            if (_serverSettings.LogLevel == 4)
                                            {
                                                valPsc = valPsc.ToString().Replace(Conversions.ToString('\n'), "chr(10)");
                                                valPsc = valPsc.ToString().Replace(Conversions.ToString('\r'), "chr(13)");

                                                valHsc = valHsc.ToString().Replace(Conversions.ToString('\n'), "chr(10)");
                                                valHsc = valHsc.ToString().Replace(Conversions.ToString('\r'), "chr(13)");

                                                _traceLog.Information("valPsc: " + valPsc.ToString());
                                                _traceLog.Information("valHsc: " + valHsc.ToString());
                                            }

                                            break;
                                        }
                                    case "APP_CATEGORIES":
                                        {


                                            // SyncMode 4 or 5 suppresses category changes.
                                            if (IgnoreChangeSinceSyncMode(userSettings, column.ColumnName, hscApp))
                                            {
                                                break;
                                            }

                                            AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     hscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_BUSY_STATUS":
                                        {
                                            // busy status and duration will be updated when work changed as well
                                            bool buzyStatusIsTooFlexibleInFentevio = false;

                                            // Under BodyLayoutFor "Fentevio", busy status changes
                                            // of absence tasks are dropped and SyncMode is not
                                            // consulted. Under other layouts, SyncMode 2 or 3
                                            // drops them.
                                            if (_serverSettings.BodyLayoutFor == "Fentevio")
                                            {
                                                // When AbsenceTaskSendOnly is set, IsAbsenceTask
                                                // reads the Abo from the database, so each
                                                // busy-status difference under this layout costs a
                                                // query.
                                                if (IsAbsenceTask(hscApp))
                                                {
                                                    buzyStatusIsTooFlexibleInFentevio = true;
                                                }
                                            }
                                            else if (IgnoreChangeSinceSyncMode(userSettings, column.ColumnName, hscApp))
                                            {
                                                buzyStatusIsTooFlexibleInFentevio = true;
                                                // > busy status are "free" or unchecked, for example and can be updated in OL only
                                            }

                                            if (buzyStatusIsTooFlexibleInFentevio)
                                            {
                                                break;
                                            }

                                            AddDiffGramRow(diffGram,
                                                     column.ColumnName,
                                                     hscApp[column],
                                                     foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_MESSAGE_CLASS":
                                        {
                                            bool newToOldOutlookConnectorForApptMode = userSettings.CreateTaskAsOutlookType == 0; // busy is only for app mode

                                            if (!newToOldOutlookConnectorForApptMode)
                                            {
                                                break;
                                            }

                                            // SyncMode 1, 3 or 5 suppresses message class changes
                                            // as well.
                                            if (IgnoreChangeSinceSyncMode(userSettings, column.ColumnName, hscApp))
                                            {
                                                break;
                                            }

                                            AddDiffGramRow(diffGram,
                                                                column.ColumnName,
                                                                hscApp[column],
                                                                foundRows[0].Row[column.ColumnName]);
                                            break;
                                        }
                                    case "APP_PERCENT_COMPLETE":
                                        {
                                            if (userSettings.CreateTaskAsOutlookType == 1) // exchange mode specific field
                                            {
                                                AddDiffGramRow(diffGram,
                                                                column.ColumnName,
                                                                hscApp[column],
                                                                foundRows[0].Row[column.ColumnName]);
                                            }

                                            break;
                                        }
                                    case "APP_TOTAL_WORK":
                                    case "APP_ACTUAL_WORK":
                                        {
                                            bool isWorkMode = userSettings.CreateTaskAsOutlookType == 1;

                                            if (!isWorkMode)
                                            {
                                                break;
                                            }

                                            // Same one-unit threshold as on the ESC side: a delta
                                            // of 0.5 is dropped and a delta of 1.5 is reported.
                                            decimal minutes = GetWorkDeltaMin(valPsc, valHsc);
                                            // if difference is less than 1 minute, so smaller than psc decimal minute -> ignore change
                                            if (minutes < 1)
                                            {
                                                break;
                                            }

                                            AddDiffGramRow(diffGram,
                                                                column.ColumnName,
                                                                hscApp[column],
                                                                foundRows[0].Row[column.ColumnName]);

                                            break;
                                        }
                                    case "APP_DURATION":
                                        {
                                            bool isAppMode = (userSettings.CreateTaskAsOutlookType == 0);

                                            // Duration differences count only when
                                            // CreateTaskAsOutlookType is 0 and the server's
                                            // SyncWorkType is 0; every other combination drops
                                            // them.
                                            if (isAppMode && _serverSettings.SyncWorkType == 0)
                                            {
                                                // suppress duration changes when not using "worksType" entry mode, because duration setting does only work in this mode
                                                AddDiffGramRow(diffGram,
                                                                column.ColumnName,
                                                                hscApp[column],
                                                                foundRows[0].Row[column.ColumnName]);
                                            }
                                            break;
                                        }
                                } // end switch
                            } // end if
                        } // end for each

                        // log changes and save into db and graph
                        if (diffGram.HasChanges())
                        {
                            // One ModifiedInPSC ChangeLog row per app, holding all the diff rows
                            // collected for it.
                            AddChangeLogRow(userSettings, syncCycle, syncWay, IHDA.ChangeType.ModifiedInPSC, hscApp, dtsChanges, diffGram);

                            // only for debug
                            string logMsg = "-> ModifiedInPSC".PadRight(16);
                            _traceLog.Verbose(string.Format("{0} APP:{1}, OLD_START:{2}, OLD_END:{3}, NEW_START:{4}, NEW_END:{5}", logMsg, TraceLog.GetSensitiveDataString(hscApp.APP_SUBJECT, hscApp.APP_GUID.ToString(), _serverSettings.LogSensitiveData), hscApp.APP_START, hscApp.APP_END, Conversions.ToDate(foundRows[0]["APP_START"]), Conversions.ToDate(foundRows[0]["APP_END"])));

                            diffGram.Clear();
                        }
                    }
                    else if (foundRows.Count() == 0)
                    {
                        // removed app in psc
                        foreach (DataColumn column in hscApp.Table.Columns)
                        {
                            var info = new ChangedFields();
                            // Old values are passed as their ToString text here, so a DBNull old
                            // value becomes an empty string rather than a null Oldvalue, unlike
                            // the ESC side.
                            AddDiffGramRow(diffGram,
                                     column.ColumnName,
                                     hscApp[column].ToString(),
                                     DBNull.Value);
                        }

                        AddChangeLogRow(userSettings, syncCycle, syncWay,
                                         IHDA.ChangeType.DeletedInPSC, hscApp, dtsChanges, diffGram);


                        // only for debug
                        string logMsg = "-> DeletedInPSC".PadRight(16);
                        _traceLog.Verbose(string.Format("{0} APP:{1}, OLD_START:{2}, OLD_END:{3}", logMsg, TraceLog.GetSensitiveDataString(hscApp.APP_SUBJECT, hscApp.APP_GUID.ToString(), _serverSettings.LogSensitiveData), hscApp.APP_START, hscApp.APP_END));


                        diffGram.Clear();
                    }
                    else
                    {
                        // Duplicate APP_GUIDs in pscApps throw a plain Exception without the
                        // per-item detail that ESCompareApps attaches.
                        throw new Exception("Duplicates of App found!");
                    }
                }

                // new apps in psc
                var newAppsView = new DataView(pscApps.Apps, ("ALL_FLAG = False"), "", DataViewRowState.CurrentRows);

                _traceLog.Information(String.Format("New Apps: {0}", newAppsView.Count));

                foreach (DataRowView appView in newAppsView)
                {
                    var app = (datasetApps.AppsRow)appView.Row;
                    try
                    {
                        // In a typed row, reading a null APP_SUBJECT throws, so the read is
                        // guarded, and msg keeps its previous value in that case.
                        msg = app.APP_SUBJECT;
                    }
                    catch
                    {
                    }

                    // write diffgram info
                    foreach (DataColumn column in app.Table.Columns)
                    {
                        // New apps record every column with a null old value, as on the ESC side.
                        AddDiffGramRow(diffGram,
                                         column.ColumnName,
                                         DBNull.Value,
                                         app[column]);
                    }

                    AddChangeLogRow(userSettings, syncCycle, syncWay, IHDA.ChangeType.AddedInPSC, app, dtsChanges, diffGram);

                    // only for debug
                    string logMsg = "-> AddedInPSC".PadRight(16);
                    _traceLog.Verbose(string.Format("{0} APP:{1}, NEW_START:{2}, NEW_END:{3}", logMsg, TraceLog.GetSensitiveDataString(app.APP_SUBJECT, app.APP_GUID.ToString(), _serverSettings.LogSensitiveData), app.APP_START, app.APP_END));
                    diffGram.Clear();
                }
            }
            catch (Exception ex)
            {
                // Adds the subject of the app being handled, or an empty string, to the
                // exception's Data before rethrowing.
                ex.Data.Add("msg", msg);
                throw;
            }

            return dtsChanges;
        } // PSCompareApps

        public static bool IgnoreChangeSinceSyncMode(ClientConfiguration.ClientConfigurationRow userSettings, string columnName, datasetApps.AppsRow app)
        {
            // Decides from SyncMode whether a difference in a column is ignored. Modes 1, 3 and 5
            // ignore subject, body and message class; modes 2 and 3 ignore busy status; modes 4
            // and 5 ignore categories. With SyncMode 3, subject, body, message class and busy
            // status are ignored, but categories are not.
            switch (columnName ?? "")
            {

                // > sync modes
                case "APP_SUBJECT":
                case "APP_BODY":
                case "APP_MESSAGE_CLASS":
                    {
                        return (userSettings.SyncMode == 1) |
                                    (userSettings.SyncMode == 3) |
                                    (userSettings.SyncMode == 5);
                    }

                case "APP_BUSY_STATUS":
                    {
                        return (userSettings.SyncMode == 2 |
                                    userSettings.SyncMode == 3);
                    }

                case "APP_CATEGORIES": // Do Not Sync is handled but internal category handling will be ignored if other mode is selected
                    {
                        return (userSettings.SyncMode == 4 |
                                    userSettings.SyncMode == 5);
                    }
                default:
                    {
                        // Every other column is never ignored by SyncMode, and the app argument is
                        // not consulted for any column.
                        return false;
                    }
            }
        }
        /// <summary>
        ///     Check whether we are allowed to write back to the server or if it's an absence task
        /// </summary>
        private bool IsWriteBackEnabledOrAbsenceTask(datasetApps.AppsRow app)
        {
            // WriteBack short-circuits the check, so the absence lookup, which may query the
            // database, runs only when WriteBack is false.
            return _serverSettings.WriteBack || IsAbsenceTask(app);
        }
        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Adds a row to the diff gram
        /// </summary>
        /// <param name="diffGram"></param>
        /// <param name="columnName"></param>
        /// <param name="oldValue"></param>
        /// <param name="newValue"></param>
        /// -----------------------------------------------------------------------------
        private void AddDiffGramRow(DiffGram diffGram, string columnName, object oldValue, object newValue)
        {
            try
            {
                // Writes one Field row holding the column name and its old and new values as text.
                var newRow = diffGram.Field.NewFieldRow();
                newRow.Name = columnName;
                // Only DBNull is treated as missing and stored as a null field. A C# null reaches
                // ToString and throws, and the catch then tags the exception with the column name.
                if (oldValue == DBNull.Value)
                {
                    newRow.SetOldvalueNull();
                }
                else
                {
                    newRow.Oldvalue = oldValue.ToString();
                }

                if (newValue == DBNull.Value)
                {
                    newRow.SetNewValueNull();
                }
                else
                {
                    newRow.NewValue = newValue.ToString();
                }

                diffGram.Field.AddFieldRow(newRow);
            }
            catch (Exception ex)
            {
                ex.Data.Add("ColumnName", columnName);
                throw;
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Logs a changed item into Changelog table
        /// </summary>
        /// <param name="app"></param>
        /// <param name="dtsChanges"></param>
        /// -----------------------------------------------------------------------------
        private void AddChangeLogRow(ClientConfiguration.ClientConfigurationRow userSettings, long syncCycle, int syncWay, IHDA.ChangeType changeType, datasetApps.AppsRow app, datasetChangeLog dtsChanges, DiffGram diffGram)
        {
            string diffGramStr = "";
            try
            {
                // Nothing is added when there is no DiffGram or it holds no Field rows, so an app
                // without differences leaves no trace in the ChangeLog.
                if (diffGram is null || diffGram.Field.Rows.Count == 0)
                {
                    return;
                }

                var newRow = dtsChanges.ChangeLog.NewChangeLogRow();

                newRow.AppGuid = app.APP_GUID;
                newRow.ChangeLogGuid = Guid.NewGuid();
                newRow.SyncCycle = syncCycle;
                newRow.SyncWay = syncWay;
                newRow.ChangeType = (int)changeType;
                newRow.LogDate = DateAndTime.Now;
                // Each new row starts with done false and a null LastChange, and gets a fresh
                // ChangeLogGuid.
                newRow.done = false;
                newRow.UserGuid = userSettings.UserGUID;
                newRow.WindowsAccount = userSettings.WindowsAccount;
                // GetXml serializes the whole DiffGram dataset. The string is kept in diffGramStr
                // so that a later failure can attach it to the exception.
                diffGramStr = diffGram.GetXml();
                // AboGuid and AppStart come from the app row passed in: the hsc row for modified
                // and deleted changes, the new psc or esc row for added ones.
                newRow.AboGuid = app.ALL_ABOGUID;
                newRow.AppStart = app.APP_START;
                newRow.SetLastChangeNull();

                newRow.DiffGram = diffGramStr;
                dtsChanges.ChangeLog.AddChangeLogRow(newRow);
            }
            catch (Exception ex)
            {
                ex.Data.Add("diffGramStr", diffGramStr);
                throw;
            }
        }
        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read subscription splits by user
        /// </summary>
        /// <param name="userGuid"></param>
        /// -----------------------------------------------------------------------------
        public DataSet ReadAboSplitsByUser(Guid userGuid)
        {
            // Every row gets an in-memory Mapped bit set to false. AbosSpsFindByPos sets it to
            // true, and TryAddAboSplits removes the column before the bulk copy.
            string selectSplitSqlSelectStatment = "SELECT *, cast(0 as Bit) as Mapped FROM dbo.AbosSPs WHERE UserGuid=@UserGuid";
            DataSet dSetAbosSplits = _sqldata.GetDataSet(selectSplitSqlSelectStatment, CommandType.Text, "@UserGuid", userGuid);
            // Renamed so that GetAboSplitsChanges finds the table under the name AbosSPs.
            dSetAbosSplits.Tables[0].TableName = "AbosSPs";
            return dSetAbosSplits;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Gets configurrations for split of a project
        /// </summary>
        /// <param name="isMyTask"></param>
        /// <param name="serverSettings"></param>
        /// <param name="userSettings"></param>
        /// -----------------------------------------------------------------------------
        public bool GetSplitInfos( bool isMyTask, ConfigData.ConfigRow serverSettings, ClientConfiguration.ClientConfigurationRow userSettings)
        {

            if (userSettings.CreateTaskAsOutlookType == 1)
            {
                // new outlook connector wants work and task, so never splits

                return false;
            }


            // The per-user setting wins over the server default: SplitMyTasks applies to own tasks
            // and SplitOtherTasks to all others, with SplitAssign and SplitAbos as the server
            // fallbacks.
            if (isMyTask)
            {
                if (!Information.IsDBNull(userSettings.SplitMyTasks))
                {
                    return userSettings.SplitMyTasks; // user has selected a split setting
                }
                else
                {
                    return serverSettings.SplitAssign;  // use default setting
                }
            }
            // Other tasks
            if (!Information.IsDBNull(userSettings.SplitOtherTasks))
            {
                return userSettings.SplitOtherTasks; // user has selected a split setting
            }
            // use default setting
            return serverSettings.SplitAbos;
        }

        private bool IsAbsenceTask( datasetAbos.AbosRow rowAbo )
        {
            // Both conditions must hold: AbsenceTaskSendOnly is set and the project name contains
            // the filter text. Contains is ordinal and case-sensitive, so with the filter "Abs"
            // the project "Abs 2" matches and "abs 2" does not.
            bool isAbsence = _serverSettings.AbsenceTaskSendOnly && rowAbo.ProjectName.Contains( _serverSettings.AbsenceFilterProjNameLike );
            return isAbsence;
        }


        /// <summary>
        ///     Check based on server config switchs wether a task has to be sent to ODB.
        ///     Applies to app or abo.
        /// </summary>
        /// <param name="aboGuid"></param>
        /// <returns></returns>
        public bool IsAbsenceTask(Guid aboGuid)
        {
            // With AbsenceTaskSendOnly off the answer is false without touching the database.
            // Otherwise one Abo row is checked directly, a missing Abo falls back to History, and
            // two or more Abo rows throw.
            if (!_serverSettings.AbsenceTaskSendOnly)
            {
                return false;
            }

            var dtsAbos = AboRead(aboGuid);

            int countAbos = dtsAbos.Abos.Count;
            if (countAbos == 1)
            {
                return IsAbsenceTask(dtsAbos.Abos[0]);
            }

            if (countAbos == 0)
            {
                // For an Abo that no longer exists, the newest non-empty project name recorded in
                // History is tested against the filter instead.
                string projName = AboProjectNameFromHistoryRead(aboGuid);
                if (!string.IsNullOrEmpty(projName))
                {
                    return projName.Contains(_serverSettings.AbsenceFilterProjNameLike);
                }
                else
                {
                    // Without an Abo or any History name the question cannot be answered, so the
                    // method throws with instructions for the user instead of guessing.
                    string msg = $"The query to check if a task is an absence task failed because the Abo with the ID:{aboGuid.ToString()} was not found. Also the Abo could not be found in the history.{Environment.NewLine}";
                    msg += "This error only occurs when there are Outlook appointments that are still linked to tasks of a project plan which was already deleted with an older version of Garvilix Server." + Environment.NewLine + Environment.NewLine;
                    msg += "There are two possibilities to continue: " + Environment.NewLine;
                    msg += "1. Delete the appointment in Outlook" + Environment.NewLine;
                    msg += "2. Assign an existing task to the appointment in Outlook" + Environment.NewLine;
                    throw new Exception(msg);
                }
            }

            throw new Exception("Multiple Abos found for new App");
        }

        public bool IsAbsenceTask(datasetApps.AppsRow rowApp)
        {
            // Delegates through ALL_ABOGUID, so the lookup rules of the GUID overload apply to
            // apps as well.
            return IsAbsenceTask(rowApp.ALL_ABOGUID);
        }


        private bool IsAllDayEvent( DateTime start, DateTime finish )
        {
            // All-day means the start is exactly midnight and the span is a whole number of days.
            // Midnight to midnight two days later gives 2.0 and is true; midnight to 12:00 gives
            // 0.5 and is false. Equal start and finish at midnight give 0 and also count as
            // all-day.
            if ( start == start.Date )
            {
                double days = finish.Subtract( start ).TotalDays;
                bool allDay = days % 1 == 0;
                return allDay;
            }

            return false;
        }

        private bool IsAllDayEvent(datasetSplitParts.AbosSPsRow splitPart, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            // Only the two GroupwareConnector values checked here can make a split all-day; any
            // other connector always yields false.
            if (userSettings.GroupwareConnector == "Outlook" || userSettings.GroupwareConnector == "Exchange")
            {
                if (IsAllDayEvent(splitPart.StartDate, splitPart.EndDate))
                {
                    return true;
                }
            }
            return false;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Creates a psc app
        /// </summary>
        /// <param name="rowApp"></param>
        /// -----------------------------------------------------------------------------
        public void PscAppCreate(datasetApps.AppsRow rowApp, long syncCycle, Guid psGuid)
        {
            // Insert-or-update of the AbosSPs row keyed by the app's APP_GUID; in read-only mode
            // nothing happens.
            if (!_serverSettings.ServerIsReadOnly)
            {
                var sqlCommand = string.Format("SELECT * FROM AbosSps where AppGuid='{0}'", rowApp.APP_GUID.ToString());

                using (var connection = new SqlConnection(_strCon))
                {
                    connection.Open();
                    var refConnection = connection;
                    using (var adapter = _sqldata.GetDataAdapter(sqlCommand, ref refConnection, true))
                    {
                        var dataSetSplitParts = new datasetSplitParts();
                        adapter.Fill(dataSetSplitParts, "AbosSps");

                        datasetSplitParts.AbosSPsRow drAbosSps;
                        // An existing split for the APP_GUID is overwritten, otherwise a new row
                        // is prepared.
                        if (dataSetSplitParts.AbosSPs.Rows.Count == 0)
                        {
                            // New row
                            drAbosSps = dataSetSplitParts.AbosSPs.NewAbosSPsRow();
                        }
                        else
                        {
                            drAbosSps = dataSetSplitParts.AbosSPs[0];
                        }

                        drAbosSps.PSGUID = psGuid;
                        drAbosSps.AboGuid = rowApp.ALL_ABOGUID;
                        drAbosSps.AppGuid = rowApp.APP_GUID;
                        drAbosSps.UserGuid = rowApp.ALL_UserGuid;
                        drAbosSps.EndDate = rowApp.APP_END;
                        drAbosSps.StartDate = rowApp.APP_START;
                        drAbosSps.SyncCycle = syncCycle;
                        // The app's APP_ID is stored as the split's Pos.
                        drAbosSps.Pos = rowApp.APP_ID;
                        // Sonst ReferenceFehler, Referenz auf fehlendes Feld im KeyFortition ??
                        drAbosSps.PROJ_ID = -1;

                        drAbosSps.ASSN_UID = -1;
                        drAbosSps.TASK_UID = -1;

                        // The new row is not yet in the table, so the count is still 0 here
                        // exactly when a row was created above.
                        if (dataSetSplitParts.AbosSPs.Rows.Count == 0)
                        {
                            dataSetSplitParts.AbosSPs.AddAbosSPsRow(drAbosSps);
                        }

                        // Update inserts or updates, depending on the row's state.
                        adapter.Update(dataSetSplitParts, "AbosSps");
                    }
                }
            }
        }

        int IHDA.PscAppsCount()
        {
            return Conversions.ToInteger(_sqldata.ExecuteScalar("SELECT Count(*) FROM AbosSPs", CommandType.Text));
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read abo splits by aboguid
        /// </summary>
        /// <param name="aboGuid"></param>
        /// -----------------------------------------------------------------------------
        public datasetSplitParts PscAppsReadByAboGuid(Guid aboGuid)
        {
            try
            {
                DataSet dSetAbosSps;
                datasetSplitParts dtsSplitParts;

                // Rows from the procedure are copied into the typed table with ImportRow, which
                // matches columns by name and keeps each row's state; columns the typed table
                // lacks are dropped.
                dSetAbosSps = _sqldata.GetDataSet("all_GetAllAbosSpsForAboGuid", CommandType.StoredProcedure, "@AboGuid", aboGuid);
                dSetAbosSps.Tables[0].TableName = "AbosSPs";

                dtsSplitParts = new datasetSplitParts();
                foreach (DataRow dr in dSetAbosSps.Tables[0].Rows)
                {
                    dtsSplitParts.AbosSPs.ImportRow(dr);
                }
                return dtsSplitParts;
            }
            catch (Exception ex)
            {
                // Every failure, including an unexpected result shape, is rewrapped with the same
                // message.
                throw new Exception("Cannot read pscApps for Abo from Garvilix database", ex);
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Finds an existing abo split by pos, project, taskuid etc and also marks it as mapped in the existing splits set.
        /// </summary>
        /// <param name="psInstance"></param>
        /// <param name="projID"></param>
        /// <param name="taskUid"></param>
        /// <param name="assnUid"></param>
        /// <param name="pos"></param>
        /// <param name="existingSplitParts"></param>
        /// <param name="returnedGuid"></param>
        /// <returns>
        ///     True if an existing abo split was found; otherwise false.
        /// </returns>
        /// <remarks>
        ///     Throws an exception if more than one abo split was found.
        /// </remarks>
        /// -----------------------------------------------------------------------------
        private bool AbosSpsFindByPos(Guid psInstance, int projID, int taskUid, int assnUid,
                                            int pos, DataSet existingSplitParts,
                                            ref Guid returnedGuid)
        {
            // Builds a DataTable.Select filter. With assnUid 0 or -1 the match uses TASK_UID,
            // otherwise ASSN_UID. For instance project 12, pos 3, assnUid -1 and taskUid 40 give
            // "PSGUID='<guid>' AND PROJ_ID=12 AND Pos=3 AND TASK_UID=40".
            string criterias = string.Format("PSGUID='{0}' AND PROJ_ID={1} AND Pos={2}", psInstance, projID, pos);
            if (assnUid == 0 | assnUid == -1)
            {
                criterias += string.Format(" AND TASK_UID={0}", taskUid);
            }
            else
            {
                criterias += string.Format(" AND ASSN_UID={0}", assnUid);
            }

            // The filter runs on the first table of the set, which must carry the Mapped column
            // written below, as tables from ReadAboSplitsByUser do.
            var foundRows = existingSplitParts.Tables[0].Select(criterias);
            if (foundRows.Count() == 0)
            {
                return false;
            }

            if (foundRows.Count() == 1)
            {
                foundRows[0]["Mapped"] = true; // tag row as being mapped to prevent later deletion
                returnedGuid = (Guid)foundRows[0]["AppGuid"];
                return true;
            }

            // Two or more matches throw instead of picking one.
            throw new Exception("More than one abo split were found by position.");
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Updates project subscription
        /// </summary>
        /// <param name="pscApps"></param>
        /// -----------------------------------------------------------------------------
        public void PscAppUpdate(datasetApps pscApps)
        {
            if (!_serverSettings.ServerIsReadOnly)
            {
                datasetSplitParts dtsAboSp;
                // Only the first app row is used; any further rows in pscApps are ignored.
                var guidAppEntryId = pscApps.Apps[0].APP_GUID;
                string sqlCommand = string.Format("SELECT * FROM AbosSps where AppGuid='{0}'", guidAppEntryId.ToString());
                using (var cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    var refCnn = cnn;
                    using (var adapter = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                    {
                        dtsAboSp = new datasetSplitParts();
                        adapter.Fill(dtsAboSp, "AbosSps");
                        int countRows = dtsAboSp.AbosSPs.Rows.Count;
                        if (countRows != 1)
                        {
                            if (countRows == 0)
                            {
                                // split part is missing
                                _traceLog.Warning("pscApp " + guidAppEntryId.ToString() + " not found!");
                                // A missing split is logged as a warning and skipped; nothing is
                                // created here.
                                return;
                            }

                            _traceLog.Warning("Duplicates for appGuid " + guidAppEntryId.ToString() + " in pscApps found and deleted!");
                            // Wenn mehr als Datensatz da ist, lösche Duplikate (muss aber einer da sein)
                            for (int idx = countRows - 1; idx >= 1; idx -= 1)
                            {
                                // Deleting from the end keeps row 0 and marks the others Deleted;
                                // the later Update sends their deletes together with the change to
                                // row 0. With three rows, indexes 2 and 1 are deleted.
                                dtsAboSp.AbosSPs[idx].Delete();
                            }
                        }

                        // modify first row
                        datasetSplitParts.AbosSPsRow drAbosSp = dtsAboSp.AbosSPs[0];
                        drAbosSp.AboGuid = pscApps.Apps[0].ALL_ABOGUID;
                        drAbosSp.StartDate = pscApps.Apps[0].APP_START;
                        drAbosSp.EndDate = pscApps.Apps[0].APP_END;
                        drAbosSp.PROJ_ID = pscApps.Apps[0].MSP_PROJ_ID;
                        drAbosSp.TASK_UID = pscApps.Apps[0].MSP_TASK_UID;
                        drAbosSp.UserGuid = pscApps.Apps[0].ALL_UserGuid;
                        // Writes the modified first row and any deletions in one Update call.
                        adapter.Update(dtsAboSp, "AbosSps");
                    }
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Deletes a project subscription
        /// </summary>
        /// <param name="appGuid"></param>
        /// -----------------------------------------------------------------------------
        void IHDA.PscAppDelete(Guid appGuid)
        {
            // The catch rethrows unchanged, so failures from DoSQL reach the caller as they are.
            if (!_serverSettings.ServerIsReadOnly)
            {
                try
                {
                    string sql = string.Format("DELETE FROM AbosSPs where AppGuid='{0}'", appGuid.ToString());

                    _sqldata.DoSQL( sql) ;
                }
                catch (Exception)
                {
                    throw;
                }
            }
        }

        public int HscAppsWoAboGuidCount()
        {
            // Counts the Apps rows that have no ALL_ABOGUID.
            return Conversions.ToInteger(_sqldata.ExecuteScalar("SELECT COUNT(*) FROM Apps where ALL_ABOGUID IS NULL", CommandType.Text));
        }


        /// <summary>
        ///     Read app by guid
        /// </summary>
        /// <param name="appGuid"></param>
        public datasetApps HscAppRead(Guid appGuid)
        {
            var dtsApps = new datasetApps();

            DataSet temp = dtsApps;
            // The typed dataset is filled in place through the ref argument, so dtsApps holds the
            // result even though the helper's return value is ignored.
            _sqldata.GetDataSet("all_GetAppByGUID", CommandType.StoredProcedure, "@guid", appGuid, ref temp);


            return dtsApps;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read apps by giving guid of user
        /// </summary>
        /// <param name="userGuid"></param>
        public datasetApps HscAppsRead(Guid userGuid)
        {
            var temp = new datasetApps();
            DataSet localGetDataSet1()
            {
                DataSet argtemp = temp;
                var ret = _sqldata.GetDataSet("all_ReadAppsByUserGuid", CommandType.StoredProcedure, new object[] { userGuid }, ref argtemp);
                return ret;
            }

            // The local function passes the typed dataset as a DataSet by ref, and its result is
            // cast back; the cast throws if the helper returns a dataset of another type.
            temp = (datasetApps)localGetDataSet1() ;

            // since we append sql string it can be that not only the apps but also the users table is attached
            // so we only sort the apps;

            // -> create a data view
            var appsView = new DataView(temp.Apps, String.Empty, "APP_START ASC", DataViewRowState.CurrentRows);

            // The rows, sorted by APP_START ascending, are copied into a fresh dataset through
            // ToTable and Merge, so any other tables the procedure returns are left behind.
            var appsTable = new datasetApps();

            // -> creata a datatable that gets filled with the sorted data of the dataview
            appsTable.Merge(appsView.ToTable("Apps"));

            // Filter for Absence Only option
            if (_serverSettings.BodyLayoutFor == "RuS" && _serverSettings.AutoLinkAllAssignmentsWithFilter)
            {
                // The loop runs backwards so removing a row does not shift the rows still to be
                // visited.
                for (int i = appsTable.Apps.Rows.Count - 1; i >= 0; i--)
                    {
                    var app = appsTable.Apps[i];
                    // One AboRead per app; apps whose Abo no longer exists are kept.
                    datasetAbos dtsAbos = this.AboRead(app.ALL_ABOGUID);
                    if (dtsAbos.Abos.Any())
                    {
                        var abo = dtsAbos.Abos[0];
                        // Apps whose Abo project name lacks the absence filter text are removed,
                        // so only matching apps remain.
                        if (!abo.ProjectName.Contains(_serverSettings.AbsenceFilterProjNameLike))
                        {
                            appsTable.Apps.RemoveAppsRow(app);
                        }
                    }
                }
            }

            return appsTable;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Read all apps
        /// </summary>
        public datasetApps HscAppsReadAll()
        {
            datasetApps dtsApps = new datasetApps();
            using (var cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                var refCnn = cnn;
                using (var sqlAdapApps = _sqldata.GetDataAdapter("SELECT * FROM Apps", ref refCnn))
                {
                    // Loads every Apps row of all users with no filter.
                    sqlAdapApps.Fill(dtsApps, "Apps");
                }
            }
            return dtsApps;
        }

        public void HscAppCreate(datasetApps dtsApps)
        {
            // Inserts new apps after capping long text fields; in read-only mode nothing happens.
            if (!_serverSettings.ServerIsReadOnly)
            {

                // TRUNCATE FIELDS IF NEEDED
                EnsureDatabaseAppsFieldLengths(dtsApps);

                // Only the first app's GUID is checked for an existing row, not the GUIDs of other
                // rows in dtsApps.
                var appEntryId = dtsApps.Apps[0].APP_GUID;

                string sqlCommand = string.Format("SELECT * FROM Apps WHERE APP_GUID='{0}'", appEntryId.ToString());

                using (var cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    var refCnn = cnn;

                    using (var adapterSql = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                    {

                        var appsDataset = new datasetApps();
                        adapterSql.Fill(appsDataset, "Apps");

                        int countRows = appsDataset.Apps.Rows.Count;
                        if (countRows > 0)
                        {
                            // An existing row for that GUID raises ConstraintException before
                            // anything is written.
                            throw new ConstraintException("Trying to insert a duplicate App catched");
                        }

                        // Merge keeps the incoming rows' states, so Added rows stay Added and
                        // Update inserts them.
                        appsDataset.Merge(dtsApps);
                        adapterSql.Update(appsDataset, "Apps");
                    }

                }
            }
        }


        private bool IsLengthOk(bool isValueNull, Func<string> valueProvider, int maxLength)
        {
            // The value is read through the delegate only after the null flag is checked, so a
            // null column is never read. A 300-character value with maxLength 255 gives false; a
            // null string from the delegate gives true.
            if (isValueNull)
            {
                return true;
            }

            string value = valueProvider();
            if (value != null && value.Length > maxLength)
            {
                return false;
            }

            return true;
        }

        public void HscAppsUpdate(datasetApps dtsApps)
        {
            // Update or Insert Recordset
            if (!_serverSettings.ServerIsReadOnly)
            {
                // Long text fields are capped first; Update then applies every pending insert,
                // update and delete in the Apps table.
                EnsureDatabaseAppsFieldLengths(dtsApps);

                using (var cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    var refCnn = cnn;
                    using (
                        var sqlAdapApps = _sqldata.GetDataAdapter("SELECT * FROM Apps", ref refCnn,
                                                                   true))
                        sqlAdapApps.Update(dtsApps, "Apps");
                }
            }
        }

        private void TraceLengthWarning(string name, string value, datasetApps.AppsRow app)
        {
        }

        /// TRUNCATE LONG VALUES
        private void EnsureDatabaseAppsFieldLengths(datasetApps dtsApps)
        {
            // Caps six text columns at 255 characters in place; a 300-character subject keeps its
            // first 255. Truncating a loaded row changes its state to Modified, so the next Update
            // writes it.
            foreach (datasetApps.AppsRow app in dtsApps.Apps)
            {

                if (!IsLengthOk(app.IsAPP_ENTRY_IDNull(), () => app.APP_ENTRY_ID, 255))
                {
                    this.TraceLengthWarning("APP_ENTRY_ID", app.APP_ENTRY_ID, app);
                    app.APP_ENTRY_ID = app.APP_ENTRY_ID.Substring(0, 255);
                }

                if (!IsLengthOk(app.IsAPP_BILLING_INFORMATIONNull(), () => app.APP_BILLING_INFORMATION, 255))
                {
                    this.TraceLengthWarning("APP_BILLING_INFORMATION", app.APP_BILLING_INFORMATION, app );
                    app.APP_BILLING_INFORMATION = app.APP_BILLING_INFORMATION.Substring(0, 255);
                }

                if (!IsLengthOk(app.IsAPP_SUBJECTNull(), () => app.APP_SUBJECT, 255))
                {
                    this.TraceLengthWarning("APP_SUBJECT", app.APP_SUBJECT, app);
                    app.APP_SUBJECT = app.APP_SUBJECT.Substring(0, 255);
                }

                if (!IsLengthOk(app.IsAPP_CATEGORIESNull(), () => app.APP_CATEGORIES, 255))
                {
                    this.TraceLengthWarning("APP_CATEGORIES", app.APP_CATEGORIES, app );
                    app.APP_CATEGORIES = app.APP_CATEGORIES.Substring(0, 255);
                }

                if (!IsLengthOk(app.IsAPP_MESSAGE_CLASSNull(), () => app.APP_MESSAGE_CLASS, 255))
                {
                    this.TraceLengthWarning("APP_MESSAGE_CLASS", app.APP_MESSAGE_CLASS, app);
                    app.APP_MESSAGE_CLASS = app.APP_MESSAGE_CLASS.Substring(0, 255);
                }

                if (!IsLengthOk(app.IsMSP_TASK_NAMENull(), () => app.MSP_TASK_NAME, 255))
                {
                    this.TraceLengthWarning("MSP_TASK_NAME", app.MSP_TASK_NAME, app);
                    app.MSP_TASK_NAME = app.MSP_TASK_NAME.Substring(0, 255);
                }

            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Delete app with given guid
        /// </summary>
        /// <param name="appGuid"></param>
        void IHDA.HscAppDelete(Guid appGuid)
        {
            if (!_serverSettings.ServerIsReadOnly)
            {
                string sql = string.Format("DELETE FROM Apps WHERE APP_GUID='{0}'", appGuid.ToString())   ;
                // The DELETE runs through ExecuteScalar and its result is not used, so nothing
                // reports whether a row matched.
                _sqldata.ExecuteScalar( sql );
            }
        }

        internal void HscAppsDelete(Guid appGuid)
        {
            ((IHDA)this).HscAppDelete(appGuid);
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Delete apps within database with given user guid
        /// </summary>
        /// <param name="userGuid"></param>
        public void HscAppsDeleteByUser(Guid userGuid)
        {
            if (!_serverSettings.ServerIsReadOnly)
            {
                // Removes every Apps row of the user at once; in read-only mode nothing is
                // deleted.
                string sql = string.Format("DELETE FROM Apps WHERE ALL_USERGUID='{0}'", userGuid.ToString())  ;
                _sqldata.ExecuteScalar( sql );
            }
        }


        public int MappingsCount()
        {
            return Conversions.ToInteger(_sqldata.ExecuteScalar("SELECT Count(*) FROM Mappings", CommandType.Text));
        }

        /// <summary>
        ///     Adds a mapping
        /// </summary>
        /// <param name="dtsMap"></param>
        public void MappingAdd(datasetMappings dtsMap)
        {
            // Read and update (to set alle necessary columns

            if (!_serverSettings.ServerIsReadOnly)
            {
                // Loads any mapping rows already stored for the AppGuid, adds a copy of the first
                // incoming row and inserts it with Update; only dtsMap.Mappings[0] is used.
                datasetMappings dtsMappings = new datasetMappings();
                var appGuid = dtsMap.Mappings[0].AppGUID;
                string sqlCommand = string.Format("SELECT * FROM Mappings WHERE AppGuid='{0}'", appGuid);

                using (SqlConnection connection = new SqlConnection(_strCon))
                {
                    connection.Open();
                    SqlConnection refConnection = connection;
                    using (SqlDataAdapter sqlAdapMappings = _sqldata.GetDataAdapter(sqlCommand, ref refConnection, true))
                    {
                        sqlAdapMappings.Fill(dtsMappings, "Mappings");
                        datasetMappings.MappingsRow row = dtsMappings.Mappings.NewMappingsRow();
                        // The ItemArray getter returns a new array, so the added row does not
                        // share storage with the source row.
                        row.ItemArray = (object[])dtsMap.Mappings[0].ItemArray;
                        dtsMappings.Mappings.AddMappingsRow(row);
                        sqlAdapMappings.Update(dtsMappings, "Mappings");
                    }
                }
            }
        }

        /// <summary>
        ///     Reads the mapping of an app
        /// </summary>
        /// <param name="appGuid"></param>
        /// <returns></returns>
        public datasetMappings MappingRead(Guid appGuid)
        {
            var dtsMappings = new datasetMappings();
            string sqlCommand = string.Format("SELECT * FROM Mappings WHERE AppGuid='{0}'", appGuid);
            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                using (SqlDataAdapter sqlAdapMappings = _sqldata.GetDataAdapter(sqlCommand, ref refCnn))
                {
                    sqlAdapMappings.Fill(dtsMappings, "Mappings");
                }
            }

            return dtsMappings;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Update Mapping table
        /// </summary>
        /// <param name="dtsMap"></param>
        public void MappingUpdate(datasetMappings dtsMap)
        {
            // Update
            if (!_serverSettings.ServerIsReadOnly)
            {
                var dtsMappings = new datasetMappings();
                // Throws when no mapping exists; otherwise overwrites every column of the first
                // stored row, keys included, with the first incoming row and writes it back.
                var appGuid = dtsMap.Mappings[0].AppGUID;
                string sqlCommand = string.Format("SELECT * FROM Mappings WHERE AppGuid='{0}'", appGuid);
                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    using (SqlDataAdapter sqlAdapMappings = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                    {
                        sqlAdapMappings.Fill(dtsMappings, "Mappings");
                        if (dtsMappings.Mappings.Count == 0)
                        {
                            throw new Exception(string.Format("There is no mapping for AppGuid {0}", appGuid));
                        }
                        dtsMappings.Mappings[0].ItemArray = (object[])dtsMap.Mappings[0].ItemArray;
                        sqlAdapMappings.Update(dtsMappings, "Mappings");
                    }
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Update a complete Mapping datatable
        /// </summary>
        /// <param name="dtsMaps"></param>
        public void MappingUpdateAll(datasetMappings dtsMaps)
        {
            // Update
            if (!_serverSettings.ServerIsReadOnly)
            {
                // Applies every pending insert, update and delete in the Mappings table of
                // dtsMaps.
                string sqlCommand = string.Format("SELECT * FROM Mappings");
                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    using (SqlDataAdapter sqlAdapMappings = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                    {
                        sqlAdapMappings.Update(dtsMaps, "Mappings");
                    }
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Delete from mapping table
        /// </summary>
        /// <param name="appGuid"></param>
        public void MappingDelete(Guid appGuid)
        {
            if (!_serverSettings.ServerIsReadOnly)
            {
                var dtsMappings = new datasetMappings();
                string sqlCommand = string.Format("SELECT * FROM Mappings WHERE AppGuid='{0}'", appGuid);
                using (var cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    var refCnn = cnn;
                    using (SqlDataAdapter sqlAdapMappings = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                    {
                        sqlAdapMappings.Fill(dtsMappings, "Mappings");
                        int rowsCount = dtsMappings.Mappings.Rows.Count;
                        // Exactly one row is deleted, zero rows are only logged, and more than one
                        // row throws.
                        if (rowsCount == 1)
                        {
                            dtsMappings.Mappings[0].Delete();
                        }

                        else if (rowsCount == 0)
                        {
                            _traceLog.Verbose(String.Format("Mapping {0} has already been deleted!", appGuid));
                        }
                        else
                        {
                            throw new Exception("Multiple mappings for AppGuid!");
                        }

                        // When nothing was deleted, this Update sends no statements.
                        sqlAdapMappings.Update(dtsMappings, "Mappings");
                    }
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Writes the history rows
        /// </summary>
        /// <param name="dtsHistory"></param>
        public void HistoryAdd(datasetHistory dtsHistory)
        {
            // Writes every pending row of the History table; HistoryUpdate calls this too, since
            // Update picks insert, update or delete from each row's state. There is no read-only
            // check.
            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                using (SqlDataAdapter sqlAdapHistory = _sqldata.GetDataAdapter("SELECT * FROM History", ref refCnn, true))
                {
                    sqlAdapHistory.Update(dtsHistory, "History");
                }
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Reads the history rows matching the filter
        /// </summary>
        /// <param name="filter"></param>
        /// <returns></returns>
        public datasetHistory HistoryRead(string filter)
        {
            datasetHistory dtsHistory = new datasetHistory();
            // filter is appended verbatim after WHERE, so it must be a valid SQL condition on
            // History.
            string sqlCommand = "SELECT * FROM History" + " WHERE " + filter;

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                using (SqlDataAdapter sqlAdapHistory = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                {
                    sqlAdapHistory.Fill(dtsHistory, "History");
                }
            }

            return dtsHistory;
        }

        public void HistoryMarkEventswithoutChangeAsSent(Guid userGuid)
        {
            // Marks the user's unsent rows whose start and end did not change. Both starts must be
            // non-null, and because SQL comparisons with NULL are unknown, a null OldEnd or NewEnd
            // also leaves the row unmarked. OldStart=NewStart=09:00 and OldEnd=NewEnd=10:00 is
            // marked; a null OldEnd is not.
            var SQLUPDATE = "UPDATE dbo.History SET SendDate = @SendDate WHERE (UserGuid = @UserGuid AND SendDate is NULL) and not ((OldStart <> NewStart) or (OldEnd <> NewEnd) or (NewStart is Null) or (OldStart is Null))";

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                using (SqlCommand command = new SqlCommand(SQLUPDATE, cnn))
                {
                    // SendDate comes from the application clock, not from the database.
                    command.Parameters.AddWithValue("@SendDate", DateTime.Now);
                    command.Parameters.AddWithValue("@UserGuid", userGuid);
                    // A fixed 90-second timeout is used in place of the configured CommandTimeout.
                    command.CommandTimeout = 90;
                    command.ExecuteNonQuery();
                }
            }

        }

        public void HistoryUpdate(datasetHistory dtsHistory)
        {
            HistoryAdd(dtsHistory);
        }


        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Reads the ODB apps of a windows account
        /// </summary>
        /// <param name="windowsAccount"></param>
        /// <returns></returns>
        public datasetApps GetODBAppsbyWindowsAccount(string windowsAccount)
        {
            try
            {
                DataSet dtsApps = new datasetApps();
                // The typed dataset is filled in place and the helper's return value is cast back;
                // any error is logged and turned into null.
                return (datasetApps)_sqldata.GetDataSet("odb_GetAppsByWindowsAccount", CommandType.StoredProcedure, new object[] { windowsAccount }, ref dtsApps);
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex);
                return null;
            }
        }

        public int CountUserODBActionsDoneFromOtherGarvilixClients(Guid userGuid, Guid currentGarvilixClientProfileGuid)
        {
            // Counts the user's ODB_ActionsDone rows, joined to ODB_Actions, whose ProfileGuid is
            // set and differs from the current profile.
            string sqlCommand = string.Format("select COUNT(*) from dbo.ODB_ActionsDone inner join dbo.ODB_Actions on dbo.ODB_ActionsDone.ActionGuid = dbo.ODB_Actions.ActionGuid where (UserGuid = '{0}') and (dbo.ODB_ActionsDone.ProfileGuid is not null) and (dbo.ODB_ActionsDone.ProfileGuid != '{1}')", userGuid, currentGarvilixClientProfileGuid);
            return Conversions.ToInteger(_sqldata.ExecuteScalar(sqlCommand, CommandType.Text));
        }

        private string Null2Empty(object invalue)
        {
            // DBNull becomes an empty string; any other value goes through Conversions.ToString.
            if (invalue == DBNull.Value)
            {
                return "";
            }
            else
            {
                return Conversions.ToString(invalue);
            }
        }

        private int Null2Zero(object invalue)
        {
            // DBNull becomes 0; any other value goes through Conversions.ToInteger, which throws
            // on non-numeric input.
            if (invalue == DBNull.Value)
            {
                return 0;
            }
            else
            {
                return Conversions.ToInteger(invalue);
            }
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Build the resource string from TaskWithResource table
        /// </summary>
        /// <param name="dtsTaskWithResources"></param>
        public string ConcatResourceNames(DataSet dtsTaskWithResources)
        {
            var resources = "";
            foreach (DataRow dr in dtsTaskWithResources.Tables[0].Rows)
            {
                // Joins the non-null RES_NAME values of all rows with "/": the rows "A", null and
                // "B" give "A/B", and no rows give an empty string.
                if (!Information.IsDBNull(dr["RES_NAME"]))
                {
                    resources = resources + Conversions.ToString(Interaction.IIf(string.IsNullOrEmpty(resources), "", "/")) + Conversions.ToString(dr["RES_NAME"]);
                }
            }

            return resources;
        }

        /// -----------------------------------------------------------------------------
        /// <summary>
        ///     Outlook needs allday events
        /// </summary>
        /// <param name="dateToBuild"></param>
        /// <param name="isEndDate"></param>
        /// <returns></returns>
        public DateTime BuildAboDate(object dateToBuild, bool isEndDate=false)
        {
            try
            {
                // Starts from now, so a DBNull input yields today's midnight, without the extra
                // day even for end dates.
                var dt = DateAndTime.Now;
                int offsetDays = 0;

                if (isEndDate)
                {
                    offsetDays = 1;
                }

                if (!Information.IsDBNull(dateToBuild))
                {
                    var dat = Conversions.ToDate(dateToBuild);
                    dt = dat.AddDays(offsetDays);
                }
                // Rebuilding from year, month and day drops the time of day and gives a value of
                // kind Unspecified.
                dt = new DateTime(dt.Year, dt.Month, dt.Day);
                return dt;
            }
            catch (Exception ex)

            {
                // Errors are logged with the input's text, and default(DateTime) is returned.
                _traceLog.Error(ex, dateToBuild.ToString());
            }
            return default;
        }

        private bool ValueEquals(object item1, object item2)
        {
            //convert first null value  to be same as second to avoid object type problems later
            if (item1 is string && item1.ToString().Length == 0 && item2 is DBNull)
            {
                return true;
            }
            // Types are compared by their full type name as text.
            if (item1.GetType().ToString() == "System.DBNull")
            {
                if (item2.GetType().ToString() == "System.DBNull")
                {
                    return true;
                }
                else if (item2.GetType().ToString() == "System.String")
                {
                    if (string.IsNullOrEmpty(item2.ToString()))
                    {
                        return true;
                    }
                    return false;
                }

                return false;
            }
            else if (item2.GetType().ToString() == "System.DBNull")
            {
                // A non-null value against DBNull is always a difference.
                return false;
            }
            else
            {
                // The switch goes by the first value's type and converts the second to it. Any
                // type not listed throws NotSupportedException, which stops the whole comparison.
                switch (item1.GetType().ToString())
                {
                    case "System.Int32":
                        {
                            if (Conversions.ToInteger(item1) == Conversions.ToInteger(item2))
                            {
                                return true;
                            }

                            break;
                        }

                    case "System.DateTime":
                        {
                            var dt1 = Conversions.ToDate(item1);
                            var dt2 = Conversions.ToDate(item2);
                            if (Math.Abs(dt1.Subtract(dt2).TotalMinutes) < 1d)  // tolerate time differences between server and client below one minute
                            {
                                return true;
                            }
                            break;
                        }
                    case "System.String":
                        {
                            // Strings are trimmed, cleaned by ReplaceNonAsciiWithQuestionMark,
                            // stripped of CR/LF pairs and compared ignoring case, so "Team
                            // Meeting\r\n" equals "teammeeting".
                            var s1 = item1.ToString().Trim();
                            var s2 = item2.ToString().Trim();

                            s1 = ReplaceNonAsciiWithQuestionMark(s1);
                            s2 = ReplaceNonAsciiWithQuestionMark(s2);

                            s1 = s1.Replace("\r\n", "");
                            s2 = s2.Replace("\r\n", "");
                            if (s1.Equals(s2, StringComparison.OrdinalIgnoreCase))
                            {
                                return true;
                            }
                            break;
                        }

                    case "System.Guid":
                        {
                            // GUIDs must match exactly; the cast throws if the second value is not
                            // a Guid.
                            if (((Guid)item1).Equals((Guid)item2))
                            {
                                return true;
                            }
                            break;
                        }

                    case "System.Boolean":
                        {
                            if (Conversions.ToBoolean(item1) == Conversions.ToBoolean(item2))
                            {
                                return true;
                            }
                            break;
                        }
                    // Decimals within 1 of each other count as equal, for example 10.5 and 11.
                    case "System.Decimal":
                        {
                            decimal num1 = Conversions.ToDecimal(item1);
                            decimal num2 = Conversions.ToDecimal(item2);

                            decimal diff = Math.Abs(num1 - num2);
                            if (diff < 1) // if difference is less then 1 minute, so smaller that psc decimal minute -> ignore change
                            {
                                return true;
                            }

                            break;
                        }

                    default:
                        {
                            throw new NotSupportedException(string.Format("Comparing values of type {0} is not supported.", item1.GetType()));
                        }
                }

                return false;
            }
        }
        private string ReplaceNonAsciiWithQuestionMark(string unicodeString)

        {
            // Removes tabs, one further character given by its code, and all spaces, then converts
            // the rest to ASCII, where the encoder replaces every unmappable character with "?".
            // Both compared strings go through the same steps, so two different non-ASCII letters
            // end up equal.
            var asciiEncoder = Encoding.ASCII;
            var unicodeEncoder = Encoding.Unicode;

            // Enforced Replacements
            unicodeString = unicodeString.Replace(Conversions.ToString('\t'), "");
            unicodeString = unicodeString.Replace(Conversions.ToString(Strings.Chr(160)), "");
            unicodeString = unicodeString.Replace(" ", "");

            // The text is first encoded as UTF-16 bytes so that Encoding.Convert can map them to
            // ASCII.
            byte[] bytes = unicodeEncoder.GetBytes(unicodeString);

            // convert indirectly from unicode to ascii and firing
            // the ? chars for missing chars
            byte[] bytesconv = Encoding.Convert(unicodeEncoder, asciiEncoder, bytes);


            var c = new char[asciiEncoder.GetCharCount(bytesconv, 0, bytesconv.Length) + 1];

            asciiEncoder.GetChars(bytesconv, 0, bytesconv.Length, c, 0);

            var asciiString2 = new string(c);

            return asciiString2;
        }

        public void LogChangesToDiffGramHistory(datasetChangeLog dtsChanges)
        {
            // Copies every ChangeLog row into a new DiffGramHistory row stamped with the current
            // time and writes them all with one Update; errors are logged and rethrown.
            try
            {
                var dgh = new DiffGramHistoryType();

                foreach (datasetChangeLog.ChangeLogRow cr in dtsChanges.ChangeLog)
                {
                    var newRow = dgh.DiffGramHistory.NewDiffGramHistoryRow();
                    newRow.AppGuid = cr.AppGuid;
                    newRow.ChangeLogGuid = cr.ChangeLogGuid;
                    newRow.DiffGram = cr.DiffGram;
                    newRow.ChangeType = cr.ChangeType;
                    newRow.InsertedAt = DateAndTime.Now;
                    newRow.SyncCycle = cr.SyncCycle;
                    newRow.SyncWay = cr.SyncWay;
                    newRow.UserGuid = cr.UserGuid;
                    newRow.WindowsAccount = cr.WindowsAccount;
                    dgh.DiffGramHistory.AddDiffGramHistoryRow(newRow);
                }

                using (SqlConnection cnn = new SqlConnection(_strCon))
                {
                    cnn.Open();
                    SqlConnection refCnn = cnn;
                    using (SqlDataAdapter sqlAdapUsers = _sqldata.GetDataAdapter("SELECT * FROM dbo.DiffGramHistory", ref refCnn, true))
                    {
                        sqlAdapUsers.Update(dgh, "DiffGramHistory");
                    }
                }
            }
            catch (Exception ex)
            {
                _traceLog.Error(ex);
                throw;
            }
        }

        /// <summary>
        /// Loads the whole ValidationErrorsSent table before adding one row, so the load grows with
        /// the table; only the new Added row is written.
        /// </summary>
        public void ValidationErrorsSentAdd(Guid appGuid, int errorType)
        {
            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                using (SqlDataAdapter sqlAdapValidationErrorsSent = _sqldata.GetDataAdapter("select * from ValidationErrorsSent", ref refCnn, true))
                {
                    var dtsValidationErrorsSent = new datasetValidationErrorsSent();
                    sqlAdapValidationErrorsSent.Fill(dtsValidationErrorsSent, "ValidationErrorsSent");
                    var row = dtsValidationErrorsSent.ValidationErrorsSent.NewValidationErrorsSentRow();
                    row.AppGuid = appGuid;
                    row.ErrorType = errorType;
                    row.SentTime = DateTime.Now;
                    dtsValidationErrorsSent.ValidationErrorsSent.AddValidationErrorsSentRow(row);
                    sqlAdapValidationErrorsSent.Update(dtsValidationErrorsSent, "ValidationErrorsSent");
                }
            }
        }


        public datasetValidationErrorsSent ValidationErrorsSentRead(Guid appGuid, int errorType)
        {
            var dtsValidationErrorsSent = new datasetValidationErrorsSent();
            // The table name goes in as the first format argument, giving "SELECT * FROM
            // ValidationErrorsSent WHERE AppGuid = '<guid>' and ErrorType=<n>".
            string sqlCommand = string.Format("SELECT * FROM {0} WHERE AppGuid = '{1}' and ErrorType={2} ", "ValidationErrorsSent", appGuid, errorType);
            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                using (SqlDataAdapter sqlAdapValidationErrorsSent = _sqldata.GetDataAdapter(sqlCommand, ref refCnn, true))
                {
                    sqlAdapValidationErrorsSent.Fill(dtsValidationErrorsSent, "ValidationErrorsSent");
                }
            }

            return dtsValidationErrorsSent;
        }


        /************************ Propagation as Status Handling **********************/

        /// <summary>
        /// Read a project from the Garvilix PrC database (AP)
        /// </summary>
        /// <param name="projGuid"></param>
        /// <returns></returns>
        public datasetPrC ReadProject(Guid projGuid)
        {
            var dtsProject = new datasetPrC();

            using (SqlConnection cnn = new SqlConnection(_strCon))
            {
                cnn.Open();
                SqlConnection refCnn = cnn;
                // Reads the row with the given ProjectGUID from PrC.Projects into the Projects
                // table; no match leaves the table empty.
                using (SqlDataAdapter sqlAdapProject = _sqldata.GetDataAdapter(string.Format("SELECT * FROM PrC.Projects WHERE ProjectGUID='{0}'", projGuid.ToString()), ref refCnn))
                {
                    sqlAdapProject.Fill(dtsProject, "Projects");
                }
            }
            return dtsProject;
        }


        public bool ProcessPublishQueue()
        {
            // Runs PrC.ProcessPublishQueue inside its own transaction. It returns true only when
            // both the procedure and the commit succeed; every failure is logged, rolled back and
            // reported as false.
            using (SqlConnection connection = new SqlConnection(_strCon))
            {
                connection.Open();

                SqlCommand command = new SqlCommand();
                command.Connection = connection;
                SqlTransaction transaction;

                transaction = connection.BeginTransaction();

                command.Transaction = transaction;
                command.CommandText = "PrC.ProcessPublishQueue";
                command.CommandType = CommandType.StoredProcedure;
                // 600 seconds, overriding the configured CommandTimeout for this one procedure.
                command.CommandTimeout = 600;

                try
                {
                    command.ExecuteNonQuery();
                    transaction.Commit();
                }
                catch (Exception ex)
                {
                    _traceLog.Error(ex, "Execution of PrC.ProcessPublishQueue failed. Rolling back transaction.");
                    try
                    {
                        transaction.Rollback();
                    }
                    catch (Exception ex2)
                    {
                        _traceLog.Error(ex2, "Rollback of PrC.ProcessPublishQueue transaction failed.");
                        // A failed rollback is logged as well; the result is false in both cases.
                        return false;
                    }
                    return false;
                }
            }
            return true;
        }


        public void ProcessStatusingQueue()
        {
            // Same transaction pattern as ProcessPublishQueue, but no timeout is set, so
            // SqlCommand's default of 30 seconds applies, and failures are only logged, leaving
            // the caller unable to tell success from failure.
            using (SqlConnection connection = new SqlConnection(_strCon))
            {
                connection.Open();

                SqlCommand command = new SqlCommand();
                command.Connection = connection;
                SqlTransaction transaction;

                transaction = connection.BeginTransaction();

                command.Transaction = transaction;
                command.CommandText = "PrC.ProcessStatusingQueue";
                command.CommandType = CommandType.StoredProcedure;

                try
                {
                    command.ExecuteNonQuery();
                    transaction.Commit();
                }
                catch (Exception ex)
                {
                    _traceLog.Error(ex, "Execution of PrC.ProcessStatusingQueue failed. Rolling back transaction.");
                    try
                    {
                        transaction.Rollback();
                    }
                    catch (Exception ex2)
                    {
                        _traceLog.Error(ex2, "Rollback of PrC.ProcessStatusingQueue transaction failed.");
                    }
                }
            }
        }
    }

}
