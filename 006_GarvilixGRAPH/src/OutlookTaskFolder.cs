using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;

namespace Garvilix.GRAPH
{
    public class OutlookTaskFolder
    {
        public string Id { get; set; }
        public string ChangeKey { get; set; }
        public bool IsDefaultFolder { get; set; }
        public string Name { get; set; }
        public Guid ParentGroupKey { get; set; }
        public OutlookTaskFolder(string json)
        {
            dynamic root = JObject.Parse(json);
            // Each field is converted from a JToken at run time; a missing or mistyped value
            // throws here.
            Id = root["id"];
            ChangeKey = root["changeKey"];
            IsDefaultFolder = root["isDefaultFolder"];
            Name = root["name"];
            // parentGroupKey must be a GUID string, or the conversion to Guid fails.
            ParentGroupKey = root["parentGroupKey"];
        }

        /// <summary>
        /// query is never applied to the request. Unlike OutlookCategory.List, this reads user.Id
        /// directly, so user must not be null, and it calls the beta endpoint.
        /// </summary>
        public static List<OutlookTaskFolder> List(Oauth ctx, User user, string query = "")
        {
            // create a new generic List<OutlookTaskFolder> (it is synonymous to a collection that can be iterated)
            List<OutlookTaskFolder> ret = new List<OutlookTaskFolder>();
            // create a new HTTP GET request with the following endpoints
            var requesUri = string.Format("{0}/users/{1}/outlook/taskFolders", "https://graph.microsoft.com/beta", user.Id);
            // Only the first page of task folders is read.
            dynamic data = JObject.Parse(ctx.RestClient.RestCall(requesUri, "GET"));
            // iterate all task folders
            for (int i = 0; i <= data.value.Count - 1; i++)
                ret.Add(new OutlookTaskFolder(Convert.ToString(data.value[i])));
            return ret;
        }
    }
}
