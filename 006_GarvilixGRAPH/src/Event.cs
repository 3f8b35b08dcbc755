using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using Garvilix.Common.Extensions;
using HtmlAgilityPack;
using Garvilix.GRAPH.Exceptions;

namespace Garvilix.GRAPH
{
    public class Event
    {
        public string Id { get; set; }
        public string Subject { get; set; }

        public string OriginalStartTimeZone { get; set; }

        public string OriginalEndTimeZone { get; set; }

        public string CalendarId { get; set; }

        public string BillingInformationString { get; set; }

        public Guid? BillingInformation
        {
            get
            {
                Guid tempGuid;
                // A null, empty or malformed string gives null instead of throwing.
                if (Guid.TryParse(this.BillingInformationString, out tempGuid) == false)
                {
                    return null;
                }

                return tempGuid;
            }
        }

        /// <summary>
        /// True if this event has online meeting information (that is, IsOnlineMeeting is true); otherwise false.
        /// Default value is false. Read-only.
        /// </summary>
        public bool IsOnlineMeeting { get; set; }

        public string EventTypeString { get; set; }

        /// <summary>
        /// Garvilix is likely to only support "singleInstance" (i.e. a meeting with no recurrence) meaning both value null and "singleInstance" are treated the same.
        /// </summary>
        public EventType EventType { get; set; }

        /// <summary>
        /// True if the event has a recurrence, otherwise false.
        /// </summary>
        public bool IsRecurrence { get; set; }

        public bool IsReminderOn { get; set; }

        /// <summary>
        /// Set the number of minutes before the event start time that the reminder alert occurs.
        /// </summary>
        public uint ReminderMinutesBeforeStart { get; set; }

        /// <summary>
        /// True if the message sender is the organizer of the calendar event. There can be only one organizer in a calendar event.
        /// </summary>
        public bool IsOrganizer { get; set; }

        /// <summary>
        /// Set to true if the event has been cancelled.
        /// </summary>
        public bool IsCancelled { get; set; }

        /// <summary>
        /// Set to true if the event lasts all day. If true, regardless of what start and end are set to, the event is displayed
        /// as lasting all day long in the specified or default time zone.
        /// </summary>
        public bool IsAllDay { get; set; }

        public DateTimeWithZone Start { get; set; }

        public DateTimeWithZone End { get; set; }

        public DateTime CreatedDateTime { get; set; }

        public DateTime LastModifiedDateTime { get; set; }

        public string BodyContentType { get; set; }

        public string BodyContent { get; set; }

        public string BodyPreview { get; set; }

        public string BodyPlaintext
        {
            get
            {
                return Common.Extensions.HtmlUtilities.ConvertToPlainText(this.BodyContent);
            }
        }

        public string BodyHtml
        {
            get
            {
                // BodyContent must be set, otherwise this throws; line breaks are removed, not
                // replaced by spaces.
                return this.BodyContent.Replace("\r\n", "");
            }
        }

        public List<string> Categories { get; set; }

        public string CategoriesString
        {
            get
            {
                // Categories must not be null; ["A", "B"] gives "A, B" and an empty list gives an
                // empty string.
                return String.Join(", ", this.Categories.ToArray());
            }
        }

        public string Organizer { get; set; }

        public object JsonObject { get; set; }

        /// <summary>
        /// The name for the location to show (for example, Conf Room 32/10).
        /// This is the output property of Location.DisplayName
        /// </summary>
        public string LocationDisplayName { get; set; }

        /// <summary>
        /// The type of location:
        /// default, (E.g. "This event has some location")
        /// conferenceRoom (E.g. "This event is in conference room A")
        /// homeAddress (E.g. "This event is at The Tale of Two Cities")
        /// businessAddress (E.g. "This event is at 123 Main Street")
        /// geoCoordinates (E.g. "This event is at 45.202 100.322")
        /// streetAddress (E.g. "Joe will pick you up at 1234 Cool Way")
        /// hotel (E.g. "We will be staying at Pretty Inn")
        /// restaurant (E.g. "This event has dinner at The Rainforest Cafe")
        /// localBusiness (E.g. "The gas station is Marathon")
        /// postalAddress (E.g. "This event is at PO. Box...")
        /// A table of all possible locationTypes can be found at https://msdn.microsoft.com/en-us/office/office365/api/complex-types-for-mail-calendar-contacts#physicaladdress
        /// </summary>
        public string LocationType { get; set; }

