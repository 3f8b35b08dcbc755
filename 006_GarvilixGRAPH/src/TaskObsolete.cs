/*
 * Holds the fields of a Graph beta item and converts between them and JSON. The string constructor
 * parses one item's JSON and copies its plain fields. It also copies selected single-value
 * extended properties into raw string properties, which the converted properties parse on each
 * read. List pages through the user's tasks collection with those extended properties expanded,
 * while Create, Update, Delete and GetById use the user's events collection, with GetJsonRequest
 * building the body they send. List, GetByBillingInfo, GetById and Create return Event objects
 * built from response JSON, not instances of this class.
 */
using Garvilix.GRAPH;
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;

namespace Garvilix.GRAPH
{
    //[Breaking change] Use microsoft graph planner task instead
    public class TaskObsolete
    {

        #region Model

        #region Properties
        public string Id { get; set; }
        public string Subject { get; set; }

        public string CalendarId { get; set; }
        public string BillingInformationString { get; set; }
        /// <summary>
        /// Parsed again on every read from BillingInformationString, with nothing cached; null,
        /// empty or non-GUID text gives null.
        /// </summary>
        public Guid? BillingInformation
        {
            get
            {
                Guid ParsedGuid;

                if (!Guid.TryParse(BillingInformationString, out ParsedGuid))
                {
                    return null;
                }

                return ParsedGuid;
            }
        }

        public bool IsOnlineMeeting { get; set; }
        public string EventTypeString { get; set; }

        /// <summary>
        /// Set by the JSON constructor only when the "type" text parses as an EventType; otherwise
        /// it keeps the enum's default value.
        /// </summary>
        public EventType EventType { get; set; }
        public bool IsRecurrence { get; set; }
        public bool IsReminderOn { get; set; }
        public bool IsOrganizer { get; set; }
        public bool IsCancelled { get; set; }
        public bool IsAllDay { get; set; }
        public DateTimeWithZone Start { get; set; }
        public DateTimeWithZone End { get; set; }
        public DateTime CreatedDateTime { get; set; }
        public DateTime LastModifiedDateTime { get; set; }
        public string BodyContentType { get; set; }
        public string BodyContent { get; set; }
        public string Categories { get; set; }
        public string Organizer { get; set; }
        /// <summary>
        /// Set by List, to the whole response page, and by GetById, to the parsed response; the
        /// JSON constructor leaves it unset.
        /// </summary>
        public object JsonObject
        {
            get;set;
        }
        public string LocationDisplayName { get; set; }
        public string LocationType { get; set; }

        /// <summary>
        /// Filled from ShowAs only when that text parses as a LegacyFreeBusyStatus; otherwise it
        /// keeps the enum's default value.
        /// </summary>
        public LegacyFreeBusyStatus BusyStatus { get; set; }

        public string ShowAs { get; set; }

        /// <summary>
        /// This and the next three raw strings are filled only from matching extended properties,
        /// so they stay null when those properties are absent from the JSON.
        /// </summary>
        public string PercentCompleteString { get; set; }

        public string LocationString { get; set; }

        public string TotalWorkString { get; set; }
        
        public string ActualWorkString { get; set; }
        #endregion

        #region Converted Properties


        /// <summary>
        /// Null or empty text gives null, and any conversion failure, whether format or overflow,
        /// is caught and also gives null. Convert.ToDecimal reads the text with the current
        /// culture, so "12.5" gives 12.5 only where the decimal separator is a dot.
        /// </summary>
        public decimal? TotalWork
        {
            get
            {
                try
                {
                    if (string.IsNullOrEmpty(TotalWorkString))
                    {
                        return null;
                    }
                    else
                    {
                        return Convert.ToDecimal(TotalWorkString);
                    }
                }
                catch
                {
                    return null;
                }
            }
        }
        /// <summary>
        /// Same rules as TotalWork, applied to ActualWorkString.
        /// </summary>
        public decimal? ActualWork
        {
            get
            {
                try
                {
                    if (string.IsNullOrEmpty(ActualWorkString))
                    {
                        return null;
                    }
                    else
                    {
                        return Convert.ToDecimal(ActualWorkString);
                    }
                }
                catch
                {
                    return null;
                }
            }
        }

        /// <summary>
        /// Convert.ToInt32 rejects fractional text, so "75" gives 75 but "75.5" throws
        /// FormatException, which is caught and gives null.
        /// </summary>
        public int? PercentComplete
        {
            get
            {
                try
                {
                    if (string.IsNullOrEmpty(PercentCompleteString))
                    {
                        return null;
                    }
                    else
                    {
                        return Convert.ToInt32(PercentCompleteString);
                    }
                }
                catch
                {
                    return null;
                }
            }
        }

        #endregion

        #endregion

