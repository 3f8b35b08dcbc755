/*
 * Collects fixed strings for database access: full SQL statements, SQL templates with
 * composite-format placeholders, bare object names such as table names, and a build value.
 * Templates containing {0} or {1} are not valid SQL until arguments replace the markers, and the
 * arguments must follow the marker numbers. Name-only values carry no SQL syntax and are meant to
 * be called or used by name. The class holds constants only and keeps no state.
 */
namespace Garvilix.Server.HDA;

using System.Linq;

/// <summary>
/// Constant definitions that are mostpart SQL commands.
/// </summary>
internal class SQLConstants
{
    public const string C_EXPECTED_DB_BUILD = "15";

    public const string SELECT_UserSettingsCount = "SELECT COUNT(*) FROM UserClientSettings";
    public const string SQL_GetClientConfiguration = "all_GetClientConfiguration";
    public const string SQL_GetUserSettings = "all_GetUserSettings";

    public const string CONST_VALIDATIONERROSSENT_TABLE_NAME = "ValidationErrorsSent";

    /// <summary>
    /// Stamps FastLaneLastCheck with the database server's clock through GETDATE(), not the
    /// client's, on the single Ini row with IniID 1; the select below reads that same row back.
    /// </summary>
    public const string SQL_UPDATE_INI_FastLaneLastCheck = "update Ini Set FastLaneLastCheck=GETDATE() where IniID=1";
    public const string SQL_SELECT_INI_FastLaneLastCheck = "select FastLaneLastCheck from Ini where IniID=1";

    public const string CONST_USERS_TABLE_NAME = "Users";
    public const string SQL_Get_USER_GUID = "all_GetUserGUID";
    public const string SQL_Insert_USER_windowsAccount = "all_InsertUserByWin";

    public const string SQL_USER_READ = @"SELECT * FROM Users WHERE UserGUID='{0}'";
    /// <summary>
    /// The {0} value lands inside N'...', a Unicode literal, so non-ASCII addresses compare as
    /// written; one address shared by several settings rows yields several user rows.
    /// </summary>
    public const string SQL_USER_READ_BY_EMAIL = "SELECT Users.UserGUID, Users.Username, Users.WindowsAccount, Users.ADGUID, Users.ResGuid, Users.RESUID FROM Users INNER JOIN UserClientSettings ON Users.UserGUID = UserClientSettings.UserGUID WHERE (UserClientSettings.EMailAddress = N'{0}')";
    /// <summary>
    /// Returns every user except the one fixed UserGUID, sorted by WindowsAccount.
    /// </summary>
    public const string SQL_USERS_READ = "SELECT * FROM Users WHERE UserGUID <> '69DD6757-30DC-4955-8BA4-2D649B814BEA' ORDER BY WindowsAccount";
    /// <summary>
    /// Finds users whose settings row has no EMailAddress and whose WindowsAccount appears on more
    /// than one settings row; row_number partitioned by windowsaccount then keeps one Users row per
    /// account, so three matching rows for one account reduce to one.
    /// </summary>
    public const string SQL_DUPLICATED_USERS_WITHOUT_EMAILADDRESS_READ = "select * from (select *, row_number() over (PARTITION by windowsaccount order by windowsaccount) as RowNumber  from Users where UserGUID in (SELECT        UserGUID FROM            UserClientSettings WHERE        (WindowsAccount IN (SELECT        WindowsAccount FROM            UserClientSettings AS UserClientSettings_1 GROUP BY WindowsAccount HAVING         (COUNT(*) > 1))) AND (EMailAddress IS NULL))) as t where t.RowNumber = 1";
    public const string SQL_USER_SETTINGS_TABLE = "SELECT * FROM UserClientSettings";
    public const string SQL_USER_SETTINGS_READ = "SELECT * FROM UserClientSettings WHERE UserGUID='{0}'";
    public const string SQL_USER_TABLE = "SELECT UserGUID, Username, ADGUID, WindowsAccount, RESUID FROM Users";

    public const string SQL_CURRENT_SYNCCYCLE = "all_CurrentSyncCycle";
    public const string SQL_INCR_SYNCCYCLE = "all_IncrSyncCycle";

    #region SQL_ABOS

    public const string SQL_ABOS_TABLE_NAME = "Abos";

