using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using Garvilix.GRAPH.Exceptions;
using Newtonsoft.Json.Linq;

namespace Garvilix.GRAPH
{
    /// <summary>
    /// The one HTTP path of every Graph and token call. It adds the bearer token, and turns the
    /// authorization errors of the services into the Garvilix.GRAPH.Exceptions.
    /// </summary>
    public class RestClient
    {
        /// <summary>
        /// Real host of Microsoft Graph, as the calls of this assembly spell it.
        /// </summary>
        private const string GraphHost = "https://graph.microsoft.com";

        /// <summary>
        /// Real host of the token endpoint, as Oauth spells it.
        /// </summary>
        private const string LoginHost = "https://login.microsoftonline.com";

        /// <summary>
        /// Base URL that stands for GraphHost: the environment variable GARVILIX_GRAPH_URL, else
        /// the real host. Read once per process.
        /// </summary>
        private static readonly string GraphUrl = ReadBaseUrl("GARVILIX_GRAPH_URL", GraphHost);

        /// <summary>
        /// Base URL that stands for LoginHost: the environment variable GARVILIX_LOGIN_URL, else
        /// the real host. Read once per process.
        /// </summary>
        private static readonly string LoginUrl = ReadBaseUrl("GARVILIX_LOGIN_URL", LoginHost);

        /// <summary>
        /// The token sent as "Authorization: Bearer" on every call; null sends none.
        /// </summary>
        public OauthToken Token { get; set; }

        /// <summary>
        /// Sends one request and returns the response text. postData goes as a form
        /// (application/x-www-form-urlencoded), otherwise body goes as application/json (also on
        /// DELETE). headers are added as given.
        /// </summary>
        public string RestCall(string url, string method = "GET", Dictionary<string, string> postData = null, string body = null, Dictionary<string, string> headers = null)
        {
            var request = (HttpWebRequest)WebRequest.Create(MapUrl(url));
            request.Method = method;
            request.Accept = "application/json";

            if (this.Token != null && !string.IsNullOrEmpty(this.Token.AccessToken))
            {
                request.Headers[HttpRequestHeader.Authorization] = "Bearer " + this.Token.AccessToken;
            }

            if (headers != null)
            {
                foreach (var header in headers)
                {
                    request.Headers[header.Key] = header.Value;
                }
            }

            string content = null;
            if (postData != null)
            {
                request.ContentType = "application/x-www-form-urlencoded";
                content = string.Join("&", postData.Select(p => Uri.EscapeDataString(p.Key) + "=" + Uri.EscapeDataString(p.Value ?? "")));
            }
            else if (body != null)
            {
                request.ContentType = "application/json";
                content = body;
            }

            try
            {
                if (content != null)
                {
                    var bytes = Encoding.UTF8.GetBytes(content);
                    request.ContentLength = bytes.Length;
                    using (var stream = request.GetRequestStream())
                    {
                        stream.Write(bytes, 0, bytes.Length);
                    }
                }

                using (var response = (HttpWebResponse)request.GetResponse())
                {
                    return ReadText(response);
                }
            }
            catch (WebException ex) when (ex.Response is HttpWebResponse)
            {
                var response = (HttpWebResponse)ex.Response;
                var text = ReadText(response);
                throw ToException(url, response.StatusCode, text, ex);
            }
        }

        /// <summary>
        /// A GET with extra headers, e.g. ConsistencyLevel for $search.
        /// </summary>
        public string HttpGet(string url, Dictionary<string, string> headers)
        {
            return this.RestCall(url, "GET", null, null, headers);
        }

        private static string ReadText(HttpWebResponse response)
        {
            using (var reader = new StreamReader(response.GetResponseStream(), Encoding.UTF8))
            {
                return reader.ReadToEnd();
            }
        }

        /// <summary>
        /// Token endpoint "invalid_grant" gives InvalidGrantException; Graph 401 for an expired
        /// token gives TokenExpiredException; any other 401 and 403 give
        /// InsufficientPrivilegesException; the rest a WebException with the service's message.
        /// </summary>
        private static Exception ToException(string url, HttpStatusCode status, string text, WebException ex)
        {
            string code = null;
            string description = null;
            try
            {
                var error = JObject.Parse(text)["error"];
                if (error is JObject)
                {
                    // Graph: {"error":{"code":..,"message":..}}
                    code = (string)error["code"];
                    description = (string)error["message"];
                }
                else if (error != null)
                {
                    // Token endpoint: {"error":..,"error_description":..}
                    code = (string)error;
                    description = (string)JObject.Parse(text)["error_description"];
                }
            }
            catch (Newtonsoft.Json.JsonException)
            {
            }

            var message = string.Format("{0} {1}: {2} {3}", (int)status, status, code, description ?? text).Trim();

            if (code == "invalid_grant")
            {
                return new InvalidGrantException(message, ex);
            }

            if (status == HttpStatusCode.Unauthorized && (description ?? "").IndexOf("expired", StringComparison.OrdinalIgnoreCase) >= 0)
            {
                return new TokenExpiredException(message, ex);
            }

            if (status == HttpStatusCode.Unauthorized || status == HttpStatusCode.Forbidden)
            {
                return new InsufficientPrivilegesException(message, ex);
            }

            return new WebException(message + " (" + url + ")", ex, ex.Status, ex.Response);
        }

        /// <summary>
        /// Points the real hosts at the configured base URLs.
        /// </summary>
        private static string MapUrl(string url)
        {
            if (url.StartsWith(GraphHost, StringComparison.OrdinalIgnoreCase))
            {
                return GraphUrl + url.Substring(GraphHost.Length);
            }

            if (url.StartsWith(LoginHost, StringComparison.OrdinalIgnoreCase))
            {
                return LoginUrl + url.Substring(LoginHost.Length);
            }

            return url;
        }

        private static string ReadBaseUrl(string variable, string defaultUrl)
        {
            var value = Environment.GetEnvironmentVariable(variable);
            return string.IsNullOrWhiteSpace(value) ? defaultUrl : value.TrimEnd('/');
        }
    }
}
