using System;
using System.Collections;
using System.Collections.Generic;
using System.DirectoryServices;
using System.DirectoryServices.Protocols;
using System.Linq;
using System.Net;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text;
using Garvilix.Server;
using static Garvilix.Server.ConfigData;
using SolbeNex.Data;
using SolbeNex.DirectoryServices;
using SolbeNex.DirectoryServices.Constants;
using SolbeNex.Expressions;
using System.Threading;
using SearchScope = System.DirectoryServices.SearchScope;

namespace SolbeNex.ActiveDirectory
{
    #region "ADLayer"
    /// <summary>
    /// The ADLayer class handles and gives access to the Active Directory.
    /// Some Functions, runs only on DCs, please test it before using on non DC platforms.
    /// </summary>
    /// <remarks></remarks>
    public sealed class ADLayer : IDisposable
    {
        #region "Variablen"
        /// <summary>
        /// A reference to the server configuration.
        /// </summary>
        /// <remarks></remarks>
        private ConfigRow _ServerConfiguration;
        /// <summary>
        /// Active Directory Authentication Types.
        /// </summary>
        /// <remarks></remarks>
        private AuthenticationTypes _AuthenticationType;
        /// <summary>
        /// The cache containing already opened DirectoryEntries.
        /// </summary>
        /// <remarks></remarks>
        private Cache _Cache;
        /// <summary>
        /// The configuration naming context.
        /// </summary>
        /// <remarks></remarks>
        private DirectoryEntry _ConfigurationNamingContext;
        /// <summary>
        /// The cleartext password.
        /// </summary>
        /// <remarks></remarks>
        private string _Password;
        /// <summary>
        /// The RootDse
        /// </summary>
        /// <remarks></remarks>
        private DirectoryEntry _RootDse;
        /// <summary>
        /// The Server Address
        /// </summary>
        /// <remarks></remarks>
        private string _Server;
        /// <summary>
        /// The username
        /// </summary>
        /// <remarks></remarks>
        private string _Username;
        /// <summary>
        /// The server connection.
        /// </summary>
        /// <remarks></remarks>
        private Connection _Connection;
        /// <summary>
        /// The active directory server mapping.
        /// </summary>
        /// <remarks></remarks>
        private string _ADServerMapping;
        /// <summary>
        /// Whether TLS is used for the server connection.
        /// </summary>
        private readonly bool _UseTls;
        #endregion

        #region "Constructors"
        /// <summary>
        /// Initializes a new instance of the <see cref="T:SolbeNex.ActiveDirectory.ADLayer" /> class.
        /// </summary>
        /// <param name="config">The config.</param>
        /// <param name="server">The server.</param>
        /// <param name="useTls">if set to <c>true</c> [use TLS].</param>
        /// <param name="username">The username.</param>
        /// <param name="password">The password.</param>
        /// <param name="readOnly">If <c>true</c> a connection to a read only domain controller is established</param>
        /// <remarks></remarks>
        public ADLayer(ConfigRow config, string server, bool useTls, string username, string password, bool readOnly)
            : this(config, server, useTls, username, password, null, readOnly)
        { }

        /// <summary>
        /// The lock object used for the access to the connection variable.
        /// </summary>
        private readonly object _ConnectionLock = new object();

        /// <summary>
        /// Initializes a new instance of the <see cref="T:SolbeNex.ActiveDirectory.ADLayer" /> class.
        /// </summary>
        /// <param name="config">The config.</param>
        /// <param name="server">The server.</param>
        /// <param name="useTls">if set to <c>true</c> [use TLS].</param>
        /// <param name="username">The username.</param>
        /// <param name="password">The password.</param>
        /// <param name="adServerMapping"> xml that maps AD Servers to domains</param>
        /// <param name="readOnly">If <c>true</c> a connection to a read only domain controller is established</param>
        private ADLayer(ConfigRow config, string server, bool useTls, string username, string password, string adServerMapping, bool readOnly)
        {
            // Setting through the properties makes empty username, password and mapping strings
            // become null.
            _ServerConfiguration = config;
            Username = username;
            Password = password;
            Server = server;
            ADServerMapping = adServerMapping;
            _UseTls = useTls;

            EnableCache = true;

            //set auth type
            _AuthenticationType = AuthenticationTypes.Secure;

            // Flags are combined: Secure always, ReadonlyServer only on request, ServerBind only
            // when a server is named.
            if (readOnly)
                _AuthenticationType |= AuthenticationTypes.ReadonlyServer;

            if (StringExtension.IsNotNullOrEmpty(server))
                _AuthenticationType |= AuthenticationTypes.ServerBind;
        }


