/*
 * Models a task in a user's default To Do list and maps it to and from the Microsoft Graph JSON
 * shape. The JSON constructor fills the properties from a task object, and GetJsonRequest builds
 * the request body back from them. Create, Update, List and Delete first build a "/users/{id}/"
 * prefix and look up the default list id with a separate GET, then call the task endpoints through
 * ctx.RestClient. Update differs from Create by leaving out extensions and sending the reminder
 * only when it differs from the value currently stored.
 */
using HtmlAgilityPack;
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;

namespace Garvilix.GRAPH
{
    public class TodoTask
    {
        #region Properties

        public string Id { get; set; }
        public string Title { get; set; }
        public string BodyContentType { get; set; }
        public string BodyContent { get; set; }
        public string BodyPreview { get; set; }
        /// <summary>
        /// Returns the stored content unchanged; BodyHtml differs only by stripping CRLF pairs.
        /// </summary>
        public string BodyPlaintext { get => BodyContent; }
        public string BodyHtml { get => BodyContent.Replace("\r\n", ""); }
        public DateTimeWithZone ReminderDate { get; set; }
        public DateTimeWithZone DueDate { get; set; }
        public DateTime CreatedDateTime { get; set; }
        public DateTime LastModifiedDateTime { get; set; }
        public TaskStatus Status { get; set; }
        /// <summary>
        /// Get-only, so it is set only by the JSON constructor and keeps the raw status text even
        /// when it matches no TaskStatus member.
        /// </summary>
        public String StatusString { get; }
        public String BillingInformationString { get; set; }
        public Guid? BillingInformation
        {
            get
            {
                Guid guid;
                // A null or malformed string fails TryParse, so the property yields null rather
                // than throwing.
                if (!Guid.TryParse(BillingInformationString, out guid))
                {
                    return null;
                }
                return guid;
            }
        }
        /// <summary>
        /// Set by List to the full response page the task came from; the JSON constructor leaves it
        /// null.
        /// </summary>
        public dynamic JsonObject { get; set; }
        public string OriginalDueDateTimeZone { get; set; }
        public string OriginalReminderDateTimeZone { get; set; }

        /// <summary>
        /// Member names match the status strings in the task JSON, so the constructor's
        /// Enum.TryParse and the Status.ToString() in GetJsonRequest convert them by name.
        /// </summary>
        public enum TaskStatus
        {
            notStarted = 0,
            inProgress = 1,
            completed = 2,
            waitingOnOthers = 3,
            deferred = 4
        }

        #endregion

        public TodoTask()
        {
        }

        public TodoTask(String json)
        {
            // Parse JSon baby
            JObject data = JObject.Parse(json);

            // Copy task basic properties to object
            this.Id = (String)data["id"];
            this.Title = (String)data["title"];
            this.CreatedDateTime = (DateTime)data["createdDateTime"];
            this.LastModifiedDateTime = (DateTime)data["lastModifiedDateTime"];
            this.StatusString = (String)data["status"];
            TaskStatus status;
            // The parse is case-sensitive here; a value such as "NotStarted" fails and Status
            // stays at its default, notStarted (0).
            if (Enum.TryParse(StatusString, out status))
            {
                this.Status = status;
            }
            
            // Access to body is made simpler via the properties BodyHtml and BodyPlaintext

            // Body
            if (data["body"].HasValues)
            {
                this.BodyContentType = (string)data["body"]["contentType"];
                this.BodyContent = (string)data["body"]["content"];
            }

            // dueDateTime
            if (data["dueDateTime"] != null && data["dueDateTime"].HasValues)
            {
                this.DueDate = new DateTimeWithZone((DateTime)data["dueDateTime"]["dateTime"], (string)data["dueDateTime"]["timeZone"]);
            }


            // reminderDateTime
            if (data["reminderDateTime"] != null && data["reminderDateTime"].HasValues)
            {
                this.ReminderDate = new DateTimeWithZone((DateTime)data["reminderDateTime"]["dateTime"], (string)data["reminderDateTime"]["timeZone"]);
            }

            // Copy extensions properties to object:
            if (data["extensions"] != null)
            {
                // Every extension is scanned, so if several carry the billing name, the last one's
                // value wins.
                foreach (var extension in data["extensions"])
                {
                    if (((string)extension["extensionName"]) == "Com.Garvilix.GarvilixId")
                    {
                        this.BillingInformationString = (String)extension["value"];
                    }
                }
            }
        }

        public TodoTask Create(Oauth ctx, User user)
        {

            var userUrl = GetUserUrl(user);
            var todoListId = GetUserDefaultListId(ctx, user);

            var endpoint = @"https://graph.microsoft.com/v1.0" + userUrl + "todo/lists/" + todoListId + "/tasks";
            var json = this.GetJsonRequest(ctx, user).ToString();

            return new TodoTask(ctx.RestClient.RestCall(endpoint, "POST", null, json, null));
        }

        /// <summary>
        /// Needs Id to be set, since it addresses the existing task by it.
        /// </summary>
        public void Update(Oauth ctx, User user)
        {

            var userUrl = GetUserUrl(user);
            var todoListId = GetUserDefaultListId(ctx, user);

            var endpoint = @"https://graph.microsoft.com/v1.0" + userUrl + "todo/lists/" + todoListId + "/tasks/" + Id;
            // Extensions are left out of the PATCH body, so BillingInformationString is not sent
            // on update.
            var json = this.GetJsonRequest(ctx, user, false, true).ToString();

            ctx.RestClient.RestCall(endpoint, "PATCH", null, json, null);
        }

