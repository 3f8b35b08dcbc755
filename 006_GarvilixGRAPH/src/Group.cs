/*
 * Turns Microsoft Graph group records into Group objects. Both static methods get a JSON reply
 * through the Oauth context's RestClient and walk its "value" array. Each element is written back
 * to a string and parsed by the string constructor. The context needs a RestClient, which Oauth
 * sets in its Connect methods.
 */
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;
using System.Linq;

namespace Garvilix.GRAPH
{
    public class Group
    {
        public Guid Id { get; set; }
        public string DisplayName { get; set; }
        public string Description { get; set; }
        public string Visibility { get; set; }
        public User Owner { get; set; }

        public Group()
        {

        }
        /// <summary>
        /// Reads only id, displayName, description and visibility, and leaves Owner unset. A string
        /// property that is absent casts to null.
        /// </summary>
        public Group(string json)
        {
            var js = JObject.Parse(json);
            this.Id = (Guid)js["id"];
            this.DisplayName = (string)js["displayName"];
            this.Description = (string)js["description"];
            this.Visibility = (string)js["visibility"];
        }


        /// <summary>
        /// query is appended to the groups endpoint as it stands, so it must bring its own leading
        /// '?' and options, e.g. "?$top=5". The empty default lists groups with no options.
        /// </summary>
        public static List<Group> List(Oauth ctx, string query = "")
        {
            List<Group> groups = new List<Group>();

            var jGroupsResponse = Newtonsoft.Json.Linq.JObject.Parse(ctx.RestClient.RestCall("https://graph.microsoft.com/v1.0/groups" + query, "GET", null));

            for (var i = 0; i < jGroupsResponse["value"].Count(); i++)
            {
                groups.Add(new Group(jGroupsResponse["value"][i].ToString()));
            }
            return groups;
        }

        public static List<Group> SearchGroupsByKeyword(Oauth ctx, string keyword)
        {
            List<Group> Groups = new List<Group>();

            // The keyword is placed inside the quoted displayName term as given. For example,
            // "sales" gives ?$search="displayName:sales"&$orderby=displayName.
            string url = "https://graph.microsoft.com/v1.0/groups?$search=\"displayName:" + keyword + "\"&$orderby=displayName";

            Dictionary<string, string> headers = new Dictionary<string, string>();
            // Graph requires the ConsistencyLevel: eventual header for $search queries on groups.
            headers.Add("ConsistencyLevel","eventual");

            var jGroupsResponse = Newtonsoft.Json.Linq.JObject.Parse(ctx.RestClient.HttpGet(url, headers));

            for (var i = 0; i < jGroupsResponse["value"].Count(); i++)
            {
                Groups.Add(new Group(jGroupsResponse["value"][i].ToString()));
            }
            return Groups;
        }
    }

}
