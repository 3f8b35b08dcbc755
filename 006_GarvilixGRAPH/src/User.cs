using Garvilix.GRAPH.Exceptions;
using System;
using System.Collections.Generic;

namespace Garvilix.GRAPH
{
    /// <summary>
    /// Represents a microsoft graph user.
    /// </summary>
    public class User
    {
        /// <summary>
        /// The id of the user.
        /// </summary>
        public Guid Id { get; set; }
        /// <summary>
        /// The display name of the user.
        /// </summary>
        public string DisplayName { get; set; }
        /// <summary>
        /// The given name of the user.
        /// </summary>
        public string GivenName { get; set; }
        /// <summary>
        /// The email address of the user.
        /// </summary>
        public string Mail { get; set; }
        /// <summary>
        /// The user principal name of the user. The user principal name is a combination of the user name and a domain (user@domain). 
        /// In most cases, this value is identical to the mail value.
        /// </summary>
        public string UserPrincipalName { get; set; }
        /// <summary>
        /// The surname of the user.
        /// </summary>
        public string SurName { get; set; }

        /// <summary>
        /// Initializes a new uninitialized instance of the <see cref="User"/> class.
        /// </summary>
        public User()
        {

        }

        /// <summary>
        /// Initializes a new initialized instance of the <see cref="User"/> class wiath the json as <see cref="string"/>.
        /// </summary>
        /// <param name="json">The full json of a user as <see cref="string"/>.</param>
        public User(string json)
        {
            Newtonsoft.Json.Linq.JObject user = Newtonsoft.Json.Linq.JObject.Parse(json);

            // Casting to Guid throws if "id" is missing or not a GUID, so every JSON passed here
            // must contain a valid id.
            this.Id = (Guid)user["id"];
            this.DisplayName = (string)user["displayName"];
            this.GivenName = (string)user["givenName"];
            this.Mail = (string)user["mail"];
            this.UserPrincipalName = (string)user["userPrincipalName"];
            // The lookup is case sensitive; the service names this property "surname", so this
            // read gives null unless the JSON uses "surName" exactly.
            this.SurName = (string)user["surName"];
        }

        /// <summary>
        /// Calls the Microsoft Graph API with the specified context and returns a list of all users.
        /// </summary>
        /// <param name="ctx">A valid <see cref="Oauth"/> context.</param>
        /// <param name="query">Query should be a valid url query to the users folder like "?$filter=displayName eq 'JOe'".</param>
        /// <returns>Returns a list of all users as <see cref="List{User}"/>.</returns>
        public static List<User> List(Oauth ctx, string query = "")
        {
            List<User> users = new List<User>();

            // The query is appended verbatim and must start with "?"; further pages of
            // results are followed through the next-page link.
            string url = "https://graph.microsoft.com/v1.0/users" + query;
            while (!string.IsNullOrEmpty(url))
            {
                dynamic response = Newtonsoft.Json.Linq.JObject.Parse(
                        ctx.RestClient.RestCall(url)
                    );

                for (int i = 0; i < response.value.Count; i++)
                {
                    users.Add(new User(response.value[i].ToString()));
                }

                url = (string)response["@odata.nextLink"];
            }

            return users;
        }
        /// <summary>
        /// Calls the Microsoft Graph API with the specified context and returns a list of all users by a SearchKeyword.
        /// </summary>
        /// <param name="ctx">A valid <see cref="Oauth"/> context.</param>
        /// <param name="keyword">Query should be a valid keyword to the users folder like a part of a display name or a mail address.</param>
        /// <returns>Returns a list of all users as <see cref="List{User}"/>.</returns>
        public static List<User> SearchUsersByKeyword(Oauth ctx, string keyword)
        {
            List<User> users = new List<User>();
            // The keyword goes into the URL without escaping, so a double quote or ampersand in it
            // changes the query.
            string path = $"https://graph.microsoft.com/v1.0/users?$search=\"displayName:{keyword}\" OR \"mail:{keyword}\"&$orderby=displayName";
            // The directory accepts $search on users only with ConsistencyLevel set to eventual,
            // so recently changed users may be missing from results.
            var header = new Dictionary<string, string>
            {
                {"ConsistencyLevel", "eventual" }
            };

            dynamic response = Newtonsoft.Json.Linq.JObject.Parse(
                    ctx.RestClient.HttpGet(path, header)
                );

            for (int i = 0; i < response.value.Count; i++)
            {
                users.Add(new User(response.value[i].ToString()));
            }

            return users;
        }
        /// <summary>
        /// Calls the Microsoft Graph API with the specified context and returns a single user by his email addres.
        /// Returns null if non was found.
        /// </summary>
        /// <param name="ctx">A valid <see cref="Oauth"/> context.</param>
        /// <param name="email">The email of the user that should be returned.</param>
        /// <returns>Returns an user if ther user was found. Returns null if the user was not found.</returns>
        public static User GetByMail(Oauth ctx, string email)
        {
            string escapedEmail = email?.Replace("'", "''");
            dynamic response = Newtonsoft.Json.Linq.JObject.Parse(
                    ctx.RestClient.RestCall($"https://graph.microsoft.com/v1.0/users?$filter=mail eq '{escapedEmail}'")
                );

            if (response.value.Count > 0)
            {
                // Only the first match is returned, so if several users share a mail value the
                // choice depends on the service's ordering.
                return new User(response.value[0].ToString());
            }

            return null;
        }

