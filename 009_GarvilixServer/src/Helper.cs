using System;
using System.Data;
using System.Globalization;
using System.IO;
using System.Text;
using System.Web;
using Microsoft.VisualBasic.CompilerServices;

namespace Garvilix.Server
{
    /// <summary>
    /// Holds the server settings of config.xml in the application folder (GetAppPath). ConfigItems
    /// returns the one cached row, so a caller that edits it and then calls
    /// ServerSettingsUpdateIfHasChanges writes its edits; ReloadConfig reads the file anew.
    /// </summary>
    public class Helper
    {
        public const string CONFIG_FILE_NAME = "config.xml";

        private readonly ITraceLog _traceLog;
        private readonly string _configFileName;
        private ConfigData _configData;

        /// <summary>
        /// Reads config.xml at once; when the file is missing, ConfigItems returns null.
        /// </summary>
        public Helper(ref ITraceLog traceLog)
        {
            _traceLog = traceLog;
            _configFileName = Path.Combine(GetAppPath(), CONFIG_FILE_NAME);
            ReloadConfig();
        }

        #region Config

        public ConfigData.ConfigRow ConfigItems()
        {
            if (_configData == null || _configData.Config.Count == 0)
            {
                return null;
            }
            return _configData.Config[0];
        }

        /// <summary>
        /// A missing file keeps the settings read before.
        /// </summary>
        public void ReloadConfig()
        {
            if (!File.Exists(_configFileName))
            {
                _traceLog?.Error(string.Format("The configuration file {0} could not be found.", _configFileName));
                return;
            }
            var configData = new ConfigData();
            configData.ReadXml(_configFileName);
            configData.AcceptChanges();
            _configData = configData;
        }

        public void ServerSettingsUpdateIfHasChanges()
        {
            if (_configData == null || !_configData.HasChanges())
            {
                return;
            }
            _configData.WriteXml(_configFileName);
            _configData.AcceptChanges();
        }

        public bool DiagnosticLoggingEnabled()
        {
            var config = ConfigItems();
            return config != null && !config.IsDiagnosticLoggingEnabledNull() && config.DiagnosticLoggingEnabled;
        }

        public LogEntryType GetLogLevel()
        {
            var config = ConfigItems();
            if (config == null || config.IsLogLevelNull())
            {
                return LogEntryType.Error;
            }
            return (LogEntryType)config.LogLevel;
        }

        public string GetConnectionStringGarvilixServerDB()
        {
            return ConfigItems()?.ConnectionStringGarvilixServerDB;
        }

        /// <summary>
        /// The folder of config.xml, license.xml and the plug-ins: the web application's bin folder
        /// when hosted by ASP.NET, else the folder of the program.
        /// </summary>
        public static string GetAppPath()
        {
            if (HttpRuntime.AppDomainAppId != null)
            {
                return Path.Combine(HttpRuntime.AppDomainAppPath, "bin");
            }
            return AppDomain.CurrentDomain.BaseDirectory;
        }

        /// <summary>
        /// Item1 holds the messages, one a line; Item2 is true when the server can't run with these
        /// settings. Values that can be corrected are corrected in the row and reported.
        /// </summary>
        public static Tuple<string, bool> SemanticConfigValidation(ref ConfigData.ConfigRow config, bool fromConfigTool)
        {
            if (config == null)
            {
                return Tuple.Create(string.Format("The configuration file {0} could not be found in {1}.", CONFIG_FILE_NAME, GetAppPath()), true);
            }

            var messages = new StringBuilder();
            var fatal = false;
            var where = fromConfigTool ? "" : " in " + CONFIG_FILE_NAME;

            if (config.IsConnectionStringGarvilixServerDBNull() || string.IsNullOrWhiteSpace(config.ConnectionStringGarvilixServerDB))
            {
                messages.AppendLine(string.Format("The connection string of the Garvilix Server database (ConnectionStringGarvilixServerDB) is empty. Please enter it{0}.", where));
                fatal = true;
            }

            if (config.IsGarvilixIntervallSecNull() || config.GarvilixIntervallSec <= 0)
            {
                messages.AppendLine(string.Format("The sync interval (GarvilixIntervallSec) must be greater than 0. Please correct it{0}.", where));
                fatal = true;
            }

            if (!config.IsSyncWorkTypeNull() && config.SyncWorkType != 0 && config.SyncWorkType != 2)
            {
                messages.AppendLine(string.Format("SyncWorkType {0} is not supported, only 0 or 2. Please correct it{1}.", config.SyncWorkType, where));
                fatal = true;
            }

            var appPath = GetAppPath();
            if (config.IsAppPathNull() || !Directory.Exists(config.AppPath))
            {
                messages.AppendLine(string.Format("The application folder (AppPath) {0} does not exist; it was set to {1}.", config.IsAppPathNull() ? "" : config.AppPath, appPath));
                config.AppPath = appPath;
            }

            if (config.IsLogLevelNull() || !Enum.IsDefined(typeof(LogEntryType), config.LogLevel))
            {
                messages.AppendLine(string.Format("The log level (LogLevel) {0} is not one of 0 (Critical) to 5 (All); it was set to 1 (Error).", config.IsLogLevelNull() ? "" : config.LogLevel.ToString()));
                config.LogLevel = (int)LogEntryType.Error;
            }

            return Tuple.Create(messages.ToString(), fatal);
        }

        #endregion Config

        #region DiffGram

        public static DiffGram DiffGramCreate(string diffGramString)
        {
            DiffGram diffGram = new DiffGram();

            // XmlDataDocument maps the loaded XML onto the typed DiffGram DataSet, filling its
            // Field table.
            System.Xml.XmlDataDocument doc = new System.Xml.XmlDataDocument(diffGram);

            doc.LoadXml(diffGramString);

            return (DiffGram)doc.DataSet;
        }

        /// <summary>
        /// Fills a new item row from the new values of a diffgram (texts as written with the current
        /// culture), then sets the item guid, user guid and account from the arguments. A field that
        /// is no column throws unless ignoreUnknownFields is set.
        /// </summary>
        public static void AppUpdateFromDiffGram(ref datasetApps.AppsRow newApp, Guid appGuid, Guid userGuid, string sAMAccountName, DiffGram diffGram, bool ignoreUnknownFields)
        {
            var columns = newApp.Table.Columns;
            foreach (DiffGram.FieldRow field in diffGram.Field.Rows)
            {
                if (field.IsNameNull())
                {
                    continue;
                }
                var column = columns[field.Name];
                if (column == null)
                {
                    if (ignoreUnknownFields)
                    {
                        continue;
                    }
                    throw new ArgumentException(string.Format("The diffgram field {0} is no column of the item.", field.Name));
                }
                newApp[column] = field.IsNewValueNull() ? DBNull.Value : ConvertFieldValue(field.NewValue, column.DataType);
            }

            newApp.APP_GUID = appGuid;
            newApp.ALL_UserGuid = userGuid;
            newApp["ALL_WindowsAccount"] = sAMAccountName;
        }

        private static object ConvertFieldValue(string text, Type dataType)
        {
            if (dataType == typeof(Guid))
            {
                return new Guid(text);
            }
            if (dataType == typeof(DateTime))
            {
                return Conversions.ToDate(text);
            }
            if (dataType == typeof(bool))
            {
                return Conversions.ToBoolean(text);
            }
            return Convert.ChangeType(text, dataType, CultureInfo.CurrentCulture);
        }

        #endregion DiffGram
    }
}
