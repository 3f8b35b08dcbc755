/*
 * Finds stubs/Directory/start.sh by walking up from the test's base folder and runs it with
 * /bin/sh. It takes the single URL the script prints as the directory's address, then fills a
 * detached ConfigRow with that host and port, plain LDAP, service credentials and sensitive-data
 * logging.
 */
using System;
using System.Diagnostics;
using System.IO;
using Garvilix.Server;

namespace SolbeNex.ActiveDirectory.Tests
{
    /// <summary>
    /// Starts the directory of stubs/Directory (Debian's slapd; start.sh reuses a running one)
    /// and builds the server settings that point the AD lookups at it.
    /// </summary>
    public class DirectoryFixture
    {
        public DirectoryFixture()
        {
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            // The walk ends when GetDirectoryName returns null at the filesystem root, which leads
            // to the not-found exception below.
            while (dir != null && !File.Exists(Path.Combine(dir, "stubs", "Directory", "start.sh")))
                dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar));
            if (dir == null) throw new InvalidOperationException("stubs/Directory/start.sh not found above " + AppDomain.CurrentDomain.BaseDirectory);

            var start = new ProcessStartInfo("/bin/sh", "\"" + Path.Combine(dir, "stubs", "Directory", "start.sh") + "\"")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
                RedirectStandardError = true
            };
            using (Process process = Process.Start(start))
            {
                // The whole standard output, trimmed, must be one URL, or the Uri constructor
                // below throws.
                string url = process.StandardOutput.ReadToEnd().Trim();
                string error = process.StandardError.ReadToEnd();
                process.WaitForExit();
                if (process.ExitCode != 0) throw new InvalidOperationException("start.sh failed: " + error);
                // Authority drops the scheme and any path, leaving the "host:port" form that
                // ActiveDirectoryDomainController expects.
                Server = new Uri(url).Authority;
            }

            // NewConfigRow gives a row that is not added to its table; the tests only read its
            // fields.
            Config = new ConfigData().Config.NewConfigRow();
            Config.ActiveDirectoryDomainController = Server;
            Config.UseTlsForActiveDirectoryAccess = false;
            Config.ExchangeUsername = @"GARVILIX\svc-garvilix";
            Config.ExchangePassword = "Service-Pass1";
            Config.LogSensitiveData = true;
        }

        /// <summary>"host:port" of the directory, as config ActiveDirectoryDomainController names it.</summary>
        public string Server { get; }

        public ConfigData.ConfigRow Config { get; }
    }
}