        #region Construct
        /// <summary>
        /// Constructor
        /// </summary>
        public TaskObsolete()
        {
            // Start and End are given the current local time so that GetJsonRequest, which calls
            // ToJObject on both, has values for a newly created instance.
            this.Start = new DateTimeWithZone(System.DateTime.Now);
            this.End = new DateTimeWithZone(System.DateTime.Now);
        }

        /// <summary>
        /// Costructor
        /// </summary>
        public TaskObsolete(string json)
        {
            // The JSON must contain location, organizer.emailAddress, body, start, end,
            // recurrence, categories and showAs, plus the boolean and date fields, because
            // indexing into a missing object or casting a missing value to bool or DateTime
            // throws.
            var jsonObject = JObject.Parse(json);

            this.Id = (string)jsonObject["id"];
            this.Subject = (string)jsonObject["subject"];

            LocationDisplayName = (string)jsonObject["location"]["displayName"];
            LocationType = (string)jsonObject["location"]["locationType"];

            Organizer = (string)jsonObject["organizer"]["emailAddress"]["address"];

            BodyContentType = (string)jsonObject["body"]["contentType"];
            BodyContent = (string)jsonObject["body"]["content"];

            IsAllDay = (bool)jsonObject["isAllDay"];
            IsCancelled = (bool)jsonObject["isCancelled"];
            IsOrganizer = (bool)jsonObject["isOrganizer"];
            IsReminderOn = (bool)jsonObject["isReminderOn"];
            IsOnlineMeeting = (bool)jsonObject["isOnlineMeeting"];



            EventTypeString = (string)jsonObject["type"];

            EventType EventType;
            if(Enum.TryParse(EventTypeString,out EventType))
            {
                this.EventType = EventType;
            }

            // True only when recurrence has child tokens; a JSON null or an empty object gives
            // false.
            IsRecurrence = jsonObject["recurrence"].HasValues;

            // Keeps the categories array as its indented JSON text rather than as a joined list;
            // for example, ["A","B"] is stored with its brackets and quotes.
            Categories = jsonObject["categories"].ToString();

 

            CreatedDateTime = (DateTime)jsonObject["createdDateTime"];
            LastModifiedDateTime = (DateTime)jsonObject["lastModifiedDateTime"];

            this.Start = new DateTimeWithZone((DateTime)jsonObject["start"]["dateTime"], (string)jsonObject["start"]["timeZone"]);
            this.End = new DateTimeWithZone((DateTime)jsonObject["end"]["dateTime"], (string)jsonObject["end"]["timeZone"]);

            // ToString on a string token returns the bare text without quotes, so Enum.TryParse
            // below sees a value such as "busy".
            ShowAs = jsonObject["showAs"].ToString();

            LegacyFreeBusyStatus LegacyFreeBusyStatus;
            if(Enum.TryParse(ShowAs, out LegacyFreeBusyStatus))
            {
                this.BusyStatus= LegacyFreeBusyStatus;
            }


            //handle extended properties
            var singleValueExtendedProperties = jsonObject["singleValueExtendedProperties"];

            // The extended properties appear only when the request expanded them, as List does, so
            // their absence just leaves the raw strings null.
            if(singleValueExtendedProperties != null)
            {
                

                // Each property is checked against all five ids; if one id appears twice, the
                // later value wins.
                foreach (var property in singleValueExtendedProperties)
                {

                    //custom extended properties

                    if ((string)property["id"] == "String {00062008-0000-0000-c000-000000000046} Id 0x8535")
                    {
                        BillingInformationString = (string)property["value"];
                    }

                    //ActualWork
                    if ((string)property["id"] == Const.ExtendedProperties.ActualWork)
                    {
                        ActualWorkString = (string)property["value"];
                    }

                    //TotalWork
                    if ((string)property["id"] == Const.ExtendedProperties.TotalWork)
                    {
                        TotalWorkString = (string)property["value"];
                    }

                    //Location
                    if ((string)property["id"] == Const.ExtendedProperties.Location)
                    {
                        LocationString = (string)property["value"];
                    }

                    //PercentComplete
                    if ((string)property["id"] == Const.ExtendedProperties.PercentComplete)
                    {
                        PercentCompleteString = (string)property["value"];
                    }
                }
            }
        }
        #endregion


