/*
 * Turns Graph calendar JSON into Calendar objects: List fetches a user's calendars through the
 * REST client and passes each element of the response's "value" array, as text, to the
 * constructor. UserId comes not from the JSON but from the user List was given.
 */
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;

namespace Garvilix.GRAPH
{
    public class Calendar
    {
        public string Id { get; set; }

        public string Name { get; set; }

        public string Color { get; set; }

        public Guid UserId { get; set; }

        public bool IsDefaultCalendar { get; set; }

        public bool CanEdit { get; set; }

        public string OwnerAdress { get; set; }

        public string OwnerName { get; set; }

        public Calendar(string json)
        {
            var x = JObject.Parse(json);
            this.Id = (string)x["id"];
            this.Name = (string)x["name"];
            this.Color = (string)x["color"];
            this.IsDefaultCalendar = (bool)x["isDefaultCalendar"];
            this.CanEdit = (bool)x["canEdit"];
            // If "owner" is missing, indexing null throws here and is swallowed, so both owner
            // fields stay null.
            try
            {
                this.OwnerName = (string)x["owner"]["name"];
                this.OwnerAdress = (string)x["owner"]["address"];
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// Alle Kalender eines Users abholen
        /// </summary>
        /// <param name="user">User </param>
        public static List<Calendar> List(Oauth ctx, User user, string query = "")
        {
            var list = new List<Calendar>();

            // query is appended right after "calendars", so it must be empty or begin with "?":
            // "?$top=5" yields {base}/users/{id}/calendars?$top=5.
            dynamic javaObject = JObject.Parse(ctx.RestClient.RestCall(string.Format("{0}/users/{1}/calendars{2}",
                Const.GraphV1Url, user.Id, query))
            );

            for (int i = 0; i < javaObject.value.Count; i++)
            {
                Calendar cal = new Calendar(javaObject.value[i].ToString());
                cal.UserId = user.Id;
                list.Add(cal);
            }

            return list;
        }
    }
}
