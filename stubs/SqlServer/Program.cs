// Stand-in for SQL Server: the program. Listens on 127.0.0.1 (port 1433 unless told otherwise), loads
// the project's T-SQL schema script(s) into a fresh SQLite database and serves each TDS client on its own thread.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Runtime.InteropServices;
using System.Threading;

namespace Garvilix.Stubs.SqlServer
{
    public static class Program
    {
        const string Usage = "usage: SqlServer [port] [--port N] [--schema file-or-folder]... [--db file] [--name database] [--trace]";

        public static int Main(string[] args)
        {
            int port = 1433;
            var scripts = new List<string>();
            string dbFile = Path.Combine(Path.GetTempPath(), "garvilix-sqlserver-standin-" + Environment.ProcessId + ".db");
            string name = "GarvilixServer";
            bool trace = false;
            for (int i = 0; i < args.Length; i++)
            {
                switch (args[i])
                {
                    case "--port": port = int.Parse(args[++i]); break;
                    case "--schema": scripts.Add(args[++i]); break;
                    case "--db": dbFile = args[++i]; break;
                    case "--name": name = args[++i]; break;
                    case "--trace": trace = true; break;
                    case "-h": case "--help": Console.WriteLine(Usage); return 0;
                    default:
                        if (int.TryParse(args[i], out var p)) port = p;
                        else { Console.Error.WriteLine(Usage); return 2; }
                        break;
                }
            }
            if (scripts.Count == 0)
            {
                var found = FindSchemaFolder();
                if (found != null) scripts.Add(found);
            }
            var db = new Database(dbFile, name) { Trace = trace };
            // Ctrl+C or SIGTERM deletes the database file and every file in its folder whose name
            // begins with that file's name. Unlike a SQL Server database, nothing outlasts the
            // process, and each start loads the schema into an empty database.
            void Cleanup() { foreach (var f in Directory.GetFiles(Path.GetDirectoryName(Path.GetFullPath(dbFile)), Path.GetFileName(dbFile) + "*")) File.Delete(f); }
            using var onTerm = PosixSignalRegistration.Create(PosixSignal.SIGTERM, _ => Cleanup());
            using var onInt = PosixSignalRegistration.Create(PosixSignal.SIGINT, _ => Cleanup());
            int errors = 0;
            foreach (var s in scripts)
            {
                var files = Directory.Exists(s) ? Directory.GetFiles(s, "*.sql").OrderBy(f => f, StringComparer.Ordinal).ToArray() : new[] { s };
                foreach (var f in files)
                {
                    errors += db.LoadScript(f);
                    Console.Error.WriteLine("loaded {0}", f);
                }
            }
            Console.Error.WriteLine("{0} tables, {1} procedures, {2} script errors; database file {3}", db.Tables.Count, db.Procs.Count, errors, dbFile);
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.Error.WriteLine("SQL Server stand-in listening on 127.0.0.1:{0}", port);
            int spid = 51;
            while (true)
            {
                var client = listener.AcceptTcpClient();
                client.NoDelay = true;
                var conn = new TdsConnection(client.GetStream(), db, spid++, trace);
                new Thread(conn.Run) { IsBackground = true }.Start();
            }
        }

        /// <summary>The schema scripts of 007 (007_GarvilixServerHDA/sql), looked up from the working folder and the program folder upwards.</summary>
        static string FindSchemaFolder()
        {
            foreach (var start in new[] { Directory.GetCurrentDirectory(), AppContext.BaseDirectory })
            {
                for (var d = new DirectoryInfo(start); d != null; d = d.Parent)
                {
                    var candidate = Path.Combine(d.FullName, "007_GarvilixServerHDA", "sql");
                    if (Directory.Exists(candidate)) return candidate;
                }
            }
            return null;
        }
    }
}
