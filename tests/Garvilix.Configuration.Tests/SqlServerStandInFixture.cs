using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using Garvilix.Server;

namespace Garvilix.Configuration.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in (stubs/SqlServer, run with dotnet) with the schema of 007 on
    /// a free loopback port; the settings point the HDA plug-in (Garvilix.HDASQL.dll, copied into
    /// the test folder) at it.
    /// </summary>
    public class SqlServerStandInFixture : IDisposable
    {
        private readonly Process _sqlServer;
        private readonly string _dbFile;
        private readonly string _connectionString;

        public SqlServerStandInFixture()
        {
            var root = RepositoryRoot();

            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();

            _dbFile = Path.GetTempFileName();
            var start = new ProcessStartInfo("dotnet", string.Format("\"{0}\" --port {1} --db \"{2}\" --schema \"{3}\"",
                Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"), port, _dbFile, Path.Combine(root, "007_GarvilixServerHDA", "sql")))
            {
                UseShellExecute = false,
                RedirectStandardError = true
            };
            _sqlServer = Process.Start(start);
            while (!_sqlServer.StandardError.ReadLine().Contains("listening")) { }
            new Thread(() => { while (_sqlServer.StandardError.ReadLine() != null) { } }) { IsBackground = true }.Start();
            _connectionString = string.Format("Data Source=127.0.0.1,{0};Initial Catalog=GarvilixServer;User ID=garvilix;Password=garvilix", port);
        }

        public static string RepositoryRoot()
        {
            var root = AppDomain.CurrentDomain.BaseDirectory;
            while (!File.Exists(Path.Combine(root, "Garvilix.sln"))) { root = Path.GetDirectoryName(root.TrimEnd('/', '\\')); }
            return root;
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
            row.ConnectionStringGarvilixServerDB = _connectionString;
            row.ConnectionStringProjectServerDB = _connectionString;
            return row;
        }

        public static ITraceLog TraceLog()
        {
            ITraceLog traceLog = new TraceLog(Caller.Tests);
            traceLog.Init(false, LogEntryType.Error);
            return traceLog;
        }

        public void Dispose()
        {
            if (!_sqlServer.HasExited)
            {
                _sqlServer.Kill();
            }
            _sqlServer.WaitForExit();
            File.Delete(_dbFile);
        }
    }
}