        /// <summary>
        /// Initializes a new instance of the <see cref="T:SolbeNex.ActiveDirectory.ADLayer" /> class.
        /// </summary>
        /// <param name="config">The config.</param>
        /// <param name="server">The server.</param>
        /// <param name="useTls">if set to <c>true</c> [use TLS].</param>
        /// <remarks></remarks>
        public ADLayer(ConfigRow config, string server, bool useTls) : this(config, server, useTls, null, null, null, true) { }

        /// <summary>
        /// Initializes a new instance of the <see cref="T:SolbeNex.ActiveDirectory.ADLayer" /> class.
        /// </summary>
        /// <param name="config">The config.</param>
        /// <param name="server">The server.</param>
        /// <param name="useTls">if set to <c>true</c> [use TLS].</param>
        /// <param name="adServerMapping">XML describing the mapping between AD domain and domain controller</param>
        /// <remarks></remarks>
        public ADLayer(ConfigRow config, string server, bool useTls, string adServerMapping)
            : this(config, server, useTls, null, null, adServerMapping, false)
        { }
        #endregion

        #region "Properties"
        /// <summary>
        /// Gets or sets the server connection.
        /// </summary>
        /// <value>
        /// The connection to the server.
        /// </value>
        /// <remarks></remarks>
        private Connection Connection
        {
            // Created lazily once and shared by all callers until Dispose clears it.
            get
            {
                if (_Connection != null)
                    return _Connection;

                lock (_ConnectionLock)
                {
                    if (_Connection != null)
                        return _Connection;

                    // Built with the server value current at first use; changing Server clears it,
                    // so the next use connects to the new server.
                    var connection = new Connection(_Server, DirectoryIdentifierType.DnsDomain, _UseTls,
                        GetNetworkCredentials());
                    // Requires a global catalog server, which the forest-wide lookups that use
                    // this connection rely on.
                    connection.SessionOptions.LocatorFlag |= LocatorFlags.GCRequired;

                    // Publishes the fully configured connection before other threads can see the
                    // field set on the unlocked fast path.
                    Thread.MemoryBarrier();
                    _Connection = connection;
                }

                return _Connection;
            }
        }

