// Stand-in for an SMTP mail server (not a real one): starts the loopback SMTP sink.
// Usage: mono Garvilix.SmtpStandIn.exe [--port 2525] [--dir mails]
using System;
using System.IO;
using System.Threading;

namespace Garvilix.Stubs.Smtp
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            int port = 2525;
            string folder = Path.Combine(Environment.CurrentDirectory, "mails");
            for (int i = 0; i + 1 < args.Length; i += 2)
            {
                if (args[i] == "--port")
                {
                    port = int.Parse(args[i + 1]);
                }
                else if (args[i] == "--dir")
                {
                    folder = Path.GetFullPath(args[i + 1]);
                }
            }

            var done = new ManualResetEvent(false);
            Console.CancelKeyPress += (sender, e) =>
            {
                e.Cancel = true;
                done.Set();
            };
            AppDomain.CurrentDomain.ProcessExit += (sender, e) => done.Set();

            // Nothing received is relayed or delivered, unlike a real mail server; each message
            // only lands as a file in the folder.
            using (var server = new SmtpServer(port, folder))
            {
                server.Start();
                Console.WriteLine("SMTP stand-in listening on 127.0.0.1:{0} (mails: {1})", port, folder);
                done.WaitOne();
            }

            return 0;
        }
    }
}
