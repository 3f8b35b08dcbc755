// Stand-in for the SolbeNex.DirectoryServices library (the maker's own code, not served): the
// connection to a directory server that ADLayer hands to the translator and resolver. It works
// over System.DirectoryServices with explicit "LDAP://server/base" paths, because Mono's
// System.DirectoryServices.Protocols.LdapConnection is not implemented. Checked against
// Debian's slapd (stubs/Directory).
using System;
using System.Collections.Generic;
using System.DirectoryServices;
using System.Linq;
using System.Net;
using System.Net.NetworkInformation;
using SolbeNex.Expressions;
using SearchScope = System.DirectoryServices.SearchScope;

namespace SolbeNex.DirectoryServices
{
    #region "DirectoryIdentifierType"
    /// <summary>
    /// How the server name of a <see cref="Connection" /> is meant.
    /// </summary>
    public enum DirectoryIdentifierType
    {
        /// <summary>
        /// A domain controller or the DNS name of a domain (its name resolves to its controllers).
        /// </summary>
        DnsDomain
    }
    #endregion

    #region "SessionOptions"
    /// <summary>
    /// Options of a connection's session.
    /// </summary>
    public class SessionOptions
    {
        /// <summary>
        /// Gets or sets what the domain controller locator must find.
        /// </summary>
        public LocatorFlags LocatorFlag { get; set; }
    }
    #endregion
}

namespace SolbeNex
{
    #region "LocatorFlags"
    /// <summary>
    /// What the domain controller locator must find (the values of
    /// System.DirectoryServices.Protocols.LocatorFlags). Mono declares that enum on Int32, the
    /// .NET Framework reference assemblies on Int64, so code built against them and using it
    /// fails under Mono with InvalidProgramException; ADLayer finds this type first by its simple name.
    /// </summary>
    [System.Flags]
    public enum LocatorFlags
    {
        /// <summary>A global catalog server is required.</summary>
        GCRequired = 0x40
    }
    #endregion
}

namespace SolbeNex.DirectoryServices
{
    #region "Connection"
    /// <summary>
    /// A connection to a directory server. Each search opens its own bind; nothing is held open
    /// between calls.
    /// </summary>
    public sealed class Connection : IDisposable
    {
        #region "Variables"
        /// <summary>
        /// The attribute that holds an object's GUID: the entryUUID (RFC 4530) that the server
        /// keeps for every object.
        /// </summary>
        internal const string ObjectGuidAttribute = "entryUUID";

        /// <summary>
        /// The server name, with an optional port.
        /// </summary>
        private readonly string _Server;
        /// <summary>
        /// Whether the connection uses LDAP over TLS.
        /// </summary>
        private readonly bool _UseTls;
        /// <summary>
        /// The credential; without a user name the bind is anonymous.
        /// </summary>
        private readonly NetworkCredential _Credential;
        /// <summary>
        /// The distinguished name the credential's account binds with.
        /// </summary>
        private string _BindDn;
        /// <summary>
        /// The domains of the forest: naming context to NetBIOS name.
        /// </summary>
        private Dictionary<string, string> _Domains;
        #endregion

        #region "Constructors"
        /// <summary>
        /// Initializes a new instance of the <see cref="Connection" /> class.
        /// </summary>
        /// <param name="server">The domain controller or DNS domain; null or empty for the domain of this machine.</param>
        /// <param name="identifierType">How the server name is meant.</param>
        /// <param name="useTls">if set to <c>true</c> the connection uses LDAP over TLS (port 636 unless the server names a port).</param>
        /// <param name="credential">The credential ("DOMAIN\name", UPN or distinguished name); without a user name the bind is anonymous.</param>
        public Connection(string server, DirectoryIdentifierType identifierType, bool useTls, NetworkCredential credential)
        {
            // Linux reports an unset domain as "(none)".
            _Server = string.IsNullOrEmpty(server) ? IPGlobalProperties.GetIPGlobalProperties().DomainName : server;
            if (string.IsNullOrEmpty(_Server) || _Server == "(none)")
                throw new InvalidOperationException("No directory server is named and this machine belongs to no domain.");

            _UseTls = useTls;
            _Credential = credential;
            SessionOptions = new SessionOptions();
        }
        #endregion

        #region "Properties"
        /// <summary>
        /// Gets the session options.
        /// </summary>
        public SessionOptions SessionOptions { get; }

        /// <summary>
        /// Gets the domains of the forest (naming context to NetBIOS name), read once from the
        /// crossRef objects of the partitions container.
        /// </summary>
        private Dictionary<string, string> Domains
        {
            get
            {
                if (_Domains == null)
                {
                    var domains = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                    foreach (SearchResult result in SearchBase(string.Empty, "(objectClass=crossRef)", TimeSpan.Zero, "nCName", "nETBIOSName"))
                    {
                        if (result.Properties["nCName"].Count > 0 && result.Properties["nETBIOSName"].Count > 0)
                            domains[(string)result.Properties["nCName"][0]] = (string)result.Properties["nETBIOSName"][0];
                    }
                    _Domains = domains;
                }
                return _Domains;
            }
        }
        #endregion

