using System;
using System.Configuration;
using System.IO;
using System.Linq;
using System.Net.Configuration;
using System.Net.Sockets;
using System.Threading;
using Garvilix.Stubs.Smtp;
using MimeKit;

namespace Garvilix.Server.Mail.Tests
{
    /// <summary>
    /// Runs the SMTP stand-in (stubs/Smtp) as this test domain's entry assembly, on the port that
    /// App.config gives SmtpClient, as the service program would be; mails land in a temp folder.
    /// </summary>
    public class SmtpStandInFixture : IDisposable
    {
        /// <summary>
        /// A GUID in the folder name keeps parallel or leftover runs from reading each other's
        /// mails.
        /// </summary>
        public readonly string MailFolder = Path.Combine(Path.GetTempPath(), "garvilix-mail-tests-" + Guid.NewGuid().ToString("N"));

        public SmtpStandInFixture()
        {
            var port = ((SmtpSection)ConfigurationManager.GetSection("system.net/mailSettings/smtp")).Network.Port;
            var standIn = new Thread(() => AppDomain.CurrentDomain.ExecuteAssembly(typeof(SmtpServer).Assembly.Location,
                new[] { "--port", port.ToString(), "--dir", MailFolder })) { IsBackground = true };
            standIn.Start();

            // Each failed connect waits 100 ms; the filter catches attempts 0 to 99, so the 101st
            // failure, after about ten seconds, escapes the constructor.
            for (int i = 0; ; i++)
            {
                try
                {
                    using (new TcpClient("127.0.0.1", port))
                    {
                        break;
                    }
                }
                catch (SocketException) when (i < 100)
                {
                    Thread.Sleep(100);
                }
            }
        }

        /// <summary>
        /// Server settings that send through the stand-in.
        /// </summary>
        public static ConfigData.ConfigRow Settings(string toAddress)
        {
            var config = new ConfigData();
            var row = config.Config.NewConfigRow();
            row.SmtpServer = "127.0.0.1";
            row.FromAddress = "garvilix@garvilix.example";
            row.ToAddress = toAddress;
            row.ErrorReporting = true;
            row.SyncSummarySendErrorAfterNumberOfSyncs = 1;
            row.UserNotificationsSubjectLength = 20;
            row.ValidationErrorsRepeatEmailSendDays = 7;
            row.OAuthWebApiUri = "http://127.0.0.1/webapi";
            row.BodyLayoutFor = "Standard";
            row.ExchangeInterface = "GRAPH";
            row.ExchangeUsername = "sync@garvilix.example";
            row.ESCPermissionRequestUrl = "http://127.0.0.1/Garvilix/EscAuthorizationPage.aspx";
            row.ESCPermissionRequestEmailSubject = "Garvilix needs your permission";
            // The row is added to its table before it is returned.
            config.Config.AddConfigRow(row);
            return row;
        }

        /// <summary>
        /// The one mail that reached the stand-in for the address.
        /// </summary>
        public MimeMessage ReceivedFor(string address)
        {
            for (int i = 0; i < 50; i++)
            {
                var mails = Directory.GetFiles(MailFolder, "*.eml").Select(x => MimeMessage.Load(x))
                    .Where(m => m.To.Mailboxes.Any(x => x.Address == address)).ToList();
                if (mails.Count > 0)
                {
                    // Single throws if more than one mail reached the address, so each test must
                    // send once per recipient.
                    return mails.Single();
                }

                Thread.Sleep(100);
            }

            throw new TimeoutException("No mail for " + address + " reached the SMTP stand-in.");
        }

        public void Dispose()
        {
            // The folder is deleted recursively, with every mail and the web API's files in it.
            Directory.Delete(MailFolder, true);
        }
    }
}
