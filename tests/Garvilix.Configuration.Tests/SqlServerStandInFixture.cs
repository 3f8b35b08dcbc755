using System;
using System.IO;
using Garvilix.Server;
using Garvilix.Tests;

namespace Garvilix.Configuration.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in (stubs/SqlServer, run with dotnet) with the schema of 007 on
    /// a free loopback port; the settings point the HDA plug-in (Garvilix.HDASQL.dll, copied into
    /// the test folder) at it.
    /// </summary>
    public class SqlServerStandInFixture : SqlServerStandIn
    {
        public SqlServerStandInFixture()
        {
            Start();
        }

        /// <summary>
        /// The sync service's sample settings (all columns the pages read are set there).
        /// </summary>
        public static ConfigData.ConfigRow SampleSettings()
        {
            var config = new ConfigData();
            config.ReadXml(Path.Combine(RepositoryRoot(), "008_GarvilixServer", "Service", "config.xml"));
            var row = config.Config[0];
            row.AppPath = AppDomain.CurrentDomain.BaseDirectory;
            config.AcceptChanges();
            return row;
        }

        /// <summary>
        /// Sample settings pointed at this stand-in.
        /// </summary>
        public ConfigData.ConfigRow Settings()
        {
            var row = SampleSettings();
            row.ConnectionStringGarvilixServerDB = ConnectionString;
            row.ConnectionStringProjectServerDB = ConnectionString;
            return row;
        }

        public static ITraceLog TraceLog()
        {
            ITraceLog traceLog = new TraceLog(Caller.Tests);
            traceLog.Init(false, LogEntryType.Error);
            return traceLog;
        }
    }
}
