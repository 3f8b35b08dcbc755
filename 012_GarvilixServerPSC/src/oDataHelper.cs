/*
 * Copies a plain string, character by character, into a new SecureString so that a stored password
 * can be used for credentials.
 */
using System.Security;

namespace Garvilix.Server.PSC
{
    public class oDataHelper
    {
        public static SecureString StrToSecureString(string s)
        {
            SecureString password = new SecureString();

            foreach (char ch in s.ToCharArray())
                password.AppendChar(ch);
                
            return password;
        }
    }
}
