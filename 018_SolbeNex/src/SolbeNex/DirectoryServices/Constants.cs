// Stand-in for the SolbeNex.DirectoryServices library (the maker's own code, not served): the
// attribute names ADLayer uses. ADLayer reaches Common through the using of
// SolbeNex.DirectoryServices.Constants, and Constants.User by its simple name from inside
// namespace SolbeNex.ActiveDirectory, which finds the type SolbeNex.Constants.
namespace SolbeNex.DirectoryServices.Constants
{
    /// <summary>
    /// Attribute names common to all directory objects.
    /// </summary>
    public static class Common
    {
        /// <summary>
        /// The legacy Exchange distinguished name.
        /// </summary>
        public const string LegacyExchangeDn = "legacyExchangeDN";
    }
}

namespace SolbeNex
{
    /// <summary>
    /// Attribute names of directory objects, by object class.
    /// </summary>
    public static class Constants
    {
        /// <summary>
        /// Attribute names of user objects.
        /// </summary>
        public static class User
        {
            /// <summary>
            /// The e-mail addresses of the user; the primary one has the prefix "SMTP:".
            /// </summary>
            public const string ProxyAddresses = "proxyAddresses";
        }
    }
}
