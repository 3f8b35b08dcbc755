using System;
using System.DirectoryServices;

namespace Garvilix.SharedStandard
{
    #region "AD"
    /// <summary>
    /// Active Directory lookups shared by the server parts.
    /// </summary>
    public static class AD
    {
        /// <summary>
        /// Gets the Windows account ("DOMAIN\sAMAccountName") of the user whose primary SMTP
        /// address or mail attribute is the e-mail address.
        /// </summary>
        /// <param name="email">The e-mail address.</param>
        /// <param name="pathDC">The LDAP path of the domain controller, e.g. "LDAP://dc:389".</param>
        /// <param name="domain">The NetBIOS domain name put before the account name.</param>
        /// <param name="user">The account that binds; null or empty binds anonymously.</param>
        /// <param name="pwd">The account's password.</param>
        /// <returns>The Windows account, or null when no user has the address.</returns>
        public static string GetWindowsAccountFromEMailAddress(string email, string pathDC, string domain, string user, string pwd)
        {
            if (string.IsNullOrEmpty(email)) throw new ArgumentNullException(nameof(email));

            string value = EscapeLdapFilterValue(email);
            string filter = "(&(objectClass=user)(|(proxyAddresses=SMTP:" + value + ")(mail=" + value + ")))";
            using (var root = string.IsNullOrEmpty(user) ? new DirectoryEntry(pathDC) : new DirectoryEntry(pathDC, user, pwd))
            using (var searcher = new DirectorySearcher(root, filter, new[] { "sAMAccountName" }, SearchScope.Subtree))
            {
                SearchResult result = searcher.FindOne();
                if (result == null || result.Properties["sAMAccountName"].Count == 0)
                    return null;

                string samAccountName = (string)result.Properties["sAMAccountName"][0];
                return string.IsNullOrEmpty(domain) ? samAccountName : domain + "\\" + samAccountName;
            }
        }

        /// <summary>
        /// Escapes the characters that carry meaning in an LDAP filter value.
        /// </summary>
        private static string EscapeLdapFilterValue(string value)
        {
            return value.Replace("\\", @"\5c").Replace("*", @"\2a").Replace("(", @"\28").Replace(")", @"\29").Replace("\0", @"\00");
        }
    }
    #endregion
}