        public LegacyFreeBusyStatus BusyStatus
        {
            get
            {
                LegacyFreeBusyStatus status;
                // Enum.TryParse here is case-sensitive; any value not matching a
                // LegacyFreeBusyStatus name, including null, falls back to free.
                if (Enum.TryParse(this.ShowAs, out status))
                {
                    return status;
                }

                return LegacyFreeBusyStatus.free;
            }
            set
            {
                // Writing BusyStatus replaces ShowAs with the enum name.
                this.ShowAs = value.ToString();
            }
        }

        /// <summary>
        /// The status to show when participants view their calendar.
        /// Possible values are:  free, tentative, busy, oof, workingElsewhere, unknown.
        /// </summary>
        public string ShowAs { get; set; }

        public string PercentCompleteString { get; set; }

        public string LocationString { get; set; }

        public string TotalWorkString { get; set; }

        public string ActualWorkString { get; set; }

        public Nullable<decimal> TotalWork
        {
            get
            {
                // Convert.ToDecimal uses the current culture, so "1,5" and "1.5" can parse
                // differently by machine; any parse failure yields null.
                try
                {
                    if (String.IsNullOrEmpty(this.TotalWorkString))
                    {
                        return null;
                    }

                    return Convert.ToDecimal(this.TotalWorkString);
                }
                catch
                {
                    return null;
                }
            }
        }

        public Nullable<decimal> ActualWork
        {
            get
            {
                try
                {
                    if (String.IsNullOrEmpty(this.ActualWorkString))
                    {
                        return null;
                    }

                    return Convert.ToDecimal(this.ActualWorkString);
                }
                catch
                {
                    return null;
                }
            }
        }

        public Nullable<int> PercentComplete
        {
            get
            {
                try
                {
                    if (String.IsNullOrEmpty(this.PercentCompleteString))
                    {
                        return null;
                    }

                    // A non-integer string such as "50.5" fails Convert.ToInt32 and yields null.
                    return Convert.ToInt32(this.PercentCompleteString);
                }
                catch
                {
                    return null;
                }
            }
        }

        public enum BodyType
        {
            HTML,
            Text
        }

        /// <summary>
        /// Start and End default to the local current time so a new event always has both dates to
        /// serialize.
        /// </summary>
        public Event()
        {
            this.Start = new DateTimeWithZone(DateTime.Now);
            this.End = new DateTimeWithZone(DateTime.Now);
            this.Categories = new List<string>();
        }

        public Event(string json)
        {
            JObject data = JObject.Parse(json);

            this.Id = (string)data["id"];
            this.Subject = (string)data["subject"];

            // The location, organizer, body, recurrence and categories keys must exist in the
            // JSON; a missing key makes these lookups throw instead of being skipped.
            if (data["location"].HasValues)
            {
                this.LocationDisplayName = (string)data["location"]["displayName"];
                this.LocationType = (string)data["location"]["locationType"];
            }

            if (data["organizer"].HasValues)
            {
                this.Organizer = (string)data["organizer"]["emailAddress"]["address"];
            }

            if (data["body"].HasValues)
            {
                this.BodyContentType = (string)data["body"]["contentType"];
                this.BodyContent = (string)data["body"]["content"];
            }

            this.BodyPreview = (string)data["bodyPreview"];

            // Explicit casts throw if a flag is missing or null, so the JSON must come from a full
            // event resource.
            this.IsAllDay = (bool)data["isAllDay"];
            this.IsCancelled = (bool)data["isCancelled"];
            this.IsOrganizer = (bool)data["isOrganizer"];
            this.IsReminderOn = (bool)data["isReminderOn"];
            this.IsOnlineMeeting = (bool)data["isOnlineMeeting"];
            this.ReminderMinutesBeforeStart = (uint)data["reminderMinutesBeforeStart"];
            this.EventTypeString = (string)data["type"];
            EventType temp;
            // An unrecognised or null type leaves EventType at its default value.
            if (Enum.TryParse(this.EventTypeString, out temp))
            {
                this.EventType = temp;
            }

            this.IsRecurrence = data["recurrence"].HasValues;

            this.Categories = (data["categories"]).ToObject<List<string>>();

            this.CreatedDateTime = (DateTime)data["createdDateTime"];
            this.LastModifiedDateTime = (DateTime)data["lastModifiedDateTime"];
            this.OriginalStartTimeZone = (string)data["originalStartTimeZone"];
            this.OriginalEndTimeZone = (string)data["originalEndTimeZone"];
            this.Start = new DateTimeWithZone((DateTime)data["start"]["dateTime"], (string)data["start"]["timeZone"]);
            this.End = new DateTimeWithZone((DateTime)data["end"]["dateTime"], (string)data["end"]["timeZone"]);

            // ToString on a JSON null yields an empty string, which BusyStatus then reads as free.
            this.ShowAs = data["showAs"].ToString();

            // Only the extended properties named in the $expand filter come back, so just these
            // ids need checking; the value is kept as a raw string and parsed by the typed
            // properties.
            var evProps = data["singleValueExtendedProperties"];
            if (evProps != null)
            {
                // Every check is run for every property; each property id fills its own field.
                foreach (var prop in evProps)
                {
                    if ((string)prop["id"] == "String {00062008-0000-0000-c000-000000000046} Id 0x8535")
                    {
                        this.BillingInformationString = (string)prop["value"];
                    }

                    if ((string)prop["id"] == Const.ExtendedProperties.ActualWork)
                    {
                        this.ActualWorkString = (string)prop["value"];
                    }

                    if ((string)prop["id"] == Const.ExtendedProperties.TotalWork)
                    {
                        this.TotalWorkString = (string)prop["value"];
                    }

                    if ((string)prop["id"] == Const.ExtendedProperties.Location)
                    {
                        this.LocationString = (string)prop["value"];
                    }

                    if ((string)prop["id"] == Const.ExtendedProperties.PercentComplete)
                    {
                        this.PercentCompleteString = (string)prop["value"];
                    }
                }
            }
        }

