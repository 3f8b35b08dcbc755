/*
 * Gets an OAuth 2.0 access token from the Microsoft identity platform token endpoint and stores it
 * in a new RestClient that the Graph classes call through. The public Connect overloads,
 * RefreshToken and ConnectWithAuthcode all lead into the private Connect. That method picks the
 * grant type from which arguments are non-empty, posts it with the client id and secret, and
 * deserializes the reply into an OauthToken. ConnectWithAccessToken makes no request and wraps a
 * bearer token it is given. Each of these calls replaces RestClient, dropping any earlier token.
 */
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Linq;

namespace Garvilix.GRAPH
{
    /// <summary>
    /// Wrapper for Microsoft Graph Rest API using Oauth credentials
    /// </summary>
    /// <remarks>https://docs.microsoft.com/en-us/graph/use-the-api</remarks>
    public class Oauth
    {

        public RestClient RestClient;
        private const string OAuthLoginUrlTemplate = "https://login.microsoftonline.com/{0}/oauth2/v2.0/token";
        private const string CommonTenantId = "common";

        /// <summary>
        /// A username such as "app@tenant" splits at '@' into ApplicationClientId "app" and
        /// DirectoryTenantId "tenant". Without an '@', both stay null and only ClientSecret is set.
        /// </summary>
        public Oauth(string username, string password)
        {
            this.ClientSecret = password;
            if (!string.IsNullOrWhiteSpace(username) && username.Contains("@"))
            {
                this.DirectoryTenantId = username.Split('@')[1];
                this.ApplicationClientId = username.Split('@')[0];
            }
        }

        public Oauth()
        {
        }


        public string ClientSecret
        {
            get;
            set;

        }
        public string ApplicationClientId
        {
            get;
            set;

        }
        public string DirectoryTenantId
        {
            get;
            set;

        }

        private void Connect(string scope, string authCode, string redirectUri, string refreshToken, bool delegatedMode)
        {
            // Delegated mode uses the "common" tenant segment, while app-only mode uses
            // DirectoryTenantId. For example, tenant t1 gives .../t1/oauth2/v2.0/token.
            var oAuthLoginUrl = string.Format(OAuthLoginUrlTemplate, delegatedMode ? CommonTenantId : DirectoryTenantId);

            //Setup the post data for the OAuth token request

            var requestPostData = new Dictionary<string, string>();
            requestPostData.Add("client_id", this.ApplicationClientId);
            requestPostData.Add("client_secret", this.ClientSecret);

            // An auth code takes precedence over a refresh token, and with neither the client
            // credentials grant is used. Only the refresh branch leaves out scope, so the null
            // scope from RefreshToken is never posted.
            if (!string.IsNullOrEmpty(authCode))
            {
                requestPostData.Add("grant_type", "authorization_code");
                requestPostData.Add("code", authCode);
                requestPostData.Add("redirect_uri", redirectUri);
                requestPostData.Add("scope", scope);

            }
            else if (!string.IsNullOrEmpty(refreshToken))
            {
                requestPostData.Add("grant_type", "refresh_token");
                requestPostData.Add("refresh_token", refreshToken);
            }
            else
            {
                requestPostData.Add("grant_type", "client_credentials");
                requestPostData.Add("scope", scope);

            }

            // A new RestClient is created before the token request. If the request throws,
            // RestClient is left without a token rather than keeping the previous one.
            RestClient = new RestClient();

            //Request the OAuth token
            string tokenResponse = RestClient.RestCall(oAuthLoginUrl, "POST", requestPostData);


            // Only reply fields named in OauthToken's JsonProperty attributes are kept.
            RestClient.Token = JsonConvert.DeserializeObject<OauthToken>(tokenResponse);

        }

        public void RefreshToken(string refreshToken)
        {
            // Refreshing always goes to the common endpoint, because delegatedMode is passed as
            // true.
            this.Connect(null, null, null, refreshToken, true);
        }
        public void Connect(bool delegatedMode)
        {
            // The .default scope asks for the Graph permissions already configured for the
            // application.
            this.Connect("https://graph.microsoft.com/.default", null, null, null, delegatedMode);
        }
        public void Connect(string scope, bool delegatedMode)
        {
            this.Connect(scope, null, null, null, delegatedMode);
        }

        public void ConnectWithAuthcode(string authCode, string redirectUri)
        {
            // offline_access is requested so the reply can carry a refresh_token for later
            // RefreshToken calls.
            this.Connect("https://graph.microsoft.com/.default offline_access", authCode, redirectUri, null, true);
        }

        /// <summary>
        /// Will auth on the <i>Graph API</i> for the current endpoint with the given Bearer token
        /// </summary>
        /// <param name="bearer"></param>
        public void ConnectWithAccessToken(string bearer)
        {
            // Only AccessToken is set, so the token type, lifetime and Expires keep their
            // defaults.
            this.RestClient = new RestClient() { Token = new OauthToken() { AccessToken = bearer } };

        }



    }
}
