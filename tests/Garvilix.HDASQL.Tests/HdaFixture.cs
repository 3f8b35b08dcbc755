using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using Garvilix.Tests;

namespace Garvilix.Server.HDA.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in (stubs/SqlServer) with the schema of 007 and creates the HDA
    /// as the engine's InterfaceFactory does: Garvilix.Server.HDA.SQL from Garvilix.HDASQL.dll in
    /// the application folder (here the test folder), initialised with the service's sample
    /// settings pointed at the stand-in.
    /// </summary>
    public class HdaFixture : SqlServerStandIn
    {
        public readonly List<string> Log = new List<string>();
        public readonly IHDA Hda;
        public readonly ConfigData.ConfigRow Settings;

        public HdaFixture()
        {
            Start();

            var config = new ConfigData();
            config.ReadXml(Path.Combine(RepositoryRoot(), "008_GarvilixServer", "Service", "config.xml"));
            Settings = config.Config[0];
            Settings.AppPath = AppDomain.CurrentDomain.BaseDirectory;
            Settings.ConnectionStringGarvilixServerDB = ConnectionString;
            Settings.DiagnosticLoggingEnabled = false;
            Settings.LogLevel = (int)LogEntryType.Information;

            ITraceLog traceLog = new TraceLog(Caller.Tests);
            traceLog.GetLogWriters().Add(new ListWriter(Log));
            traceLog.UpdateConfig(Settings);

            var assembly = Assembly.LoadFrom(Path.Combine(Settings.AppPath, "Garvilix.HDASQL.dll"));
            Hda = (IHDA)assembly.CreateInstance("Garvilix.Server.HDA.SQL");
            Hda.Init(ref traceLog, Settings);
        }

        /// <summary>
        /// A new user with its Windows account, as the user management creates it.
        /// </summary>
        public Guid NewUser(out string windowsAccount)
        {
            windowsAccount = "TESTS\\user" + Guid.NewGuid().ToString("N").Substring(0, 8);
            return Hda.UserCreate(windowsAccount, 7, "Resource " + windowsAccount);
        }

        public override void Dispose()
        {
            Hda.Dispose();
            base.Dispose();
        }
    }
}
