// Stand-in for Microsoft Graph and its token endpoint (not the real service): starts the loopback
// server. Usage: mono Garvilix.GraphStandIn.exe [--port 5180] [--data mailboxes.json]
using System;
using System.IO;
using System.Threading;

namespace Garvilix.Stubs.Graph
{
    /// <summary>
    /// Unlike the hosted Microsoft Graph service, this runs as a local program on the port given
    /// (5180 by default) and serves mailboxes read once from a JSON file until the console's cancel
    /// key is pressed.
    /// </summary>
    public static class Program
    {
        public static int Main(string[] args)
        {
            int port = 5180;
            string data = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mailboxes.json");
            for (int i = 0; i + 1 < args.Length; i += 2)
            {
                if (args[i] == "--port")
                {
                    port = int.Parse(args[i + 1]);
                }
                else if (args[i] == "--data")
                {
                    data = args[i + 1];
                }
            }

            var done = new ManualResetEvent(false);
            Console.CancelKeyPress += (sender, e) =>
            {
                e.Cancel = true;
                done.Set();
            };

            using (var server = new GraphServer(MailboxStore.Load(data), port))
            {
                server.Start();
                Console.WriteLine("Graph stand-in listening on {0} (data: {1})", server.BaseUrl, data);
                done.WaitOne();
            }

            return 0;
        }
    }
}
