/*
 * Holds the token endpoint's JSON reply, with JsonProperty attributes mapping its snake_case
 * fields onto these properties when Oauth deserializes it.
 */
using Newtonsoft.Json;
using System;
using System.Linq;

namespace Garvilix.GRAPH
{
    /// <summary>
    /// Oauth token grant from API Calls to Azure
    /// </summary>
    public class OauthToken
    {
        [JsonProperty("token_type")]
        public string TokenType { get; set; }

        /// <summary>
        /// Lifetime in seconds as sent by the endpoint. Expires is not computed from it here.
        /// </summary>
        [JsonProperty("expires_in")]
        public long ExpiresIn { get; set; }

        [JsonProperty("grant_type")]
        public string GrantType { get; set; }

        [JsonProperty("access_token")]
        public string AccessToken { get; set; }

        // For delegated access
        [JsonProperty("refresh_token")]
        public string RefreshToken { get; set; }

        /// <summary>
        /// Filled only if the reply has an "expires" field, otherwise it keeps DateTime's default.
        /// </summary>
        [JsonProperty("expires")]
        public DateTime Expires { get; set; }
    }
}
