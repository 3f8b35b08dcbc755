// Stand-in for the SolbeNex.DirectoryServices library (the maker's own code, not served): name
// translation between the formats ADLayer uses, done by LDAP searches on the connection's
// server (as DsCrackNames does on a domain controller).
using System;
using System.Collections;
using System.Collections.Generic;
using System.DirectoryServices;

namespace SolbeNex.DirectoryServices
{
    #region "NameFormat"
    /// <summary>
    /// The formats a principal's name can be given in.
    /// </summary>
    public enum NameFormat
    {
        /// <summary>"DOMAIN\sAMAccountName".</summary>
        NT4AccountName,
        /// <summary>The display name.</summary>
        DisplayName,
        /// <summary>The object GUID, "{xxxxxxxx-xxxx-xxxx-xxxx-xxxxxxxxxxxx}".</summary>
        Guid,
        /// <summary>The user principal name.</summary>
        UserPrincipalName
    }
    #endregion

    #region "TranslationResult"
    /// <summary>
    /// The translation of one name.
    /// </summary>
    public class TranslationResult
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="TranslationResult" /> class.
        /// </summary>
        /// <param name="inputName">The name given.</param>
        /// <param name="translatedName">The translated name, or null.</param>
        public TranslationResult(string inputName, string translatedName)
        {
            InputName = inputName;
            TranslatedName = translatedName;
        }

        /// <summary>
        /// Gets the name given.
        /// </summary>
        public string InputName { get; }

        /// <summary>
        /// Gets the translated name; null when no single object has the name given.
        /// </summary>
        public string TranslatedName { get; }
    }
    #endregion

    #region "Translator"
    /// <summary>
    /// Translates principal names from one format into another.
    /// </summary>
    public class Translator
    {
        /// <summary>
        /// The connection searched.
        /// </summary>
        private readonly Connection _Connection;

        /// <summary>
        /// Initializes a new instance of the <see cref="Translator" /> class.
        /// </summary>
        /// <param name="connection">The connection.</param>
        public Translator(Connection connection)
        {
            _Connection = connection ?? throw new ArgumentNullException(nameof(connection));
        }

        /// <summary>
        /// Gets or sets the format of the names given.
        /// </summary>
        public NameFormat InputFormat { get; set; }

        /// <summary>
        /// Gets or sets the format of the translated names.
        /// </summary>
        public NameFormat OutputFormat { get; set; }

        /// <summary>
        /// Translates the names, one <see cref="TranslationResult" /> per name in the same order.
        /// </summary>
        /// <param name="names">The names.</param>
        /// <returns>The results.</returns>
        public IEnumerable Translate(IEnumerable<string> names)
        {
            if (names == null) throw new ArgumentNullException(nameof(names));

            var results = new List<TranslationResult>();
            foreach (string name in names)
                results.Add(new TranslationResult(name, TranslateName(name)));
            return results;
        }

        /// <summary>
        /// Translates one name.
        /// </summary>
        /// <param name="name">The name.</param>
        /// <returns>The translated name, or null when no single object has the name.</returns>
        private string TranslateName(string name)
        {
            if (string.IsNullOrEmpty(name))
                return null;

            // A null base searches every domain; an NT4 name searches its own domain only.
            string baseDn = null;
            string filter;
            switch (InputFormat)
            {
                case NameFormat.NT4AccountName:
                    int pos = name.IndexOf('\\');
                    baseDn = pos < 0 ? null : _Connection.GetNamingContext(name.Substring(0, pos));
                    if (baseDn == null)
                        return null;
                    filter = Connection.EqualsFilter("sAMAccountName", name.Substring(pos + 1));
                    break;
                case NameFormat.Guid:
                    if (!System.Guid.TryParse(name, out System.Guid guid))
                        return null;
                    filter = Connection.EqualsFilter(Connection.ObjectGuidAttribute, guid.ToString());
                    break;
                case NameFormat.UserPrincipalName:
                    filter = Connection.EqualsFilter("userPrincipalName", name);
                    break;
                default:
                    filter = Connection.EqualsFilter("displayName", name);
                    break;
            }

            List<SearchResult> found = _Connection.Search(baseDn, filter, TimeSpan.Zero,
                "sAMAccountName", "userPrincipalName", "displayName", Connection.ObjectGuidAttribute);
            if (found.Count != 1)
                return null;

            SearchResult result = found[0];
            switch (OutputFormat)
            {
                case NameFormat.NT4AccountName:
                    string domain = _Connection.GetNetBiosName(Connection.GetDistinguishedName(result));
                    string samAccountName = GetValue(result, "sAMAccountName");
                    return domain == null || samAccountName == null ? null : domain + "\\" + samAccountName;
                case NameFormat.Guid:
                    return Connection.GetObjectGuid(result).ToString("B");
                case NameFormat.UserPrincipalName:
                    return GetValue(result, "userPrincipalName");
                default:
                    return GetValue(result, "displayName");
            }
        }

        /// <summary>
        /// Gets the first value of an attribute, or null.
        /// </summary>
        private static string GetValue(SearchResult result, string attribute)
        {
            var values = result.Properties[attribute];
            return values.Count == 0 ? null : Convert.ToString(values[0]);
        }
    }
    #endregion
}
