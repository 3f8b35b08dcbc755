/*
 * Runs an external HTTP server process for the oData connector tests and gives them connectors,
 * settings and user rows aimed at it. The constructor finds the solution root, copies the server's
 * store file to a temporary file, and picks a free loopback port. It then starts the server with
 * dotnet on that port and store, and waits for its first output line before setting PwaUrl. Tests
 * read back what the connector wrote by downloading the store as JSON. Dispose stops the process
 * and deletes the copy, so each fixture starts from the same store contents.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using Garvilix.Server;
using Newtonsoft.Json.Linq;

namespace Garvilix.Server.PSC.Tests
{
    /// <summary>
    /// Starts the Project Server stand-in (stubs/ProjectServer, run with dotnet) on a free loopback port with a copy of its
    /// store, and connects the oData connector to it.
    /// </summary>
    public class ProjectServerStandInFixture : IDisposable
    {
        /// <summary>
        /// These GUIDs are constants, the same in every run, unlike the fresh GUIDs used in the PrC
        /// tests.
        /// </summary>
        public static readonly Guid Jana = new Guid("7a2d3b20-0000-4000-8000-000000000001");
        public static readonly Guid Tom = new Guid("7a2d3b20-0000-4000-8000-000000000002");
        public static readonly Guid Lena = new Guid("7a2d3b20-0000-4000-8000-000000000004");
        public static readonly Guid DesignReview = new Guid("9c4f5d40-0000-4000-8000-000000000001");
        public static readonly Guid ContentMigration = new Guid("9c4f5d40-0000-4000-8000-000000000002");
        public static readonly Guid DataCleansing = new Guid("9c4f5d40-0000-4000-8000-000000000003");
        public static readonly Guid KeyUserTraining = new Guid("9c4f5d40-0000-4000-8000-000000000004");

        public readonly string PwaUrl;
        private readonly Process _server;
        private readonly string _storeFile;

        public ProjectServerStandInFixture()
        {
            var root = AppDomain.CurrentDomain.BaseDirectory;
            // Walks up from the test output folder one directory at a time until Garvilix.sln is
            // found. This lets the server's folder be located from whatever build output path the
            // tests run in.
            while (!File.Exists(Path.Combine(root, "Garvilix.sln"))) { root = Path.GetDirectoryName(root.TrimEnd('/', '\\')); }
            var standIn = Path.Combine(root, "stubs", "ProjectServer");

            // Working on a copy keeps the connector's writes out of the original store.json.
            _storeFile = Path.GetTempFileName();
            File.Copy(Path.Combine(standIn, "store.json"), _storeFile, true);

            // Binding to port 0 lets the operating system choose a free port; it is read and
            // released again so the server can take it.
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();

            var start = new ProcessStartInfo("dotnet", string.Format("\"{0}\" --port {1} --store \"{2}\"", Path.Combine(standIn, "bin", "Debug", "ProjectServerStandIn.dll"), port, _storeFile))
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            };
            _server = Process.Start(start);
            // Blocks until the server writes its first line. Only after that does the constructor
            // set PwaUrl and return to the tests.
            _server.StandardOutput.ReadLine();
            PwaUrl = string.Format("http://127.0.0.1:{0}/pwa", port);
        }

        /// <summary>
        /// Server settings of an on-premises Project Server with claims (component 17).
        /// </summary>
        public ConfigData.ConfigRow Settings(bool writeBack)
        {
            var config = new ConfigData();
            var row = config.Config.NewConfigRow();
            row.PwaUrl = PwaUrl;
            // writeBack is the only value left to the caller. All other values are fixed, so every
            // test runs the connector in the same mode.
            row.ProjectServerComponent = ProjectServerComponent.OnPremises;
            row.ClaimsBasedAuthenticationEnabled = true;
            row.WriteBack = writeBack;
            row.AbsenceTaskSendOnly = false;
            row.AutoLinkAllAssignments = true;
            row.AutoLinkAllAssignmentsWithFilter = false;
            row.AutoLinkAllAssignmentsWithFilterInvert = false;
            row.BodyLayoutFor = "Standard";
            row.MyTaskMode = (int)MyTaskMode.AllAssignments;
            row.UpdateMode = (int)UpdateMode.StartRemWorkLastMidnight;
            row.BottomUpPlanningMode = (int)BottomUpPlanningMode.Unlimited;
            row.BottomUpPlanningLimitDays = 0;
            row.SendUpdateForAllUsers = false;
            row.LogSensitiveData = true;
            config.Config.AddConfigRow(row);
            return row;
        }

        public IPSC Connect(ConfigData.ConfigRow settings)
        {
            ITraceLog traceLog = new TraceLog(Caller.Test);
            traceLog.Init(false, LogEntryType.Error);
            IPSC psc = new oData();
            // The oData connector is new on every call and is initialised with the given settings.
            psc.Init(ref traceLog, settings, true);
            return psc;
        }

        public static datasetUsers.UsersRow User(Guid userGuid, string windowsAccount)
        {
            var users = new datasetUsers();
            var row = users.Users.NewUsersRow();
            row.UserGUID = userGuid;
            row.WindowsAccount = windowsAccount;
            // The account doubles as the user name.
            row.Username = windowsAccount;
            users.Users.AddUsersRow(row);
            return row;
        }

        public static ClientConfiguration.ClientConfigurationRow UserSettings()
        {
            var settings = new ClientConfiguration();
            var row = settings._ClientConfiguration.NewClientConfigurationRow();
            // Only AutoLinkDays is set; the other client settings keep the defaults of a new row.
            row.AutoLinkDays = 14;
            return row;
        }

        /// <summary>
        /// The stand-in's store as it is now (with what the connector wrote).
        /// </summary>
        public JObject Store()
        {
            using (var client = new WebClient())
            {
                // Reads the store through the server's HTTP endpoint, so the result includes every
                // write the connector made through the server.
                return JObject.Parse(client.DownloadString(PwaUrl + "/_standin/store"));
            }
        }

        public JObject StoreAssignment(Guid assignmentGuid)
        {
            // Searches the Assignments array in order by Id and returns null when no assignment
            // has that GUID.
            foreach (JObject assignment in Store()["Assignments"])
            {
                if ((Guid)assignment["Id"] == assignmentGuid) { return assignment; }
            }
            return null;
        }

        public void Dispose()
        {
            // Kill stops the server outright. Waiting up to 5 seconds lets it exit before its
            // store file is deleted.
            _server.Kill();
            _server.WaitForExit(5000);
            File.Delete(_storeFile);
        }
    }
}