        /// <summary>
        /// Calls the Microsoft Graph API with the specified context and returns the signed-in user.
        /// Returns null if non was found.
        /// </summary>
        /// <param name="ctx">A valid <see cref="Oauth"/> context.</param>
        /// <returns>Returns the signed-in user. Returns null if the response was empty.</returns>
        public static User GetMe(Oauth ctx)
        {
            dynamic response = Newtonsoft.Json.Linq.JObject.Parse(
                    ctx.RestClient.RestCall($"https://graph.microsoft.com/v1.0/me")
                );

            // Count is the number of top-level properties, so an empty object {} yields null
            // instead of a user.
            if (response.Count > 0)
            {
                return new User(response.ToString());
            }

            return null;
        }

        /// <summary>
        /// Returns the <see cref="TimeZoneInfo"/> for the specified user.
        /// </summary>
        /// <param name="ctx">A valid <see cref="Oauth"/> context.</param>
        /// <param name="user">The user that should be used to query the timezone for.</param>
        /// <returns>Returns the timezone of the user</returns>
        public static TimeZoneInfo GetUserTimeZone(Oauth ctx, User user)
        {
            try
            {
                string url = GetUserUrl(user);

                string timeZone;
                dynamic response;
                try
                {
                    response = Newtonsoft.Json.Linq.JObject.Parse(
                        ctx.RestClient.RestCall($"https://graph.microsoft.com/v1.0{url}mailboxSettings/timeZone")
                    );
                    timeZone = response.value.ToString();
                }
                catch (Exception)
                {
                    if (GetMe(ctx)?.Id != user.Id) throw;
                    response = Newtonsoft.Json.Linq.JObject.Parse(
                        ctx.RestClient.RestCall($"https://graph.microsoft.com/v1.0/me/mailboxSettings/timeZone")
                    );

                    timeZone = response.value.ToString();
                }

                // The value must be a Windows time zone id known to this machine; an unknown id
                // throws TimeZoneNotFoundException, which the final catch rethrows unchanged.
                return TimeZoneInfo.FindSystemTimeZoneById(timeZone);
            }
            catch (Newtonsoft.Json.JsonReaderException ex)
            {
                throw new Garvilix.GRAPH.Exceptions.TimeZoneNotInitializedException("Garvilix was not able to determine the timezone of the user's mailbox. The query returned an invalid result. The user must have visited 'https://outlook.office365.com/' at least once to have this setting initialized.", ex);
            }
            catch (Exception)
            {
                throw;
            }
        }

        internal static string GetUserUrl(User user)
        {
            // Throwing here happens inside the outer try, so a null user reaches the caller as
            // ArgumentNullException and never triggers the /me fallback.
            if (user == null) throw new ArgumentNullException();
            // The trailing slash lets callers append a relative path directly, for example
            // "/users/{id}/" followed by "mailboxSettings/timeZone".
            return $"/users/{user.Id}/";
        }



    }
}
