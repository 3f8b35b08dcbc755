// Stand-in for System.DirectoryServices.AccountManagement (absent from Mono): only the members
// 017 calls. ValidateCredentials looks the account up (anonymously) and does a real LDAP simple
// bind with its distinguished name and the password against the domain controller, e.g.
// Debian's slapd of stubs/Directory.
using System.Net.NetworkInformation;
using System.Reflection;

[assembly: AssemblyVersion("4.0.0.0")]

namespace System.DirectoryServices.AccountManagement
{
    /// <summary>
    /// The kinds of store a <see cref="PrincipalContext" /> works on.
    /// </summary>
    public enum ContextType
    {
        /// <summary>An Active Directory domain.</summary>
        Domain = 1
    }

    /// <summary>
    /// The domain (or domain controller) that principals are validated against.
    /// </summary>
    public class PrincipalContext : IDisposable
    {
        /// <summary>
        /// Initializes a new instance for the domain of this machine.
        /// </summary>
        public PrincipalContext(ContextType contextType) : this(contextType, null, null, null) { }

        /// <summary>
        /// Initializes a new instance for a domain or domain controller ("host" or "host:port").
        /// </summary>
        public PrincipalContext(ContextType contextType, string name) : this(contextType, name, null, null) { }

        /// <summary>
        /// Initializes a new instance for a domain or domain controller with credentials.
        /// </summary>
        public PrincipalContext(ContextType contextType, string name, string userName, string password)
        {
            _Name = string.IsNullOrEmpty(name) ? null : name;
        }

        /// <summary>
        /// The domain or domain controller; null for the domain of this machine.
        /// </summary>
        private readonly string _Name;

        /// <summary>
        /// Checks the password of an account ("DOMAIN\name", UPN, sAMAccountName or distinguished
        /// name) with an LDAP simple bind.
        /// </summary>
        /// <returns><c>true</c> if the server accepts the bind.</returns>
        public bool ValidateCredentials(string userName, string password)
        {
            // Linux reports an unset domain as "(none)".
            string server = _Name ?? IPGlobalProperties.GetIPGlobalProperties().DomainName;
            if (string.IsNullOrEmpty(server) || server == "(none)")
                throw new InvalidOperationException("No domain controller is named and this machine belongs to no domain.");

            // A bind with a name and no password is an unauthenticated bind (RFC 4513 5.1.2) and
            // proves nothing.
            if (string.IsNullOrEmpty(userName) || string.IsNullOrEmpty(password))
                return false;

            string distinguishedName = FindDistinguishedName(server, userName);
            if (distinguishedName == null)
                return false;

            using (var entry = new DirectoryEntry("LDAP://" + server + "/" + distinguishedName, distinguishedName, password, AuthenticationTypes.None))
            using (var searcher = new DirectorySearcher(entry, "(objectClass=*)", new[] { "cn" }, SearchScope.Base))
            {
                try
                {
                    searcher.FindOne();
                    return true;
                }
                catch (Exception)
                {
                    // The lookup before reached the server, so a failing bind is a rejected password.
                    return false;
                }
            }
        }

        /// <summary>
        /// Releases nothing: each call opens and closes its own connection.
        /// </summary>
        public void Dispose() { }

        /// <summary>
        /// Finds the distinguished name of an account; null when there is none.
        /// </summary>
        private static string FindDistinguishedName(string server, string userName)
        {
            if (userName.Contains("="))
                return userName;

            string attribute = userName.Contains("@") ? "userPrincipalName" : "sAMAccountName";
            string name = userName.Substring(userName.IndexOf('\\') + 1);
            string value = name.Replace("\\", @"\5c").Replace("*", @"\2a").Replace("(", @"\28").Replace(")", @"\29");
            using (var root = new DirectoryEntry("LDAP://" + server))
            using (var searcher = new DirectorySearcher(root, "(" + attribute + "=" + value + ")", new[] { "cn" }, SearchScope.Subtree))
            {
                SearchResult result = searcher.FindOne();
                if (result == null)
                    return null;

                // The path is "LDAP://server/distinguished name".
                string path = result.Path;
                return path.Substring(path.IndexOf('/', path.IndexOf("://", StringComparison.Ordinal) + 3) + 1);
            }
        }
    }
}