        /// <summary>
        /// List all events for the given user in the context.
        /// </summary>
        public static List<Event> List(Oauth ctx, User user, string filter = "")
        {
            var events = new List<Event>();

            // Extensions are not supported by Graph at the moment, the legacy extensions can only be expanded.
            string costCenterProp = "id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535'";
            string actualWorkProp = " or id eq '" + Const.ExtendedProperties.ActualWork + "'";
            string totalWorkProp = " or id eq '" + Const.ExtendedProperties.TotalWork + "'";
            string locationProp = " or id eq '" + Const.ExtendedProperties.Location + "'";
            string percentCompleteProp = " or id eq '" + Const.ExtendedProperties.PercentComplete + "'";
            string parameterString = "?$top=100&$count=true&$expand=singleValueExtendedProperties($filter=" + costCenterProp + actualWorkProp + totalWorkProp + locationProp + percentCompleteProp + ")";

            // The caller's filter is appended as is, so it must already be a valid OData
            // expression.
            filter = "&$filter=" + filter;

            string userUrl = GetUserUrl(user);

            string url = "https://graph.microsoft.com/v1.0" + userUrl + "events" + parameterString + filter;
            dynamic response = JObject.Parse(ctx.RestClient.RestCall(url, "GET"));
            int expectedCount = (int)response["@odata.count"];
            // Pages of up to 100 events are read by following the next link until the service
            // returns none.
            while (response != null)
            {
                var count = 0;
                while (count < response.value.Count)
                {
                    // Each event keeps the whole response page as its JsonObject, not just its own
                    // entry.
                    var ev = new Event(response.value[count].ToString())
                    {
                        JsonObject = response
                    };

                    events.Add(ev);
                    count++;
                }

                string nextLink = (string)response["@odata.nextLink"];
                response = nextLink == null ? null : JObject.Parse(ctx.RestClient.RestCall(nextLink, "GET"));
            }

            // This check is to prevent sync issues based on the number of found items
            if (expectedCount != events.Count)
            {
                throw new EventItemCountMismatchException("The synchronization for this user is being stopped.\nReason: Garvilix tried to get all calendar events for " + user.DisplayName 
                        + " " + String.Format("The query with the url: '{0}' returned {1} items, but should have returned {2} items. ", url, events.Count, expectedCount)
                        + "\nThis mismatch of the item count can be caused by Microsoft Exchange or if you add/delete calendar events while Garvilix loads the events. "
                        + "To prevent problems in the synchronization Garvilix stops synchronizing this user in this cycle. In the next cycle this user will be synchronized normally again.")
                        {
                            HelpLink = "https://support.example/forums/sync-for-user-stops-due-to-eventitemcountmismatchexception"
                        };
            }

            return events;
        }

        /// <summary>
        /// Get a specific event of the given user.
        /// </summary>
        public static Event Get(Oauth ctx, User user, string id)
        {
            // Remember that Extension is not supported by Graph at the moment, the legacy extensions can only be expanded.
            string costCenterProp = "id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535'";
            string actualWorkProp = " or id eq '" + Const.ExtendedProperties.ActualWork + "'";
            string totalWorkProp = " or id eq '" + Const.ExtendedProperties.TotalWork + "'";
            string locationProp = " or id eq '" + Const.ExtendedProperties.Location + "'";
            string percentCompleteProp = " or id eq '" + Const.ExtendedProperties.PercentComplete + "'";
            string parameterString = "?$top=500&$expand=singleValueExtendedProperties($filter=" + costCenterProp + actualWorkProp + totalWorkProp + locationProp + percentCompleteProp + ")";

            string userUrl = GetUserUrl(user);

            string url = "https://graph.microsoft.com/v1.0" + userUrl + "events/" + id + parameterString;
            var response = JObject.Parse(ctx.RestClient.RestCall(url, "GET"));
            return new Event(response.ToString())
            {
                JsonObject = response
            };
        }

