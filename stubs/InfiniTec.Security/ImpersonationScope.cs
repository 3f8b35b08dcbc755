// Stand-in for InfiniTec.Security's network logon and impersonation (Windows LogonUser), which no
// registry serves and Mono lacks. The logon checks the name and password against an account file
// (see AccountStore); while the scope is open, the thread's principal is the signed-in account.
using System;
using System.IO;
using System.Security.Principal;
using System.Threading;

namespace InfiniTec.Security
{
    /// <summary>
    /// The kinds of logon; only a network logon (a check of the credentials, no local session) is
    /// made here.
    /// </summary>
    public enum LogonType
    {
        Network = 3
    }

    /// <summary>
    /// Thrown when the account is unknown or the password does not match.
    /// </summary>
    [Serializable]
    public class InvalidCredentialException : System.Security.Authentication.InvalidCredentialException
    {
        public InvalidCredentialException(string message)
            : base(message)
        {
        }
    }

    /// <summary>
    /// Signs an account on for the lifetime of the scope. The constructor throws
    /// InvalidCredentialException when the account store rejects the name or password.
    /// </summary>
    public sealed class ImpersonationScope : IDisposable
    {
        private readonly IPrincipal _previousPrincipal;
        private readonly bool _impersonating;
        private bool _disposed;

        /// <summary>
        /// With impersonate set, Thread.CurrentPrincipal is the signed-in account until Dispose.
        /// </summary>
        public ImpersonationScope(string username, string password, LogonType logonType, bool impersonate)
        {
            if (string.IsNullOrEmpty(username))
            {
                throw new ArgumentNullException(nameof(username));
            }

            if (!AccountStore.Verify(username, password))
            {
                throw new InvalidCredentialException(string.Format("Logon failure: unknown user name or bad password ({0}).", username));
            }

            Username = username;
            if (impersonate)
            {
                _previousPrincipal = Thread.CurrentPrincipal;
                Thread.CurrentPrincipal = new GenericPrincipal(new GenericIdentity(username, logonType.ToString()), new string[0]);
                _impersonating = true;
            }
        }

        /// <summary>
        /// The same logon with the password as SecureString (017's permission page).
        /// </summary>
        public ImpersonationScope(string username, System.Security.SecureString password, LogonType logonType, bool impersonate)
            : this(username, new System.Net.NetworkCredential(string.Empty, password).Password, logonType, impersonate)
        {
        }

        /// <summary>
        /// The account signed on by this scope.
        /// </summary>
        public string Username { get; }

        public void Dispose()
        {
            if (_disposed)
            {
                return;
            }

            _disposed = true;
            if (_impersonating)
            {
                Thread.CurrentPrincipal = _previousPrincipal;
            }
        }
    }

    /// <summary>
    /// The accounts a logon is checked against: the file named by the environment variable
    /// INFINITEC_SECURITY_ACCOUNTS, else accounts.txt beside this assembly. One account a line,
    /// "name:password" (the first colon separates them); names ("DOMAIN\user", "user@domain" or
    /// "user") compare case-insensitively, and blank lines and lines starting with # are skipped.
    /// Without the file every logon fails.
    /// </summary>
    public static class AccountStore
    {
        public const string FileVariable = "INFINITEC_SECURITY_ACCOUNTS";

        public static string FileName
        {
            get
            {
                var fileName = Environment.GetEnvironmentVariable(FileVariable);
                if (!string.IsNullOrEmpty(fileName))
                {
                    return fileName;
                }

                return Path.Combine(Path.GetDirectoryName(typeof(AccountStore).Assembly.Location), "accounts.txt");
            }
        }

        public static bool Verify(string username, string password)
        {
            var fileName = FileName;
            if (!File.Exists(fileName))
            {
                return false;
            }

            foreach (var line in File.ReadAllLines(fileName))
            {
                if (line.Trim().Length == 0 || line.TrimStart().StartsWith("#", StringComparison.Ordinal))
                {
                    continue;
                }

                var separator = line.IndexOf(':');
                if (separator <= 0)
                {
                    continue;
                }

                if (string.Equals(line.Substring(0, separator).Trim(), username, StringComparison.OrdinalIgnoreCase))
                {
                    return line.Substring(separator + 1) == (password ?? "");
                }
            }

            return false;
        }
    }
}
