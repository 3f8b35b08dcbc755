// Stand-in for Project Online sign-in (plain): <site>/_vti_bin/idcrl.svc/ takes Basic user:password, checks the store's
// Accounts and answers with an SPOIDCRL cookie, which the server then accepts on every request (see Program.Serve).
using System;
using System.Net;
using System.Text;

namespace ProjectServerStandIn
{
  public class SignInHandler : IRequestHandler
  {
    public string PathMarker
    {
      get { return "/_vti_bin/idcrl.svc"; }
    }

    public void Handle(HttpListenerContext context, Store store)
    {
      var authorization = context.Request.Headers["Authorization"] ?? "";
      string cookie = null;
      if (authorization.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase))
      {
        var pair = Encoding.UTF8.GetString(Convert.FromBase64String(authorization.Substring(6))).Split(':', 2);
        cookie = pair.Length == 2 ? store.SignIn(pair[0], pair[1]) : null;
      }
      if (cookie == null)
      {
        Program.WriteText(context.Response, 401, "text/plain", "Sign-in failed");
        return;
      }
      context.Response.Headers["Set-Cookie"] = "SPOIDCRL=" + cookie + "; path=/; HttpOnly";
      Program.WriteText(context.Response, 200, "text/plain", "");
    }
  }
}
