// The SQL Server stand-in (stubs/SqlServer, run with dotnet) as the C# test fixtures start it:
// the schema of 007 in a fresh database on a free loopback port. Linked into each test project.
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Runtime.InteropServices;
using System.Threading;

namespace Garvilix.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in, runs statements on it and, when disposed, stops it and
    /// deletes its database files.
    /// </summary>
    public class SqlServerStandIn : IDisposable
    {
        private Process _sqlServer;
        private string _dbFile;

        /// <summary>
        /// The connection string of the started stand-in.
        /// </summary>
        public string ConnectionString { get; private set; }

        /// <summary>
        /// The folder that holds Garvilix.sln, found from the test folder upwards.
        /// </summary>
        public static string RepositoryRoot()
        {
            var root = AppDomain.CurrentDomain.BaseDirectory;
            while (!File.Exists(Path.Combine(root, "Garvilix.sln"))) { root = Path.GetDirectoryName(root.TrimEnd('/', '\\')); }
            return root;
        }

        public static int FreePort()
        {
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            return port;
        }

        /// <summary>
        /// Starts the stand-in and waits until it accepts connections.
        /// </summary>
        /// <returns>The connection string.</returns>
        public string Start()
        {
            var root = RepositoryRoot();
            var port = FreePort();
            _dbFile = Path.GetTempFileName();
            var start = new ProcessStartInfo("dotnet", string.Format("\"{0}\" --port {1} --db \"{2}\" --schema \"{3}\"",
                Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"), port, _dbFile, Path.Combine(root, "007_GarvilixServerHDA", "sql")))
            {
                UseShellExecute = false,
                RedirectStandardError = true
            };
            // No debugger pipes or diagnostics socket in /tmp (the runtime leaves them when the stand-in is stopped).
            start.EnvironmentVariables["DOTNET_EnableDiagnostics"] = "0";
            _sqlServer = Process.Start(start);
            string line;
            while ((line = _sqlServer.StandardError.ReadLine()) != null && !line.Contains("listening")) { }
            new Thread(() => { while (_sqlServer.StandardError.ReadLine() != null) { } }) { IsBackground = true }.Start();
            ConnectionString = string.Format("Data Source=127.0.0.1,{0};Initial Catalog=GarvilixServer;User ID=garvilix;Password=garvilix", port);
            return ConnectionString;
        }

        /// <summary>
        /// Runs one statement; values are @p0, @p1, ...
        /// </summary>
        public int Execute(string sql, params object[] values)
        {
            return (int)Run(sql, values, command => command.ExecuteNonQuery());
        }

        /// <summary>
        /// Runs one query and returns the first value; values are @p0, @p1, ...
        /// </summary>
        public object Scalar(string sql, params object[] values)
        {
            return Run(sql, values, command => command.ExecuteScalar());
        }

        private object Run(string sql, object[] values, Func<SqlCommand, object> run)
        {
            using (var connection = new SqlConnection(ConnectionString))
            using (var command = new SqlCommand(sql, connection))
            {
                connection.Open();
                for (int i = 0; i < values.Length; i++)
                {
                    command.Parameters.AddWithValue("@p" + i, values[i] ?? DBNull.Value);
                }
                return run(command);
            }
        }

        [DllImport("libc", SetLastError = true)]
        private static extern int kill(int pid, int signal);

        /// <summary>
        /// Stops the stand-in with SIGTERM (on which it deletes its files), kills it if it has not
        /// ended after a while, and deletes what is left of its files (journals, schema databases).
        /// </summary>
        public virtual void Dispose()
        {
            if (!_sqlServer.HasExited)
            {
                kill(_sqlServer.Id, 15);
                if (!_sqlServer.WaitForExit(10000))
                {
                    _sqlServer.Kill();
                    _sqlServer.WaitForExit();
                }
            }
            _sqlServer.Dispose();
            foreach (var file in Directory.GetFiles(Path.GetDirectoryName(_dbFile), Path.GetFileName(_dbFile) + "*"))
            {
                File.Delete(file);
            }
        }
    }
}
