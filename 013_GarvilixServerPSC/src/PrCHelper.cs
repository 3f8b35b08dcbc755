/*
 * Converts between stored resource account names and plain logon names by stripping or adding
 * claim prefixes. Whether the membership prefix is removed depends on the
 * ClaimsBasedAuthenticationEnabled setting passed in at construction.
 */
using System;
using Garvilix.DBModelFramework;

namespace Garvilix.Server.PSC
{
    internal class PrCHelper
    {
        private readonly ConfigData.ConfigRow _serverSettings;

        public PrCHelper(ConfigData.ConfigRow serverSettings)
        {
            _serverSettings = serverSettings;
        }

        /// <summary>
        /// Strips the Windows prefix first and then, when claims are enabled, the membership
        /// prefix, so a stored "i:0#.f|membership|x" becomes "x".
        /// </summary>
        public string DetermineWindowsLogonNameForResource(Resources resource)
        {
            // A resource without an account, such as a room, has no logon name.
            if (resource.ResourceWindowsAccount == null) return null;
            return RemoveProjectOnlinePrefix(RemoveWindowsAuthenticationPrefix(resource.ResourceWindowsAccount));
        }

        public string RemoveProjectOnlinePrefix(string accountName)
        {
            // Without claims-based authentication the name is returned as is, and a null name
            // passes through.
            if (!_serverSettings.ClaimsBasedAuthenticationEnabled)
            {
                return accountName;
            }

            var trimmedAccountName = accountName;
            string prefix = "membership|";
            // Everything up to and including the first "membership|" is cut, so any text before it
            // is dropped too.
            int prefixIndex = accountName.IndexOf(prefix);
            if (prefixIndex != -1)
            {
                trimmedAccountName = trimmedAccountName.Substring(prefixIndex + prefix.Length);
            }

            return trimmedAccountName;
        }

        public string RemoveWindowsAuthenticationPrefix(string accountName)
        {
            var trimmedAccountName = accountName;
            const string prefix = "i:0#.w|";
            int prefixIndex = accountName.IndexOf(prefix);
            if (prefixIndex != -1)
            {
                trimmedAccountName = trimmedAccountName.Substring(prefixIndex + prefix.Length);
            }

            return trimmedAccountName;
        }

        public string AddWindowsAuthenticationPrefix(string accountName)
        {
            return "i:0#.w|" + accountName;
        }

        public string AddProjectOnlinePrefix(string accountName)
        {
            // When claims are enabled, RemoveProjectOnlinePrefix on this result gives accountName
            // back.
            return "i:0#.f|membership|" + accountName;
        }
    }
}
