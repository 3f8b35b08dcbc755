namespace Garvilix.SharedStandard
{
    #region Using Directives

    using System;
    using System.Net;
    using System.Text;
    using Newtonsoft.Json.Linq;

    #endregion

    /// <summary>
    /// Client of the Garvilix OAuth web API. The mail service uses it to send notification mails
    /// when the SmtpServer setting is "webapi", and to register the state of a user's consent
    /// request before building the sign-in link. All calls post JSON to OAuthWebApiUri.
    /// </summary>
    public class OauthWebApiController
    {
        #region Local Attributes
        private string _accessToken;
        #endregion

        #region Properties

        /// <summary>Base address of the web API, without a trailing slash.</summary>
        public string OAuthWebApiUri { get; set; }

        /// <summary>Directory (tenant) id the client application belongs to.</summary>
        public string DirectoryTenantId { get; set; }

        /// <summary>Client id of the application that calls the web API.</summary>
        public string ApplicationClientId { get; set; }

        /// <summary>Secret of the application that calls the web API.</summary>
        public string ClientSecret { get; set; }

        #endregion

        #region Public methods

        /// <summary>
        /// Signs in at the web API with the tenant, client id and secret; the access token it
        /// returns is sent with every later call.
        /// </summary>
        public void ConnectWebApi()
        {
            JObject answer = Post("/api/connect", new JObject(
                new JProperty("tenantId", DirectoryTenantId),
                new JProperty("clientId", ApplicationClientId),
                new JProperty("clientSecret", ClientSecret)));

            _accessToken = (string)answer["accessToken"];
            if (string.IsNullOrEmpty(_accessToken))
                throw new ApplicationException("The OAuth web API returned no access token.");
        }

        /// <summary>
        /// Has the web API send an HTML mail to one recipient.
        /// </summary>
        public void SendMail(string to, string subject, string body)
        {
            Post("/api/mail", new JObject(
                new JProperty("to", to),
                new JProperty("subject", subject),
                new JProperty("body", body)));
        }

        /// <summary>
        /// Registers a consent request for the user's e-mail address and the application id, and
        /// returns the state value that ties the sign-in redirect back to that request.
        /// </summary>
        public string CreateTokenRequest(string email, string appId)
        {
            JObject answer = Post("/api/tokenrequest", new JObject(
                new JProperty("email", email),
                new JProperty("applicationId", appId)));

            return (string)answer["state"];
        }

        #endregion

        #region Private Methods

        private JObject Post(string relativePath, JObject request)
        {
            using (WebClient client = new WebClient())
            {
                client.Encoding = Encoding.UTF8;
                client.Headers[HttpRequestHeader.ContentType] = "application/json";
                if (!string.IsNullOrEmpty(_accessToken))
                    client.Headers[HttpRequestHeader.Authorization] = "Bearer " + _accessToken;

                string answer = client.UploadString(OAuthWebApiUri.TrimEnd('/') + relativePath, "POST", request.ToString());
                return string.IsNullOrWhiteSpace(answer) ? new JObject() : JObject.Parse(answer);
            }
        }

        #endregion
    }
}