        /// <summary>
        /// Title, dueDateTime and status are always written; reminder, body and extensions depend
        /// on the flags and on which values are set.
        /// </summary>
        public JObject GetJsonRequest(Oauth ctx, User user, bool withExtensions = true, bool isUpdate = false)
        {
            // start creating JSon
            JObject todo = new JObject(
                 new JProperty("title", Title),
                 new JProperty("dueDateTime", DueDate.ToJObject()),
                 new JProperty("status", Status.ToString())
             );

            // Add reminder date
            if (isUpdate)
            {
                // Reminder date was modified
                if (this.GetReminderDate(ctx, user).UniversalTime != ReminderDate.UniversalTime)
                {
                    todo.Add(new JProperty("reminderDateTime", ReminderDate.ToJObject()));
                }
            } else
            {
                todo.Add(new JProperty("reminderDateTime", ReminderDate.ToJObject()));
            }

            //// Add Body content
            if (BodyContent != null)
            {
                JObject body = new JObject(
                    new JProperty("contentType", BodyContentType.ToLower()),
                    new JProperty("content", BodyContent.Replace("\r\n", "\n"))
                );
                todo.Add(new JProperty("body", body));
            }

            // Add Billing Information extensions
            if ((BillingInformationString != null) & withExtensions)
            {
                JArray jExtensions = new JArray();

                jExtensions.Add(new JObject(
                        new JProperty("@odata.type", "microsoft.graph.openTypeExtension"),
                        new JProperty("extensionName", "Com.Garvilix.GarvilixId"),
                        new JProperty("value", BillingInformationString)
                    ));

                todo.Add(new JProperty("extensions", jExtensions));
            }
                        
            return todo;
        }

        /// <summary>
        /// Issues its own list-id lookup plus a GET restricted by $select, so each Update makes
        /// extra round trips.
        /// </summary>
        private DateTimeWithZone GetReminderDate(Oauth ctx, User user)
        {

            var userUrl = GetUserUrl(user);
            var todoListId = GetUserDefaultListId(ctx, user);

            // Returned as-is when the task has no reminder, so callers compare against a default
            // DateTimeWithZone.
            DateTimeWithZone result = new DateTimeWithZone();
            String selectString = "?$select=reminderDateTime";
            var endpoint = "https://graph.microsoft.com/v1.0" + userUrl + "todo/lists/" + todoListId + "/tasks/" + Id + selectString;

            dynamic data = JObject.Parse(ctx.RestClient.RestCall(endpoint, "GET"));

            if (data["reminderDateTime"] != null)
            {
                result = new DateTimeWithZone((DateTime)data["reminderDateTime"]["dateTime"], (string)data["reminderDateTime"]["timeZone"]);
            }

            return result;
        }

        /// <summary>
        /// Returns the tasks of the default list, read in pages of 100 by following the next link.
        /// </summary>
        public static List<TodoTask> List(Oauth ctx, User user)
        {
            var result = new List<TodoTask>();

            // Asks for 100 tasks per page with a count, and expands only the billing extension so
            // the constructor can read it.
            String selectString = "?$top=100&$count=true&$expand=Extensions($filter=id eq 'Com.Garvilix.GarvilixId')";
            var userUrl = GetUserUrl(user);
            var todoListId = GetUserDefaultListId(ctx, user);
            var endpoint = "https://graph.microsoft.com/v1.0" + userUrl + "todo/lists/" + todoListId + "/tasks" + selectString;

            var headers = new Dictionary<String, String>()
            {
                { "Prefer", "outlook.body-content-type='html'" }
            };
            while (endpoint != null)
            {
                dynamic data = JObject.Parse(ctx.RestClient.RestCall(endpoint, "GET", null, null, headers));

                for (int i = 0; i < data.value.Count; i++)
                {
                    var item = new TodoTask(data.value[i].ToString());
                    // Each task gets the whole list response page, not just its own item.
                    item.JsonObject = data;

                    result.Add(item);
                }

                // When the page has no next link the cast yields null and the loop ends; otherwise
                // the next URL is used as given.
                endpoint = (string)data["@odata.nextLink"];
            }

            return result;
        }

        internal static string GetUserDefaultListId(Oauth ctx, User user)
        {
            var userUrl = GetUserUrl(user);
            // Requests the list addressed by the name "Tasks" and takes its id; every task
            // operation here calls this first.
            var endpoint = "https://graph.microsoft.com/v1.0" + userUrl + "todo/lists/Tasks";
            dynamic userDefaultTaskList = JObject.Parse(ctx.RestClient.RestCall(endpoint));

            return (String)userDefaultTaskList["id"];
        }

        internal static string GetUserUrl(User user)
        {
            // Throws before any request is built, so a null user fails without network traffic.
            if (user == null) throw new ArgumentNullException();
            return string.Format("/users/{0}/", user.Id);
        }

        /// <summary>
        /// Static, so a task can be removed by id alone without building an instance.
        /// </summary>
        public static void Delete(Oauth ctx, User user, string aPP_ENTRY_ID)
        {
            var userUrl = GetUserUrl(user);
            var todoListId = GetUserDefaultListId(ctx, user);

            var endpoint = "https://graph.microsoft.com/v1.0" + userUrl + "todo/lists/" + todoListId + "/tasks/" + aPP_ENTRY_ID;

            ctx.RestClient.RestCall(endpoint, "DELETE", null, "");
        }
    }
}