        public Event Create(Oauth ctx, User user)
        {
            string userUrl = GetUserUrl(user);

            string url = "https://graph.microsoft.com/v1.0" + userUrl + "events";
            // The service returns the created event, so the result carries the new Id and server
            // fields; this instance is not changed.
            var response = new Event(ctx.RestClient.RestCall(url, "POST", null, this.GetJsonRequest().ToString()));
            return response;
        }

        public void Update(Oauth ctx, User user)
        {
            string userUrl = GetUserUrl(user);

            string url = "https://graph.microsoft.com/v1.0" + userUrl + "events/" + this.Id;
            // PATCH sends the full request body built from this instance, so every field it
            // contains is overwritten.
            ctx.RestClient.RestCall(url, "PATCH", null, this.GetJsonRequest().ToString());
        }

        public void Delete(Oauth ctx, User user)
        {
            var userUrl = GetUserUrl(user);

            string url = "https://graph.microsoft.com/v1.0" + userUrl + "events/" + this.Id;
            ctx.RestClient.RestCall(url, "DELETE", null, this.GetJsonRequest().ToString());
        }

        public JObject GetJsonRequest()
        {
            JObject json = new JObject(
                new JProperty("subject", this.Subject),
                new JProperty("start", this.Start.ToJObject()),
                new JProperty("end", this.End.ToJObject()),
                new JProperty("isAllDay", this.IsAllDay),
                new JProperty("isCancelled", this.IsCancelled),
                new JProperty("isOrganizer", this.IsOrganizer),
                new JProperty("isReminderOn", this.IsReminderOn),
                new JProperty("reminderMinutesBeforeStart", this.ReminderMinutesBeforeStart),
                new JProperty("isOnlineMeeting", this.IsOnlineMeeting),
                new JProperty("showAs", this.ShowAs),
                new JProperty("location",
                    new JObject(
                        new JProperty("displayName", this.LocationDisplayName))));

            // The body is left out when there is no content, so an update does not overwrite the
            // stored body.
            if (this.BodyContent != null)
            {
                JObject body = new JObject(
                    new JProperty("contentType", this.BodyContentType),
                    new JProperty("content", this.BodyContent.Replace("\r\n", "\n")));

                json.Add(new JProperty("body", body));
            }

            // Categories are always sent, as an empty array when there are none, so an update
            // replaces the stored categories.
            JArray categories = new JArray();
            json.Add(new JProperty("categories", categories));
            foreach (string c in this.Categories)
            {
                categories.Add(new JValue(c));
            }

            // Only billing information is written back as an extended property; the other extended
            // fields are read-only here.
            if (this.BillingInformationString != null)
            {
                JArray extendedProperties = new JArray() { new JObject(
                        new JProperty("id", "String {00062008-0000-0000-c000-000000000046} Id 0x8535"),
                        new JProperty("value", this.BillingInformationString))
                };

                json.Add(new JProperty("singleValueExtendedProperties", extendedProperties));
            }

            return json;
        }

        public static List<Event> GetByBillingInfo(Oauth ctx, User user, string billingInfo)
        {
            // Single quotes are doubled to escape the OData string literal, so O'Neil becomes
            // O''Neil; a null billingInfo searches for an empty value.
            string filter = "singleValueExtendedProperties/Any(ep: ep/id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535' " + "and ep/value eq '" + (billingInfo ?? "").Replace("'", "''") + "')";
            return Event.List(ctx, user, filter);
        }

        public static Event GetById(Oauth ctx, User user, string eventId)
        {
            string userUrl = GetUserUrl(user);

            string url = "https://graph.microsoft.com/v1.0" + userUrl + "events/" + eventId;
            var response = JObject.Parse(ctx.RestClient.RestCall(url, "GET"));

            // A response that parses always yields a non-null object, so a missing event surfaces
            // from the REST call, not as null here.
            if (response != null)
            {
                var ev = new Event(response.ToString())
                {
                    JsonObject = response
                };                

                return ev;
            }

            return null;
        }

        /// <summary>
        /// Gets the base URL for all user related requests.
        /// </summary>
        internal static string GetUserUrl(User user)
        {
            if (user == null)
            {
                // Every request path depends on the user id, so a null user stops here before any
                // call is made.
                throw new ArgumentNullException();
            }

            // The trailing slash lets callers append "events" directly.
            return $"/users/{ user.Id }/";            
        }
    }
}