        /// <summary>
        /// Gets the cache containing already opened DirectoryEntries.
        /// </summary>
        /// <value>
        /// The cache.
        /// </value>
        /// <remarks></remarks>
        private Cache Cache
        {
            // Double-checked creation so concurrent callers share one cache instance.
            get
            {
                if (_Cache == null)
                {
                    lock (this)
                    {
                        if (_Cache == null)
                        {
                            _Cache = new Cache();
                        }
                    }
                }
                return _Cache;
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether the cache is enabled.
        /// </summary>
        /// <remarks></remarks>
        public bool EnableCache { get; set; }

        /// <summary>
        /// Gets or sets the connection server.
        /// </summary>
        /// <value>
        /// The connection server.
        /// </value>
        /// <remarks></remarks>
        public string Server
        {
            get { return _Server; }
            // Clearing the cached root entries and a connection to another server forces them to
            // be rebuilt against the new server on next access.
            set
            {
                if (value != _Server)
                    Dispose();
                _Server = value;
                //force re-initialize
                _ConfigurationNamingContext = null;
                _RootDse = null;
            }
        }

        /// <summary>
        /// Gets or sets the UserName.
        /// </summary>
        /// <value>
        /// The UserName, if no one is given the credentials of the current user running the application
        /// will be used.
        /// </value>
        /// <remarks></remarks>
        public string Username
        {
            get { return _Username; }
            set
            {
                // Empty is stored as null so GetNetworkCredentials falls back to the process's
                // default credentials.
                if (_Username == value)
                    return;
                _Username = value == string.Empty ? null : value;
            }
        }

        /// <summary>
        /// Gets or sets the Password for the username.
        /// </summary>
        /// <value>
        /// The password of the user defined in UserName.
        /// </value>
        /// <remarks></remarks>
        public string Password
        {
            get { return _Password; }
            set
            {
                if (_Password == value)
                    return;
                _Password = value == string.Empty ? null : value;
            }
        }

        /// <summary>
        /// Gets or sets the ad server mapping.
        /// </summary>
        /// <value>
        /// The ad server mapping.
        /// </value>
        /// <remarks></remarks>
        public string ADServerMapping
        {
            get { return _ADServerMapping; }
            set
            {
                if (_ADServerMapping == value)
                    return;
                _ADServerMapping = value == string.Empty ? null : value;
            }
        }

        /// <summary>
        /// Gets or sets the authentication type.
        /// </summary>
        /// <value>The authentication type.</value>
        public string AuthenticationType
        {
            get { return _AuthenticationType.ToString(); }
            set
            {
                // Parsing is case-insensitive; an unknown name throws ArgumentException. The new
                // value applies only to entries created afterwards.
                _AuthenticationType = (AuthenticationTypes)Enum.Parse(typeof(AuthenticationTypes), value, true);
            }
        }

        /// <summary>
        /// Gets the ad search for all user.
        /// </summary>
        /// <value>The ad search for all user.</value>
        public ADSearch AllUser
        {
            get
            {
                // Searches start at the domain's default naming context as reported by RootDSE.
                DirectoryEntry root = GetDirectoryEntry(RootDse.Properties["defaultNamingContext"].Value.ToString());
                ADSearch search = new ADSearch("All User", GetDirectorySearcher(root, "(objectClass=user)", SearchScope.Subtree, null));
                return search;
            }
        }

        /// <summary>
        /// Gets the ad search for all groups.
        /// </summary>
        /// <value>The ad search for all groups.</value>
        public ADSearch AllGroups
        {
            get
            {
                DirectoryEntry root = GetDirectoryEntry(RootDse.Properties["defaultNamingContext"].Value.ToString());
                ADSearch search = new ADSearch("All Groups", GetDirectorySearcher(root, "(objectClass=group)", SearchScope.Subtree, null));
                return search;
            }
        }

        /// <summary>
        /// Gets the configuration naming context.
        /// </summary>
        /// <value>The configuration naming context.</value>
        public DirectoryEntry ConfigurationNamingContext
        {
            get
            {
                // Cached until Server changes; reads the first value of
                // configurationNamingContext.
                return _ConfigurationNamingContext ?? (_ConfigurationNamingContext = GetDirectoryEntry((string)RootDse.Properties["configurationNamingContext"][0]));
            }
        }

        /// <summary>
        /// Gets the root DSE.
        /// </summary>
        /// <value>The root DSE.</value>
        public DirectoryEntry RootDse
        {
            get
            {
                return _RootDse ?? (_RootDse = GetDirectoryEntry("RootDSE"));
            }
        }

        /// <summary>
        /// Gets the default SMTP domain.
        /// </summary>
        /// <value>The default SMTP domain.</value>
        public string DefaultSmtpDomain
        {
            get
            {
                return GetDefaultSMTPDomain(GetExchangeOrganizationalContainer());
            }
        }
        #endregion

        #region "Methods"

        #region "Resolving"
        /// <summary>
        /// Resolves the exchange distinguished names.
        /// </summary>
        /// <param name="names">The names.</param>
        /// <returns></returns>
        /// <remarks></remarks>
        /// <exception cref="System.ArgumentNullException">names</exception>
        /// <exception cref="System.InvalidOperationException">The Exchange Distinguished Name could not be resolved</exception>
        public IEnumerable<string> ResolveExchangeDistinguishedNames(IEnumerable<string> names)
        {
            if (names == null) throw new ArgumentNullException(nameof(names));

            // these are the new usernames, the ones which are legacyExchangeDN was resolved for
            List<Guid> principals = new List<Guid>();

            // Parses the mapping XML on every call; with no mapping XML, every name uses the
            // current server.
            ActiveDirectoryServerMappingManager mappingManager = new ActiveDirectoryServerMappingManager(ADServerMapping);

            // Kept so names without a mapping go back to the server configured before this call.
            string defaultDomainController = Server;

            try
            {
                foreach (string dn in names)
                {
                    ActiveDirectoryServerMapping mapping = mappingManager.TryGetActiveDirectoryServerMappingForDistinguishedName(dn);
                    // This changes the instance's Server while the name is processed; the
                    // configured value is restored when the call ends.
                    Server = mapping == null ? defaultDomainController : mapping.DomainController;

                    // Setting Server above drops a connection to another server, so this query goes
                    // to the mapped server.
                    PrincipalResolver r = new PrincipalResolver(Connection)
                    {
                        SearchRoot = "",
                        Filter = Expression.Equals<string>(Common.LegacyExchangeDn, dn).ToString(new LdapFormatter()),
                        FilterType = FilterType.Custom,
                        ResolveTypes = ResolveTypes.User,
                        ResolveScope = ResolveScope.GlobalCatalog,
                        SearchMode = SearchMode.ExactMatch
                    };
                    r.Find();

                    if (r.SearchResult.Count == 0)
                    {
                        // One unresolved name aborts the whole batch; nothing is returned for the
                        // names before it.
                        throw new InvalidOperationException("The legacy Exchange distinguished name " + dn + " could not be resolved to an active directory principal");
                    }

                    // Only the first match is used if several principals share the legacy name.
                    principals.Add(((ActiveDirectoryEntry)r.SearchResult[0]).ObjectGuid);
                }
            }
            finally
            {
                Server = defaultDomainController;
            }

            // The GUIDs are sent in braced "B" form, for example "{0f1e...}", and the output keeps
            // the translator's order.
            return TranslateUserNames(principals.ConvertAll(input => input.ToString("B")), NameFormat.Guid, NameFormat.NT4AccountName).Select(entry => entry.Value);
        }
        #endregion

        #region "Translation"
        /// <summary>
        /// Gets the network credentials.
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        private NetworkCredential GetNetworkCredentials()
        {
            // if no username is provided use the default network credentials
            if (string.IsNullOrEmpty(_Username))
                return CredentialCache.DefaultNetworkCredentials;

            // try to split the username to support the NTAccountName
            int pos = _Username.IndexOf("\\", StringComparison.Ordinal);
            // Without a backslash the whole value is the user name and no domain is set;
            // "CORP\jdoe" becomes user "jdoe" in domain "CORP".
            if (pos == -1)
                return new NetworkCredential(_Username, _Password);
            else
                return new NetworkCredential(_Username.Substring(pos + 1), _Password, _Username.Substring(0, pos));
        }

        /// <summary>
        /// Translates the user names.
        /// </summary>
        /// <param name="inputNames">The input names.</param>
        /// <param name="inputFormat">The input format.</param>
        /// <param name="outputFormat">The output format.</param>
        /// <returns></returns>
        private IEnumerable<KeyValuePair<string, string>> TranslateUserNames(IEnumerable<string> inputNames, NameFormat inputFormat, NameFormat outputFormat)
        {
            if (inputNames == null) throw new ArgumentNullException(nameof(inputNames));

            // Uses the shared lazy connection, so a translation request goes to the server current
            // when that connection was first built.
            Translator t = new Translator(Connection) { InputFormat = inputFormat, OutputFormat = outputFormat };
            List<KeyValuePair<string, string>> retVal = t.Translate(inputNames).Cast<TranslationResult>().Select(result => new KeyValuePair<string, string>(result.InputName, result.TranslatedName)).ToList();

            return retVal;
        }

        /// <summary>
        /// Resolves the displaynames.
        /// </summary>
        /// <param name="usernames">The usernames.</param>
        /// <returns></returns>
        /// <remarks></remarks>
        /// <exception cref="System.ArgumentNullException">usernames</exception>
        public IEnumerable<KeyValuePair<string, string>> ResolveDisplaynames(IEnumerable<string> usernames)
        {
            return TranslateUserNames(usernames, NameFormat.NT4AccountName, NameFormat.DisplayName);
        }

        /// <summary>
        /// Gets the SAM account name from primary e mail.
        /// </summary>
        /// <param name="primaryEMailAddress">The primary e mail address.</param>
        /// <returns></returns>
        public string GetSamAccountNameFromPrimaryEMail(string primaryEMailAddress)
        {
            // Throws when no user has this SMTP address; a null attribute value gives null.
            return (string)FindUserByEmailAddress(primaryEMailAddress, false).Properties["sAMAccountName"].Value;
        }

        /// <summary>
        /// Gets the SAM account name from UPN.
        /// </summary>
        /// <param name="upn">The UPN.</param>
        /// <returns></returns>
        public string GetSamAccountNameFromUpn(string upn)
        {
            return (string)FindUserByUpn(upn, false).Properties["sAMAccountName"].Value;
        }

        /// <summary>
        /// Gets the UPN from SAM account name.
        /// </summary>
        /// <param name="samAccountName">Name of the SAM account.</param>
        /// <param name="useGc"></param>
        /// <returns></returns>
        public string GetUpnFromSamAccountName(string samAccountName, bool useGc = false)
        {
            return (string)FindUserBySamAccountName(samAccountName, useGc).Properties["userPrincipalName"].Value;
        }

        #region "Find Functions"

        /// <summary>
        /// Escapes the special characters of a value used inside an LDAP filter.
        /// </summary>
        /// <param name="value">The value.</param>
        /// <returns>The escaped value.</returns>
        private static string EscapeLdapFilterValue(string value)
        {
            // Escapes the characters that carry meaning in an LDAP filter, so user input cannot
            // change the filter's structure; "a*b" becomes "a\2ab".
            var sb = new StringBuilder(value.Length);
            foreach (char c in value)
            {
                switch (c)
                {
                    case '\\': sb.Append(@"\5c"); break;
                    case '*': sb.Append(@"\2a"); break;
                    case '(': sb.Append(@"\28"); break;
                    case ')': sb.Append(@"\29"); break;
                    case '\0': sb.Append(@"\00"); break;
                    default: sb.Append(c); break;
                }
            }
            return sb.ToString();
        }

        /// <summary>
        /// Gets the domain entries the Find functions search: the children of the serverless
        /// "LDAP:" or "GC:" root, or, when a server is configured, that server's default naming
        /// context (Mono cannot enumerate the serverless roots).
        /// </summary>
        /// <param name="defaultLdapObject">The serverless root.</param>
        /// <returns></returns>
        private IEnumerable GetDomainEntries(DirectoryEntry defaultLdapObject)
        {
            if (_Server == null)
                return defaultLdapObject.Children;

            return new[] { new DirectoryEntry("LDAP://" + _Server) };
        }

        /// <summary>
        /// Finds the user by email address.
        /// </summary>
        /// <param name="primaryEmailAddress">The primary email address.</param>
        /// <param name="useGc"></param>
        /// <returns></returns>
        /// <exception cref="System.Exception">
        /// Value primaryEmailAddress cannot be emtpy.
        /// or
        /// Value primaryEmailAddress cannot be null.
        /// </exception>
        private DirectoryEntry FindUserByEmailAddress(string primaryEmailAddress, bool useGc)
        {
            if (primaryEmailAddress == null)
            {
                throw new Exception("Value primaryEmailAddress cannot be null.");
            }

            if (primaryEmailAddress == string.Empty)
            {
                throw new Exception("Value primaryEmailAddress cannot be emtpy.");
            }

            // "SMTP:" in upper case marks the primary address, so secondary "smtp:" aliases are
            // not matched.
            string queryFormat = string.Format("(proxyaddresses=SMTP:{0})", EscapeLdapFilterValue(primaryEmailAddress));

            var ldapPrefix = useGc ? "GC:" : "LDAP:";
            // The "LDAP:" or "GC:" provider root lists the naming roots that can be searched.
            using (DirectoryEntry defaultLdapObject = new DirectoryEntry(ldapPrefix))
            {
                foreach (DirectoryEntry childEntry in GetDomainEntries(defaultLdapObject))
                {
                    // Only the first child is searched: whether it finds a user or not, the loop
                    // never continues to another child.
                    using (DirectoryEntry domainEntry = childEntry)
                    {
                        using (DirectorySearcher domainSearcher = new DirectorySearcher(
                                     domainEntry,
                                     queryFormat,
                                     new[] { "nETBIOSName", "proxyAddresses", "objectGuid", "displayName", "distinguishedName", "sAMAccountName", "userPrincipalName" },
                                     SearchScope.Subtree))
                        {
                            // Chasing referrals lets the search follow results that live in other
                            // domains.
                            domainSearcher.ReferralChasing = ReferralChasingOption.All;
                            var result = domainSearcher.FindOne();

                            if (result != null)
                            {
                                // A new entry for the path: under Mono the result's own entry shares the
                                // searcher's connection, which leaving this using closes.
                                return new DirectoryEntry(result.Path);
                            }
                            else
                            {
                                // The address is logged in clear text only when the configuration
                                // allows sensitive data.
                                throw new Exception("No User found for given primary EMail " + TraceLog.GetSensitiveDataString(primaryEmailAddress, _ServerConfiguration.LogSensitiveData, false));
                            }
                        }
                    }
                }
            }

            // Reached only when the provider root has no children.
            throw new Exception("No User found for given primary EMail " + TraceLog.GetSensitiveDataString(primaryEmailAddress, _ServerConfiguration.LogSensitiveData, false));
        }

        /// <summary>
        /// Finds the user by SAM account name.
        /// </summary>
        /// <param name="samAccountName">sAMAccountName</param>
        /// <param name="useGc"></param>
        /// <returns></returns>
        /// <exception cref="System.Exception">Value samAccountName cannot be null or empty.</exception>
        private DirectoryEntry FindUserBySamAccountName(string samAccountName, bool useGc)
        {
            if (string.IsNullOrEmpty(samAccountName))
            {
                throw new Exception("Value samAccountName cannot be null or empty.");
            }

            // Escaped so that characters such as '*' are matched literally rather than as
            // wildcards.
            string queryFormat = string.Format("(sAMAccountName={0})", EscapeLdapFilterValue(samAccountName));

            var ldapPrefix = useGc ? "GC:" : "LDAP:";
            // Same single-root pattern as the email lookup: the first child decides the result.
            using (DirectoryEntry defaultLdapObject = new DirectoryEntry(ldapPrefix))
            {
                foreach (DirectoryEntry childEntry in GetDomainEntries(defaultLdapObject))
                {
                    using (DirectoryEntry domainEntry = childEntry)
                    {
                        using (DirectorySearcher domainSearcher =
                               new DirectorySearcher(
                                   domainEntry,
                                   queryFormat,
                                   new[] { "nETBIOSName", "proxyAddresses", "objectGuid", "displayName", "distinguishedName", "sAMAccountName", "userPrincipalName" },
                                   SearchScope.Subtree))
                        {
                            domainSearcher.ReferralChasing = ReferralChasingOption.All;
                            var result = domainSearcher.FindOne();

                            if (result != null)
                            {
                                // A new entry for the path: under Mono the result's own entry shares the
                                // searcher's connection, which leaving this using closes.
                                return new DirectoryEntry(result.Path);
                            }
                            else
                            {
                                throw new Exception("No User found for given SAM Account Name " + TraceLog.GetSensitiveDataString(samAccountName, _ServerConfiguration.LogSensitiveData, false));
                            }
                        }
                    }
                }
            }

            throw new Exception("No User found for given SAM Account Name " + TraceLog.GetSensitiveDataString(samAccountName, _ServerConfiguration.LogSensitiveData, false));
        }


        /// <summary>
        /// Finds the user by UPN.
        /// </summary>
        /// <param name="upn">UPN</param>
        /// <param name="useGc"></param>
        /// <returns></returns>
        /// <exception cref="System.Exception">Value upn cannot be null or empty.</exception>
        private DirectoryEntry FindUserByUpn(string upn, bool useGc)
        {
            if (string.IsNullOrEmpty(upn))
            {
                throw new Exception("Value UPN cannot be null or empty.");
            }

            // Escaped so that characters such as '*' are matched literally rather than as
            // wildcards.
            string queryFormat = string.Format("(userPrincipalName={0})", EscapeLdapFilterValue(upn));

            var ldapPrefix = useGc ? "GC:" : "LDAP:";
            // Same single-root pattern as the email lookup: the first child decides the result.
            using (DirectoryEntry defaultLdapObject = new DirectoryEntry(ldapPrefix))
            {
                foreach (DirectoryEntry childEntry in GetDomainEntries(defaultLdapObject))
                {
                    using (DirectoryEntry domainEntry = childEntry)
                    {
                        using (DirectorySearcher domainSearcher = new DirectorySearcher(
                                   domainEntry,
                                   queryFormat,
                                   new[] { "nETBIOSName", "proxyAddresses", "objectGuid", "displayName", "distinguishedName", "sAMAccountName", "userPrincipalName" },
                                   SearchScope.Subtree))
                        {
                            domainSearcher.ReferralChasing = ReferralChasingOption.All;
                            var result = domainSearcher.FindOne();

                            if (result != null)
                            {
                                // A new entry for the path: under Mono the result's own entry shares the
                                // searcher's connection, which leaving this using closes.
                                return new DirectoryEntry(result.Path);
                            }
                            else
                            {
                                throw new Exception("No User found for given UPN " + TraceLog.GetSensitiveDataString(upn, _ServerConfiguration.LogSensitiveData, false));
                            }
                        }
                    }
                }
            }

            throw new Exception("No User found for given UPN " + TraceLog.GetSensitiveDataString(upn, _ServerConfiguration.LogSensitiveData, false));
        }
        #endregion

        #region "Cache"
        /// <summary>
        /// Gets the directory entry.
        /// </summary>
        /// <param name="distinguishedName">Name of the distinguished.</param>
        /// <returns></returns>
        /// <remarks></remarks>
        private DirectoryEntry GetDirectoryEntry(string distinguishedName)
        {
            return GetDirectoryEntry(distinguishedName, false);
        }

        /// <summary>
        /// Gets the directory entry.
        /// </summary>
        /// <param name="distinguishedName">Name of the distinguished.</param>
        /// <param name="useGC"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        private DirectoryEntry GetDirectoryEntry(string distinguishedName, bool useGC)
        {
            string path;
            if (useGC)
                path = "GC://";
            else
                path = "LDAP://";

            if (_Server != null)
                path += _Server;

            // No separator is added for an empty name, so the bare server path is used.
            if (!path.EndsWith("/") && distinguishedName != "")
                path += "/";

            path += distinguishedName;

            if (path.EndsWith("//"))
                path = path.Remove(path.Length - 2, 2);

            // The cache key is the full path, compared without regard to case, so one path maps to
            // one entry until the entry is garbage collected.
            DirectoryEntry entry = Cache[path];
            if (entry == null)
            {
                // Entries are created with the credentials and auth type in effect now; later
                // changes do not affect entries already cached.
                entry = new DirectoryEntry(path, Username, Password, _AuthenticationType);
                Cache.Add(entry);
            }

            return entry;
        }

        /// <summary>
        /// Gets the directory searcher.
        /// </summary>
        /// <param name="searchRoot">The search root.</param>
        /// <param name="filter">The filter.</param>
        /// <param name="scope">The scope.</param>
        /// <param name="propertiesToLoad">The properties to load.</param>
        /// <returns></returns>
        /// <remarks></remarks>
        private DirectorySearcher GetDirectorySearcher(DirectoryEntry searchRoot, string filter, SearchScope scope, params string[] propertiesToLoad)
        {
            // Searchers are shared per root, filter, scope and property set, so callers must not
            // change them after they are returned.
            var search = Cache[searchRoot.Path, filter, scope, propertiesToLoad];
            if (search == null)
            {
                search = new DirectorySearcher(searchRoot, filter, propertiesToLoad, scope);
                Cache.Add(search);
            }
            return search;
        }
        #endregion

        #region "Email Address resolving"

        /// <summary>
        /// Resolves the email address.
        /// </summary>
        /// <param name="windowsAccount">The windows account.</param>
        /// <returns></returns>
        /// <exception cref="System.Exception"></exception>
        public string ResolvePrimaryEmailAddress(string windowsAccount)
        {
            if (windowsAccount == null)
            {
                throw new Exception("Value windowsAccount cannot be null.");
            }

            if (windowsAccount == string.Empty)
            {
                throw new Exception("Value windowsAccount cannot be emtpy.");
            }

            string userGuid;
            // Containing "@" is taken as a UPN; anything else is treated as DOMAIN\name.
            if (windowsAccount.Contains("@"))
            {
                userGuid = TranslateUserNames(new[] { windowsAccount }, NameFormat.UserPrincipalName, NameFormat.Guid).Select(entry => entry.Value).FirstOrDefault();
            }
            else
            {
                userGuid = TranslateUserNames(new[] { windowsAccount }, NameFormat.NT4AccountName, NameFormat.Guid).Select(entry => entry.Value).FirstOrDefault();
            }

            // The translated value is a GUID string that ActiveDirectoryUser builds from.
            if (userGuid == null)
                throw new InvalidOperationException($"Could not resolve email address of user {TraceLog.GetSensitiveDataString(windowsAccount, _ServerConfiguration.LogSensitiveData, false)}");

            var user = new ActiveDirectoryUser(new Guid(userGuid), Connection);
            user.PropertiesToLoad.Add(Constants.User.ProxyAddresses);
            // Reloads from the directory, waiting up to one minute.
            user.Refresh(TimeSpan.FromMinutes(1));

            var addresses = user.Properties.GetMultiValuedPropertyValue<string>(Constants.User.ProxyAddresses);
            if (addresses == null || addresses.Count == 0)
            {
                return user.MailAddress;
            }

            // Only the upper-case "SMTP:" entry is the primary address; lower-case entries are
            // aliases.
            var emailWithSmtp = addresses.FirstOrDefault(s => s.StartsWith("SMTP:", StringComparison.Ordinal));
            if (string.IsNullOrEmpty(emailWithSmtp))
            {
                return user.MailAddress;
            }

            return emailWithSmtp.Substring(5);
        }
        #endregion

        /// <summary>
        /// Performs application-defined tasks associated with freeing, releasing, or resetting unmanaged resources.
        /// </summary>
        public void Dispose()
        {
            // Only the connection is released; cached entries and searchers are held weakly and
            // left to the garbage collector.
            if (_Connection != null)
            {
                lock (_ConnectionLock)
                {
                    if (_Connection != null)
                    {
                        _Connection.Dispose();
                        _Connection = null;
                    }
                }
            }
        }

        /// <summary>
        /// Gets the exchange organizational container.
        /// </summary>
        public DirectoryEntry GetExchangeOrganizationalContainer()
        {
            try
            {
                // The organization object sits under the Services container of the configuration
                // partition.
                var path = $"CN=Microsoft Exchange, CN=Services, {ConfigurationNamingContext.Properties["distinguishedName"].Value}";
                DirectoryEntry entry = GetDirectoryEntry(path);
                DirectorySearcher search = GetDirectorySearcher(entry, "(objectClass=msExchOrganizationContainer)", SearchScope.OneLevel, "distinguishedName");
                // FindOne returns null when no organization exists, and the next line then throws
                // NullReferenceException, which the catch below does not handle.
                var result = search.FindOne();
                return result.GetDirectoryEntry();
            }
            catch (COMException ex)
            {
                // ErrorCode is a signed int, so the unsigned HRESULT values are cast with
                // unchecked to compare.
                if (ex.ErrorCode == unchecked((int)ActiveDirectoryErrorCode.NoSuchObject))
                {
                    throw new ActiveDirectoryAccessFailedException("The access to the Exchange configuration data has failed. This is most probably caused by insufficient permissions for the user account accessing the Active Directory.", ex);
                }
                else if (ex.ErrorCode == unchecked((int)ActiveDirectoryErrorCode.OperationsError))
                {
                    throw new ActiveDirectoryAccessFailedException("An attempt to access Active Directory has failed due to an operations error. This is most likely caused by an invalid security context.");
                }
                // Other COM errors are rethrown unchanged.
                throw;
            }
        }

        /// <summary>
        /// Gets the default SMTP domain.
        /// </summary>
        /// <param name="organization">The organization.</param>
        /// <returns></returns>
        public string GetDefaultSMTPDomain(DirectoryEntry organization)
        {
            var path = "CN=Default Policy,CN=Recipient Policies, " + (string)organization.Properties["distinguishedName"][0];
            DirectoryEntry policy = GetDirectoryEntry(path);
            IList list = policy.Properties["gatewayProxy"];
            int i = 0;
            // Takes the first gatewayProxy value that contains both "SMTP:" and "@".
            while (i < list.Count && (((string)list[i]).IndexOf("SMTP:") == -1 || ((string)list[i]).IndexOf("@") == -1))
            {
                i++;
            }
            // An empty string means no usable SMTP template was found.
            if (i >= list.Count)
                return "";
            string retVal = (string)list[i];
            // The result keeps the "@": "SMTP:@contoso.com" gives "@contoso.com".
            return retVal.Substring(retVal.IndexOf("@"));
        }
        #endregion
        #endregion
    }
    #endregion
}
