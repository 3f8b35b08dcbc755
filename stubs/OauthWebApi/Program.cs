// Stand-in for the Garvilix OAuth web API (not the real service): starts the loopback server.
// Usage: mono Garvilix.OauthWebApiStandIn.exe [--port 5190] [--dir webapi-mails]
//        [--tenant tenant] [--client client] [--secret secret]
using System;
using System.IO;
using System.Threading;

namespace Garvilix.Stubs.OauthWebApi
{
    /// <summary>
    /// Reads flag/value pairs over the defaults (unknown flags and an unpaired last argument are
    /// ignored), then runs OauthWebApiServer until Ctrl+C and disposes it.
    /// </summary>
    public static class Program
    {
        public static int Main(string[] args)
        {
            int port = 5190;
            string folder = Path.Combine(Environment.CurrentDirectory, "webapi-mails");
            string tenant = "tenant", client = "client", secret = "secret";
            for (int i = 0; i + 1 < args.Length; i += 2)
            {
                switch (args[i])
                {
                    case "--port": port = int.Parse(args[i + 1]); break;
                    case "--dir": folder = Path.GetFullPath(args[i + 1]); break;
                    case "--tenant": tenant = args[i + 1]; break;
                    case "--client": client = args[i + 1]; break;
                    case "--secret": secret = args[i + 1]; break;
                }
            }

            var done = new ManualResetEvent(false);
            Console.CancelKeyPress += (sender, e) =>
            {
                e.Cancel = true;
                done.Set();
            };

            using (var server = new OauthWebApiServer(port, folder, tenant, client, secret))
            {
                server.Start();
                Console.WriteLine("OAuth web API stand-in listening on {0} (mails: {1})", server.BaseUrl, folder);
                done.WaitOne();
            }

            return 0;
        }
    }
}