    /// <summary>
    /// Here {0} is the whole WHERE condition, not a single value; the join lets that condition test
    /// Users columns while only Abos columns come back.
    /// </summary>
    public const string SQL_ABOS_READ = "SELECT Abos.* FROM Abos INNER JOIN Users ON Abos.UserGUID = Users.UserGUID WHERE {0}";

    public const string SQL_ABOS_READ_BY_USERGUID = @"SELECT * FROM Abos WHERE UserGuid='{0}'";
    public const string SQL_ABOS_READ_BY_ABO_GUID = @"SELECT * FROM Abos WHERE AboGUID='{0}'";
    public const string SQL_ABOS_READ_BY_APP_GUID = @"SELECT * FROM Abos WHERE AppGUID='{0}'";

    public const string SQL_GETABO_GUID = "all_GetAboGuid";
    public const string SQL_GET_ABOS_FOR_UNLINK = "all_GetAbosForUnlink";
    public const string SQL_GET_USER_AUTOLINK_ABOS = "all_GetUserAutolinkAbos";

    public const string SQL_CANCEL_SUBSCRIPTION_BY_APP_GUID = "all_CancelSubscription_by_AppGuid";
    public const string SQL_CANCEL_SUBSCRIPTION_BY_ABO_GUID = "all_CancelSubscription_by_AboGuid";
    public const string SQL_ABO_BY_USERGUID = "all_GetAbosbyUserGuid";
    public const string SQL_ABO_WINDOWSACCOUNT_INFO = "all_GetAbosByWindowsAccountInfo";

    #endregion

    #region SQL_PSCAPPS

    public const string SELECT_COUNT_FROM_PSCAPPS = "SELECT Count(*) FROM AbosSPs";
    public const string SQL_READ_ALL_PSCAPPS = "SELECT * FROM AbosSps";

    #endregion

    #region SQL_APPS



    public const string SQL_READ_ASSN = "all_AssignmentRead";
    public const string SQL_GETAPP_BY_GUID = "all_GetAppByGUID";
    public const string SQL_READ_APPS_WASSIND = "all_ReadAppsByWassnID";
    public const string SQL_READ_APPS_BY_USERGUID = "all_ReadAppsByUserGuid";
    public const string SQL_READ_ALL_APP = "SELECT * FROM Apps";
    /// <summary>
    /// Counts Apps rows whose ALL_ABOGUID is set; rows with a null ALL_ABOGUID are left out of the
    /// count.
    /// </summary>
    public const string SELECT_HSC_APPS_WO_ABO_GUID_COUNT = "SELECT COUNT(*) FROM Apps where ALL_ABOGUID IS NOT NULL";


    #endregion

    #region SQL_ODB



    public const string SQL_ODB_GET_APPS_BY_WINDOWS_ACCOUNT = "odb_GetAppsByWindowsAccount";



    #endregion

    #region SQL_MAPPINGS

    public const string SELECT_COUNT_FROM_MAPPINGS = "SELECT Count(*) FROM Mappings";
    public const string SELECT_ALL_FROM_MAPPINGS = "SELECT * FROM Mappings";
    public const string SELECT_FROM_MAPPINGS_BY_APPGUID = "SELECT * FROM Mappings WHERE AppGuid='{0}'";

    #endregion



    /// <summary>
    /// Takes two arguments: {0} is the user GUID and {1} is the profile GUID to exclude, so the
    /// count covers actions the user completed under any other non-null profile.
    /// </summary>
    public const string SQL_COUNT_ODBACTIONS_DONE_FROM_OTHER_GARVILIXCLIENTS = "select COUNT(*) from dbo.ODB_ActionsDone inner join dbo.ODB_Actions on dbo.ODB_ActionsDone.ActionGuid = dbo.ODB_Actions.ActionGuid where (UserGuid = '{0}') and (dbo.ODB_ActionsDone.ProfileGuid is not null) and (dbo.ODB_ActionsDone.ProfileGuid != '{1}')";

    /// <summary>
    /// Reads from the Projects table in the PrC schema, not dbo.
    /// </summary>
    public const string SQL_PRC_READ_BY_PROJECTGUID = "SELECT * FROM PrC.Projects WHERE ProjectGUID='{0}'";
}
