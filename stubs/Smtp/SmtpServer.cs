// Stand-in for an SMTP mail server (not a real one): accepts mail on 127.0.0.1 without TLS or
// AUTH and stores each message it receives as a .eml file in one folder.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Garvilix.Stubs.Smtp
{
    /// <summary>
    /// An SMTP sink: speaks EHLO/HELO, MAIL FROM, RCPT TO, DATA, RSET, NOOP and QUIT, and writes
    /// the data of every accepted message to Folder as &lt;time&gt;-&lt;guid&gt;.eml.
    /// </summary>
    public sealed class SmtpServer : IDisposable
    {
        // Latin-1 maps every byte to one char and back, so the stored file holds the bytes sent.
        private static readonly Encoding Latin1 = Encoding.GetEncoding(28591);

        private readonly TcpListener _listener;
        private Thread _acceptThread;
        private volatile bool _stopping;

        public SmtpServer(int port, string folder)
        {
            Folder = folder;
            // It binds to loopback only, so unlike a mail server it cannot be reached from other
            // hosts.
            _listener = new TcpListener(IPAddress.Loopback, port);
        }

        public string Folder { get; }

        public void Start()
        {
            Directory.CreateDirectory(Folder);
            _listener.Start();
            _acceptThread = new Thread(AcceptLoop) { IsBackground = true, Name = "SMTP stand-in" };
            _acceptThread.Start();
        }

        public void Dispose()
        {
            _stopping = true;
            _listener.Stop();
        }

        private void AcceptLoop()
        {
            while (!_stopping)
            {
                TcpClient client;
                try
                {
                    client = _listener.AcceptTcpClient();
                }
                catch (SocketException)
                {
                    return;
                }
                catch (ObjectDisposedException)
                {
                    return;
                }

                new Thread(() => Serve(client)) { IsBackground = true }.Start();
            }
        }

        private void Serve(TcpClient client)
        {
            using (client)
            using (NetworkStream stream = client.GetStream())
            {
                var reader = new StreamReader(stream, Latin1);
                var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true };
                string from = null;
                var recipients = new List<string>();

                try
                {
                    writer.WriteLine("220 localhost SMTP stand-in ready");
                    string line;
                    while ((line = reader.ReadLine()) != null)
                    {
                        string verb = line.Length >= 4 ? line.Substring(0, 4).ToUpperInvariant() : line.ToUpperInvariant();
                        switch (verb)
                        {
                            case "EHLO":
                                // EHLO gets a single 250 line that advertises no extensions, so
                                // clients see no STARTTLS, AUTH or SIZE support.
                                writer.WriteLine("250 localhost");
                                break;
                            case "HELO":
                                writer.WriteLine("250 localhost");
                                break;
                            case "MAIL":
                                from = Address(line);
                                recipients.Clear();
                                writer.WriteLine("250 OK");
                                break;
                            case "RCPT":
                                if (from == null)
                                {
                                    writer.WriteLine("503 MAIL FROM first");
                                    break;
                                }
                                // Any recipient is accepted without checking that it exists.
                                recipients.Add(Address(line));
                                writer.WriteLine("250 OK");
                                break;
                            case "DATA":
                                if (recipients.Count == 0)
                                {
                                    writer.WriteLine("503 RCPT TO first");
                                    break;
                                }
                                writer.WriteLine("354 End data with <CR><LF>.<CR><LF>");
                                // The message is stored as received, with no trace header added
                                // and no size limit.
                                Store(ReadData(reader));
                                from = null;
                                recipients.Clear();
                                writer.WriteLine("250 OK stored");
                                break;
                            case "RSET":
                                from = null;
                                recipients.Clear();
                                writer.WriteLine("250 OK");
                                break;
                            case "NOOP":
                                writer.WriteLine("250 OK");
                                break;
                            case "QUIT":
                                writer.WriteLine("221 Bye");
                                return;
                            default:
                                // Commands outside the handled set, such as STARTTLS, AUTH, VRFY
                                // or BDAT, get 502 here.
                                writer.WriteLine("502 Command not implemented");
                                break;
                        }
                    }
                }
                catch (IOException)
                {
                    // The client went away; whatever it had not finished is dropped.
                }
            }
        }

        private static string Address(string line)
        {
            int start = line.IndexOf('<');
            int end = line.IndexOf('>', start + 1);
            return start >= 0 && end > start ? line.Substring(start + 1, end - start - 1) : line.Substring(line.IndexOf(':') + 1).Trim();
        }

        private static string ReadData(StreamReader reader)
        {
            var data = new StringBuilder();
            string line;
            while ((line = reader.ReadLine()) != null && line != ".")
            {
                // Dot-stuffing: a leading dot that the client doubled is taken away again.
                data.Append(line.StartsWith(".") ? line.Substring(1) : line).Append("\r\n");
            }

            return data.ToString();
        }

        private void Store(string message)
        {
            string name = DateTime.UtcNow.ToString("yyyyMMddHHmmssfff") + "-" + Guid.NewGuid().ToString("N") + ".eml";
            string temp = Path.Combine(Folder, name + ".tmp");
            File.WriteAllText(temp, message, Latin1);
            File.Move(temp, Path.Combine(Folder, name));
        }
    }
}
