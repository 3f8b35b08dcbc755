/*
 * Holds the Project Server OData endpoint URL, a request timeout and the credentials to use. Each
 * constructor stores the URL and any user name, password and online flag, then calls Initialize.
 * Initialize sets the timeout to 600000 and chooses credentials: the process default unless both
 * user name and password are set, otherwise SharePoint Online credentials when the online flag is
 * true, else network credentials.
 */
using System.Net;
using System.Security;
using Microsoft.SharePoint.Client;

namespace Garvilix.Server.PSC
{
    public class oDataConfig
    {
        private readonly string _username;

        private readonly SecureString _password;

        private ICredentials _credentials;

        private readonly string _url;

        private readonly bool _projectOnline;

        public string Url
        {
            get { return _url;}
        }
        public ICredentials Credentials
        {
            get { return _credentials;}
        }

        public bool ProjectOnline
        {
            get { return _projectOnline;}
        }

        public int RequestTimeout { get; set; }

        private void Initialize()
        {
            RequestTimeout = 600000;
            _credentials = System.Net.CredentialCache.DefaultCredentials;

            // If either value is null, the default credentials set above stay in effect, so the
            // URL-only constructor always ends up with them.
            if( _username == null ||  _password == null )
                return;

            if (ProjectOnline)
            {
                _credentials = new SharePointOnlineCredentials(_username, _password);
                return;
            }

            _credentials = new NetworkCredential(_username, _password);
        }

        public oDataConfig(string url)
        {
            _credentials = System.Net.CredentialCache.DefaultCredentials;
            _url = url;

            Initialize();
        }

        public oDataConfig(string url, string username, SecureString password, bool projectOnline)
        {
            _username = username;
            _password = password;
            _projectOnline = projectOnline;
            _url = url;

            Initialize();
        }

        public oDataConfig(ConfigData.ConfigRow conf)
        {
            _url = conf.PwaUrl;
            // Online mode is chosen only when the stored component byte equals
            // PSCType.oDataOnline.
            _projectOnline = (conf.ProjectServerComponent == (byte) PSCType.oDataOnline);
            _url = conf.PwaUrl;

            // With no stored user name, the password is never read and Initialize falls back to
            // default credentials.
            if (conf.IsPwaUsernameNull())
            {
                Initialize();
                return;
            }

            _username = conf.PwaUsername;
            _password = oDataHelper.StrToSecureString(conf.PwaPassword);
            Initialize();
        }
    }
}
