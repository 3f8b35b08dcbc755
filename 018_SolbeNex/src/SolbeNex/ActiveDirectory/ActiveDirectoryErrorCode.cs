using System.DirectoryServices;

namespace SolbeNex.ActiveDirectory
{
    /// <summary>
    /// Enumeration with the Active Directory error codes.
    /// </summary>
    public enum ActiveDirectoryErrorCode : uint
    {
        /// <summary>
        /// The object could not be found or we don't have read access.
        /// </summary>
        NoSuchObject = 0x80072030,

        /// <summary>
        /// An operations error occurred.
        /// </summary>
        OperationsError = 0x80072020,

        /// <summary>
        /// The user name or password is incorrect.
        /// </summary>
        BadUsernameOrPassword = 0x8007052E
    }
}