        #region List
        public static List<Event> List(Oauth ctx, User user, string filter = "")
        {

           
            List<Event> list = new List<Event>();

            // Builds an OData condition that joins the five wanted extended-property ids with
            // "or".
            string singleValueExtendedProperties = "id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535'"; 
            singleValueExtendedProperties +=" or id eq '" + Const.ExtendedProperties.ActualWork + "'";
            singleValueExtendedProperties += " or id eq '" + Const.ExtendedProperties.TotalWork + "'";
            singleValueExtendedProperties += " or id eq '" + Const.ExtendedProperties.Location + "'";
            singleValueExtendedProperties += " or id eq '" + Const.ExtendedProperties.PercentComplete + "'";

            // The nested $filter inside $expand makes the service return only those five extended
            // properties with each item.
            var queryPayload = "?$expand=singleValueExtendedProperties($filter=" + singleValueExtendedProperties + ")";


            // The caller's filter is appended as given, so any quotes inside literals must already
            // be escaped, as GetByBillingInfo does.
            if(filter!= "")
            {
                queryPayload += "&$filter="+ filter;
            }


            var uri = string.Format("{0}/users/{1}/tasks{2}", "https://graph.microsoft.com/beta", user.Id, queryPayload);

            while (uri != null)
            {
                dynamic responseJson = JObject.Parse(ctx.RestClient.RestCall(uri, "GET"));

                for (int i = 0; i < responseJson.value.Count; i++)
                {
                    // Each item is parsed from its own element of the value array, while JsonObject is
                    // given the whole response page, not just that element.
                    Event item = new Event(responseJson.value[i].ToString())
                    {
                         JsonObject=responseJson
                    };

                    list.Add(item);
                }

                // Paging ends when a page has no @odata.nextLink, because casting the missing
                // token to string gives null.
                uri = (string)responseJson["@odata.nextLink"];
            }

            return list;

        }

        #endregion

        #region Write


        /// <summary>
        /// Posts the GetJsonRequest body and returns the Event parsed from the response; this
        /// instance's Id is not updated.
        /// </summary>
        public Event Create(Oauth ctx, Calendar calendar)
        {
            var uri = string.Format("{0}/users/{1}/events", "https://graph.microsoft.com/beta", calendar.UserId);

            var request = this.GetJsonRequest().ToString();

            var response = new Event(ctx.RestClient.RestCall(uri, "POST", null,request));

            return response;

        }

        /// <summary>
        /// Needs Id to be set. Only the fields that GetJsonRequest writes are sent in the PATCH
        /// body.
        /// </summary>
        public void Update(Oauth ctx,Calendar calendar)
        {

            var uri = string.Format("{0}/users/{1}/events/{2}", "https://graph.microsoft.com/beta", calendar.UserId, this.Id);

            var request = this.GetJsonRequest().ToString();

            ctx.RestClient.RestCall(uri, "PATCH", null,request);


        }

        public void Delete(Oauth ctx, Calendar calendar)
        {

            var uri = string.Format("{0}/users/{1}/events/{2}", "https://graph.microsoft.com/beta", calendar.UserId, this.Id);

            var request = this.GetJsonRequest().ToString();

            ctx.RestClient.RestCall(uri, "DELETE", null,request);


        }
        /// <summary>
        /// Always writes subject, start and end, and a null Subject is written as a JSON null. The
        /// extended property is added whenever BillingInformationString is not null, so an empty
        /// string is still sent.
        /// </summary>
        public JObject GetJsonRequest()
        {
            JObject jsonObject = new JObject(
                        new JProperty("subject", this.Subject),
                        new JProperty("start", this.Start.ToJObject()),
                        new JProperty("end", this.End.ToJObject())
                     );



            //if not null option to add extendedProperties
            if (BillingInformationString != null)
            {
                var singleValueExtendedProperties = new JArray();

                var singlevalueExtended = new JObject(
                        new JProperty("id", "String {00062008-0000-0000-c000-000000000046} Id 0x8535"),
                        new JProperty("value", this.BillingInformationString));

                singleValueExtendedProperties.Add(singlevalueExtended);

                jsonObject.Add(new JProperty("singleValueExtendedProperties", singleValueExtendedProperties));

            }


            return jsonObject;

        }

        #endregion


        #region Get

        /// <summary>
        /// Single quotes are doubled to keep the OData string literal intact, so O'Brien becomes
        /// O''Brien, and a null billingInfo is treated as an empty string.
        /// </summary>
        public static List<Event> GetByBillingInfo(Oauth ctx, User user,string billingInfo)
        {
            var filter = "singleValueExtendedProperties/Any(ep: ep/id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535' and ep/value eq '"+ (billingInfo ?? string.Empty).Replace("'", "''") +"')";
            return List(ctx, user, filter);
        }
         

        /// <summary>
        /// Fetches one event, then sets CalendarId from the calendar argument and stores the parsed
        /// response in JsonObject, because the JSON constructor sets neither.
        /// </summary>
        public static Event GetById(Oauth ctx, Calendar calendar, string eventId)
        {
            var uri = string.Format("{0}/users/{1}/events/{2}", "https://graph.microsoft.com/beta", calendar.UserId, eventId);

            var response = JObject.Parse(ctx.RestClient.RestCall(uri, "GET", null, null));

            if (response != null)
            {
                var eventToReturn = new Event(response.ToString());

                eventToReturn.CalendarId = calendar.Id;
                eventToReturn.JsonObject = response;

                return eventToReturn;
            }
            else
            {
                return null;
            }
        }
        #endregion


    }

}
