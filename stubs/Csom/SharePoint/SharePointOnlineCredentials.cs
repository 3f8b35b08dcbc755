// Stand-in for Microsoft.SharePoint.Client (CSOM), not served by any registry: only what Garvilix.PSCoData calls.
// Sign-in is a plain stand-in: the user name and password go (Basic) to <site>/_vti_bin/idcrl.svc/ of stubs/ProjectServer,
// which checks them against its store and answers with the SPOIDCRL cookie it accepts afterwards.
using System;
using System.Net;
using System.Runtime.InteropServices;
using System.Security;
using System.Text;

namespace Microsoft.SharePoint.Client
{
  /// <summary>
  /// Credentials of a Project Online / SharePoint Online account.
  /// </summary>
  public class SharePointOnlineCredentials : ICredentials
  {
    private readonly string _username;
    private readonly SecureString _password;

    public SharePointOnlineCredentials(string username, SecureString password)
    {
      _username = username;
      _password = password;
    }

    public NetworkCredential GetCredential(Uri uri, string authType)
    {
      return null;
    }

    /// <summary>
    /// Signs in at the site and returns the cookie header value ("SPOIDCRL=...").
    /// </summary>
    public string GetAuthenticationCookie(Uri url)
    {
      var request = (HttpWebRequest)WebRequest.Create(url.AbsoluteUri.TrimEnd('/') + "/_vti_bin/idcrl.svc/");
      var pointer = Marshal.SecureStringToGlobalAllocUnicode(_password);
      string password;
      try { password = Marshal.PtrToStringUni(pointer); }
      finally { Marshal.ZeroFreeGlobalAllocUnicode(pointer); }
      request.Headers.Add("Authorization", "Basic " + Convert.ToBase64String(Encoding.UTF8.GetBytes(_username + ":" + password)));

      using (var response = (HttpWebResponse)request.GetResponse())
      {
        var cookie = response.Headers["Set-Cookie"];
        if (cookie == null) { throw new InvalidOperationException("The sign-in did not return the SPOIDCRL cookie."); }
        return cookie.Split(';')[0];
      }
    }
  }
}
