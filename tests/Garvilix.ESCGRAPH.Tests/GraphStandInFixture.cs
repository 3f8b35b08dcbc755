using System;
using System.Net;
using System.Net.Sockets;
using Garvilix.Server;
using Garvilix.Server.Model;
using Garvilix.Stubs.Graph;
using Newtonsoft.Json.Linq;

namespace Garvilix.Esc.Exchange.Tests
{
    /// <summary>
    /// Runs the Graph stand-in (stubs/Graph) in this process on a free loopback port and points
    /// Garvilix.GRAPH at it, before any Graph call reads the base URLs.
    /// </summary>
    public class GraphStandInFixture : IDisposable
    {
        public const string Tenant = "tests.example";

        public readonly MailboxStore Store;
        private readonly GraphServer _server;

        public GraphStandInFixture()
        {
            Store = MailboxStore.Parse(@"{ ""clients"": [
                { ""tenant"": ""tests.example"", ""clientId"": ""sync"", ""clientSecret"": ""s1"",
                  ""roles"": [ ""User.Read.All"", ""MailboxSettings.ReadWrite"", ""Calendars.ReadWrite"", ""Tasks.ReadWrite.All"" ] },
                { ""tenant"": ""tests.example"", ""clientId"": ""nocalendar"", ""clientSecret"": ""s2"",
                  ""roles"": [ ""User.Read.All"", ""MailboxSettings.Read"" ] },
                { ""tenant"": ""tests.example"", ""clientId"": ""shortlived"", ""clientSecret"": ""s3"", ""tokenLifetimeSeconds"": 1,
                  ""roles"": [ ""User.Read.All"", ""MailboxSettings.Read"", ""Calendars.ReadWrite"" ] } ] }");

            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();

            _server = new GraphServer(Store, port);
            _server.Start();
            Environment.SetEnvironmentVariable("GARVILIX_GRAPH_URL", _server.BaseUrl);
            Environment.SetEnvironmentVariable("GARVILIX_LOGIN_URL", _server.BaseUrl);
        }

        /// <summary>
        /// A new mailbox of its own for one test; returns its e-mail address.
        /// </summary>
        public string NewMailbox(string timeZone = "UTC", string userPrincipalName = null)
        {
            var mail = "user" + Guid.NewGuid().ToString("N") + "@" + Tenant;
            lock (Store.Sync)
            {
                Store.AddMailbox(new JObject(
                    new JProperty("displayName", "Test User"),
                    new JProperty("mail", mail),
                    new JProperty("userPrincipalName", userPrincipalName ?? mail),
                    new JProperty("timeZone", timeZone)));
            }

            return mail;
        }

        /// <summary>
        /// Server settings for the given app registration ("client" of the tenant).
        /// </summary>
        public static ConfigData.ConfigRow Settings(string client, string secret)
        {
            var config = new ConfigData();
            var row = config.Config.NewConfigRow();
            row.ExchangeUsername = client + "@" + Tenant;
            row.ExchangePassword = secret;
            row.ExchangeInterface = "GRAPH";
            row.GraphPermissionMode = "Application";
            row.Category = "Garvilix";
            row.ReminderSet = true;
            row.ReminderMinutesBeforeStart = 15;
            config.Config.AddConfigRow(row);
            return row;
        }

        /// <summary>
        /// A connector initialised for the mailbox mail (or, with mail null, for the Windows
        /// account).
        /// </summary>
        public static ExchangeGraphConnector Connect(ConfigData.ConfigRow settings, string mail, string windowsAccount, out IUserSynchronizationContext userCtx)
        {
            userCtx = new UserSynchronizationContext { EMail = mail, WindowsAccount = windowsAccount };
            ITraceLog traceLog = null;
            var connector = new ExchangeGraphConnector();
            connector.Init(settings, ref traceLog, ref userCtx);
            return connector;
        }

        public void Dispose()
        {
            _server.Dispose();
        }
    }
}