        #region "Methods"
        /// <summary>
        /// Searches the subtree below a base for the filter.
        /// </summary>
        /// <param name="baseDn">The base; null searches every domain of the forest (as a global catalog does), empty the server's default naming context.</param>
        /// <param name="filter">The LDAP filter.</param>
        /// <param name="timeout">The client time limit; zero for none.</param>
        /// <param name="propertiesToLoad">The attributes to read.</param>
        /// <returns>The results.</returns>
        internal List<SearchResult> Search(string baseDn, string filter, TimeSpan timeout, params string[] propertiesToLoad)
        {
            if (baseDn != null)
                return SearchBase(baseDn, filter, timeout, propertiesToLoad);

            IEnumerable<string> bases = Domains.Count > 0 ? Domains.Keys : new[] { string.Empty };
            return bases.SelectMany(b => SearchBase(b, filter, timeout, propertiesToLoad)).ToList();
        }

        /// <summary>
        /// Gets the naming context of the domain with the NetBIOS name.
        /// </summary>
        /// <param name="netBiosName">The NetBIOS name.</param>
        /// <returns>The naming context, or null for an unknown domain.</returns>
        internal string GetNamingContext(string netBiosName)
        {
            return Domains.Where(domain => string.Equals(domain.Value, netBiosName, StringComparison.OrdinalIgnoreCase)).Select(domain => domain.Key).FirstOrDefault();
        }

        /// <summary>
        /// Gets the NetBIOS name of the domain that holds an object.
        /// </summary>
        /// <param name="distinguishedName">The object's distinguished name.</param>
        /// <returns>The NetBIOS name, or null when no known domain holds the object.</returns>
        internal string GetNetBiosName(string distinguishedName)
        {
            return Domains.Where(domain => distinguishedName.EndsWith("," + domain.Key, StringComparison.OrdinalIgnoreCase))
                .OrderByDescending(domain => domain.Key.Length).Select(domain => domain.Value).FirstOrDefault();
        }

        /// <summary>
        /// Gets the distinguished name of a search result from its path.
        /// </summary>
        /// <param name="result">The search result.</param>
        /// <returns>The distinguished name.</returns>
        internal static string GetDistinguishedName(SearchResult result)
        {
            string path = result.Path;
            int slash = path.IndexOf('/', path.IndexOf("://", StringComparison.Ordinal) + 3);
            return slash < 0 ? string.Empty : path.Substring(slash + 1);
        }

        /// <summary>
        /// Gets the GUID of a search result that loaded <see cref="ObjectGuidAttribute" />.
        /// </summary>
        /// <param name="result">The search result.</param>
        /// <returns>The GUID.</returns>
        internal static Guid GetObjectGuid(SearchResult result)
        {
            return new Guid(Convert.ToString(result.Properties[ObjectGuidAttribute][0]));
        }

        /// <summary>
        /// Builds the filter "(attribute=value)" with the value escaped.
        /// </summary>
        /// <param name="attribute">The attribute.</param>
        /// <param name="value">The value.</param>
        /// <returns>The filter.</returns>
        internal static string EqualsFilter(string attribute, string value)
        {
            return Expression.Equals<string>(attribute, value).ToString(new LdapFormatter());
        }

        /// <summary>
        /// Searches the subtree below one base.
        /// </summary>
        private List<SearchResult> SearchBase(string baseDn, string filter, TimeSpan timeout, params string[] propertiesToLoad)
        {
            using (DirectoryEntry root = CreateEntry(baseDn, true))
            using (var searcher = new DirectorySearcher(root, filter, propertiesToLoad, SearchScope.Subtree))
            {
                if (timeout > TimeSpan.Zero)
                    searcher.ClientTimeout = timeout;

                return searcher.FindAll().Cast<SearchResult>().ToList();
            }
        }

        /// <summary>
        /// Creates the entry for a path on the server, bound with the credential or anonymously.
        /// </summary>
        /// <param name="distinguishedName">The entry's distinguished name; empty for the server's default naming context.</param>
        /// <param name="useCredential">if set to <c>false</c> the bind is anonymous.</param>
        private DirectoryEntry CreateEntry(string distinguishedName, bool useCredential)
        {
            string path = "LDAP://" + _Server + (_UseTls && _Server.IndexOf(':') < 0 ? ":636" : string.Empty);
            if (!string.IsNullOrEmpty(distinguishedName))
                path += "/" + distinguishedName;

            var authenticationType = _UseTls ? AuthenticationTypes.SecureSocketsLayer : AuthenticationTypes.None;
            if (!useCredential || string.IsNullOrEmpty(_Credential?.UserName))
                return new DirectoryEntry(path, null, null, authenticationType);

            return new DirectoryEntry(path, GetBindDn(), _Credential.Password, authenticationType);
        }

        /// <summary>
        /// Gets the distinguished name the credential's account binds with. A simple bind names a
        /// distinguished name, so an account given as "DOMAIN\name" or UPN is looked up first.
        /// </summary>
        private string GetBindDn()
        {
            if (_BindDn != null)
                return _BindDn;

            string userName = _Credential.UserName;
            if (userName.Contains("="))
                return _BindDn = userName;

            string filter = EqualsFilter(userName.Contains("@") ? "userPrincipalName" : "sAMAccountName", userName);
            using (DirectoryEntry root = CreateEntry(string.Empty, false))
            using (var searcher = new DirectorySearcher(root, filter, new[] { "cn" }, SearchScope.Subtree))
            {
                SearchResult account = searcher.FindOne();
                if (account == null)
                    throw new InvalidOperationException("The account " + userName + " was not found in the directory.");

                return _BindDn = GetDistinguishedName(account);
            }
        }

        /// <summary>
        /// Releases the connection. No server connection is held between calls.
        /// </summary>
        public void Dispose()
        {
            _Domains = null;
        }
        #endregion
    }
    #endregion
}
