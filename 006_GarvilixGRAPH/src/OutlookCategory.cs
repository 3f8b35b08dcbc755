using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;

namespace Garvilix.GRAPH
{
    /// <summary>
    /// Represents an Outlook Category
    /// </summary>
    public class OutlookCategory
    {
        /// <summary>
        /// Gets the category identifier
        /// </summary>
        public string Id { get; set; }

        /// <summary>
        /// Gets or sets the Category's DisplayName
        /// </summary>
        public string DisplayName { get; set; }

        /// <summary>
        /// Gets or sets the Category's Color
        /// </summary>
        public CategoryColor? Color { get; set; }

        /// <summary>
        /// Intantiates a new OutlookCategory object
        /// </summary>
        public OutlookCategory() { }

        /// <summary>
        /// Intantiates a new OutlookCategory object
        /// </summary>
        /// <param name="json">Category JObject serialized as string</param>
        public OutlookCategory(string json)
        {
            // Members are read through dynamic, so a missing id or displayName gives null rather
            // than an error.
            dynamic data = JObject.Parse(json);
            this.Id = data.id;
            this.DisplayName = data.displayName;
            string color = data.color;
            // Enum.Parse ignores case here, so "preset0" and "Preset0" both map. A missing color
            // leaves the string null and Enum.Parse throws, so a category without a color cannot
            // be read.
            this.Color = (CategoryColor)Enum.Parse(typeof(CategoryColor), color, true);
        }

        /// <summary>
        /// Gets the categires for a specific user in the tenant
        /// </summary>
        /// <param name="ctx">(User or Admin) Authentication context</param>
        /// <param name="user">User object. Set to null to use Me endpoint for member operations</param>
        /// <returns>Collection of OutlookCategory</returns>
        public static List<OutlookCategory> List(Oauth ctx, User user)
        {
            List<OutlookCategory> categories = new List<OutlookCategory>();
            // A null user goes through User.GetUserUrl, which picks the URL segment for the call.
            // Only the first page of the reply's value array is read.
            dynamic data = JObject.Parse(ctx.RestClient.RestCall("https://graph.microsoft.com/v1.0/" + User.GetUserUrl(user) + "/outlook/masterCategories", "GET"));
            // Builds each category from its own JSON text, so an empty value array gives an empty
            // list.
            for (int i = 0; i <= data.value.Count - 1; i++)
                categories.Add(new OutlookCategory(Convert.ToString(data.value[i])));
            return categories;
        }

        /// <summary>
        /// Updates a category
        /// </summary>
        /// <param name="ctx">(User or Admin) Authentication context</param>
        /// <param name="user">User object. Set to null to use Me endpoint for member operations</param>
        public void Update(Oauth ctx, User user)
        {
            // Id must be set, since it is appended to the URL to pick the category to patch. Only
            // displayName and color are sent.
            var requestUri = "https://graph.microsoft.com/v1.0/" + User.GetUserUrl(user) + "/outlook/masterCategories/" + Id;
            var json = GetJsonRequest().ToString();
            ctx.RestClient.RestCall(requestUri, "PATCH", null, json);
        }

        /// <summary>
        /// Inserts a category
        /// </summary>
        /// <param name="ctx">(User or Admin) Authentication context</param>
        /// <param name="user">User object. Set to null to use Me endpoint for member operations</param>
        public void Insert(Oauth ctx, User user)
        {
            // Id is appended after the collection path, so a null Id leaves a trailing slash.
            var requestUri = "https://graph.microsoft.com/v1.0/" + User.GetUserUrl(user) + "/outlook/masterCategories/" + Id;
            var json = GetJsonRequest().ToString();
            ctx.RestClient.RestCall(requestUri, "POST", null, json);
        }

        /// <summary>
        /// Redners a category as JSON
        /// </summary>
        /// <returns></returns>
        public JObject GetJsonRequest()
        {
            // The id is not part of the body. When Color is null, no color is sent.
            JObject json = new JObject
            {
                new JProperty("displayName", DisplayName)
            };
            if (Color.HasValue)
                json.Add(new JProperty("color", Color.Value.ToString()));
            return json;
        }
    }
}
