// Stand-in for Microsoft Graph and its token endpoint (not the real service): a loopback HTTP
// server answering the calls of the Garvilix Graph client from its MailboxStore.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Garvilix.Stubs.Graph
{
    /// <summary>
    /// An error answered as {"error":{"code","message"}} (Graph) or
    /// {"error","error_description"} (token endpoint).
    /// </summary>
    public class GraphError : Exception
    {
        public readonly int Status;
        public readonly string Code;
        public readonly bool TokenEndpoint;

        public GraphError(int status, string code, string message, bool tokenEndpoint = false) : base(message)
        {
            Status = status;
            Code = code;
            TokenEndpoint = tokenEndpoint;
        }
    }

    public class GraphServer : IDisposable
    {
        private const string DateFormat = "yyyy-MM-ddTHH:mm:ss.fffffff";
        private static readonly string[] TaskStates = { "notStarted", "inProgress", "completed", "waitingOnOthers", "deferred" };

        private readonly MailboxStore _store;
        private readonly HttpListener _listener = new HttpListener();
        private Thread _thread;

        /// <summary>
        /// Path and query of the request being answered (set under the store's lock).
        /// </summary>
        private string _requestUrl;

        public GraphServer(MailboxStore store, int port)
        {
            _store = store;
            Port = port;
            _listener.Prefixes.Add(BaseUrl + "/");
        }

        public int Port { get; }

        public string BaseUrl => "http://127.0.0.1:" + Port;

        public void Start()
        {
            _listener.Start();
            _thread = new Thread(Listen) { IsBackground = true, Name = "Graph stand-in" };
            _thread.Start();
        }

        public void Dispose()
        {
            _listener.Close();
        }

        private void Listen()
        {
            while (_listener.IsListening)
            {
                HttpListenerContext context;
                try
                {
                    context = _listener.GetContext();
                }
                catch (Exception)
                {
                    return;
                }

                ThreadPool.QueueUserWorkItem(_ => Handle(context));
            }
        }

        #region Dispatch

        private void Handle(HttpListenerContext context)
        {
            var request = context.Request;
            int status = 200;
            JObject answer;
            try
            {
                string body;
                using (var reader = new StreamReader(request.InputStream, Encoding.UTF8))
                {
                    body = reader.ReadToEnd();
                }

                var rawUrl = request.RawUrl;
                var queryStart = rawUrl.IndexOf('?');
                var path = queryStart < 0 ? rawUrl : rawUrl.Substring(0, queryStart);
                var query = ParseQuery(queryStart < 0 ? "" : rawUrl.Substring(queryStart + 1));
                // The client doubles some slashes; empty segments carry no meaning.
                var segments = path.Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries).Select(Uri.UnescapeDataString).ToArray();

                lock (_store.Sync)
                {
                    _requestUrl = rawUrl;
                    if (segments.Length == 4 && segments[1] == "oauth2" && segments[2] == "v2.0" && segments[3] == "token" && request.HttpMethod == "POST")
                    {
                        answer = Token(segments[0], ParseQuery(body));
                    }
                    else if (segments.Length > 1 && (segments[0] == "v1.0" || segments[0] == "beta"))
                    {
                        var client = Authorize(request.Headers["Authorization"]);
                        answer = Graph(client, request.HttpMethod, segments.Skip(1).ToArray(), query, body, ref status);
                    }
                    else
                    {
                        throw new GraphError(404, "NotFound", "No such endpoint: " + path);
                    }
                }
            }
            catch (GraphError error)
            {
                status = error.Status;
                answer = error.TokenEndpoint
                    ? new JObject(new JProperty("error", error.Code), new JProperty("error_description", error.Message))
                    : new JObject(new JProperty("error", new JObject(new JProperty("code", error.Code), new JProperty("message", error.Message))));
            }
            catch (Exception ex)
            {
                status = 500;
                answer = new JObject(new JProperty("error", new JObject(new JProperty("code", "generalException"), new JProperty("message", ex.Message))));
            }

            Console.WriteLine("{0} {1} -> {2}", request.HttpMethod, request.RawUrl, status);
            var response = context.Response;
            response.StatusCode = status;
            if (answer != null)
            {
                var bytes = Encoding.UTF8.GetBytes(answer.ToString(Formatting.None));
                response.ContentType = "application/json; charset=utf-8";
                response.ContentLength64 = bytes.Length;
                response.OutputStream.Write(bytes, 0, bytes.Length);
            }

            response.Close();
        }

        /// <summary>
        /// Splits a query or form; '+' reads as a space.
        /// </summary>
        private static Dictionary<string, string> ParseQuery(string text)
        {
            var result = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (var part in text.Split('&'))
            {
                if (part.Length == 0)
                {
                    continue;
                }

                var eq = part.IndexOf('=');
                var key = WebUtility.UrlDecode(eq < 0 ? part : part.Substring(0, eq));
                result[key] = eq < 0 ? "" : WebUtility.UrlDecode(part.Substring(eq + 1));
            }

            return result;
        }

        private JObject Graph(Client client, string method, string[] segments, Dictionary<string, string> query, string body, ref int status)
        {
            if (segments[0] == "me")
            {
                throw new GraphError(400, "BadRequest", "/me request is only valid with delegated authentication flow.");
            }

            if (segments[0] != "users")
            {
                throw new GraphError(400, "BadRequest", "Resource not found for the segment '" + segments[0] + "'.");
            }

            if (segments.Length == 1)
            {
                Require(client, "User.Read.All", "User.ReadWrite.All", "Directory.Read.All");
                Allow(method, "GET");
                return ListAnswer(_store.Mailboxes.Select(m => m.User), query, item => Select((JObject)item.DeepClone(), query));
            }

            var mailbox = _store.FindMailbox(segments[1]);
            if (mailbox == null)
            {
                throw new GraphError(404, "Request_ResourceNotFound", "Resource '" + segments[1] + "' does not exist or one of its queried reference-property objects are not present.");
            }

            if (segments.Length == 2)
            {
                Require(client, "User.Read.All", "User.ReadWrite.All", "Directory.Read.All");
                Allow(method, "GET");
                return Select((JObject)mailbox.User.DeepClone(), query);
            }

            var rest = segments.Skip(2).ToArray();
            switch (rest[0])
            {
                case "mailboxSettings":
                    Require(client, "MailboxSettings.Read", "MailboxSettings.ReadWrite");
                    Allow(method, "GET");
                    if (rest.Length == 1)
                    {
                        return new JObject(new JProperty("timeZone", mailbox.TimeZone));
                    }

                    if (rest.Length == 2 && rest[1] == "timeZone")
                    {
                        return new JObject(new JProperty("value", mailbox.TimeZone));
                    }

                    break;

                case "events":
                    Require(client, method == "GET" ? new[] { "Calendars.Read", "Calendars.ReadWrite" } : new[] { "Calendars.ReadWrite" });
                    return Events(mailbox, method, rest, query, body, ref status);

                case "todo":
                    if (rest.Length >= 2 && rest[1] == "lists")
                    {
                        Require(client, method == "GET" ? new[] { "Tasks.Read.All", "Tasks.ReadWrite.All" } : new[] { "Tasks.ReadWrite.All" });
                        return Todo(mailbox, method, rest, query, body, ref status);
                    }

                    break;

                case "outlook":
                    if (rest.Length >= 2 && rest[1] == "masterCategories")
                    {
                        Require(client, "MailboxSettings.ReadWrite");
                        return Categories(mailbox, method, rest, body, ref status);
                    }

                    break;
            }

            throw new GraphError(400, "BadRequest", "Resource not found for the segment '" + rest[0] + "'.");
        }

        #endregion

        #region Token endpoint and authorization

        private JObject Token(string tenant, Dictionary<string, string> form)
        {
            string grantType;
            form.TryGetValue("grant_type", out grantType);
            if (grantType == "authorization_code" || grantType == "refresh_token")
            {
                // This stand-in issues no codes or refresh tokens, so none it is shown is valid.
                throw new GraphError(400, "invalid_grant", "The provided authorization code or refresh token is invalid or has expired.", true);
            }

            if (grantType != "client_credentials")
            {
                throw new GraphError(400, "unsupported_grant_type", "The grant type '" + grantType + "' is not supported.", true);
            }

            string clientId, secret;
            form.TryGetValue("client_id", out clientId);
            form.TryGetValue("client_secret", out secret);
            var client = _store.Clients.FirstOrDefault(c => c.ClientId == clientId);
            if (client == null)
            {
                throw new GraphError(400, "unauthorized_client", "Application with identifier '" + clientId + "' was not found in the directory '" + tenant + "'.", true);
            }

            if (!string.Equals(client.Tenant, tenant, StringComparison.OrdinalIgnoreCase))
            {
                throw new GraphError(400, "invalid_request", "Tenant '" + tenant + "' not found for application '" + clientId + "'.", true);
            }

            if (client.ClientSecret != secret)
            {
                throw new GraphError(401, "invalid_client", "Invalid client secret provided.", true);
            }

            return new JObject(
                new JProperty("token_type", "Bearer"),
                new JProperty("expires_in", client.TokenLifetimeSeconds),
                new JProperty("ext_expires_in", client.TokenLifetimeSeconds),
                new JProperty("access_token", _store.IssueToken(client)));
        }

        private Client Authorize(string header)
        {
            if (string.IsNullOrEmpty(header) || !header.StartsWith("Bearer ", StringComparison.OrdinalIgnoreCase))
            {
                throw new GraphError(401, "InvalidAuthenticationToken", "Access token is empty.");
            }

            var token = _store.FindToken(header.Substring(7).Trim());
            if (token == null)
            {
                throw new GraphError(401, "InvalidAuthenticationToken", "Access token validation failure.");
            }

            if (token.ExpiresUtc <= DateTime.UtcNow)
            {
                throw new GraphError(401, "InvalidAuthenticationToken", "Lifetime validation failed, the token is expired.");
            }

            return token.Client;
        }

        private static void Require(Client client, params string[] roles)
        {
            if (!roles.Any(client.Roles.Contains))
            {
                throw new GraphError(403, "ErrorAccessDenied", "Access is denied. Check credentials and try again.");
            }
        }

        private static void Allow(string method, params string[] methods)
        {
            if (!methods.Contains(method))
            {
                throw new GraphError(405, "Request_BadRequest", "The method '" + method + "' is not allowed here.");
            }
        }

        #endregion

        #region Events

        private JObject Events(Mailbox mailbox, string method, string[] rest, Dictionary<string, string> query, string body, ref int status)
        {
            if (rest.Length == 1)
            {
                Allow(method, "GET", "POST");
                if (method == "GET")
                {
                    return ListAnswer(mailbox.Events, query, ev => RenderEvent(ev, query));
                }

                var created = new JObject(
                    new JProperty("id", MailboxStore.NewId()),
                    new JProperty("createdDateTime", Now()),
                    new JProperty("subject", ""),
                    new JProperty("body", new JObject(new JProperty("contentType", "html"), new JProperty("content", ""))),
                    new JProperty("categories", new JArray()),
                    new JProperty("isAllDay", false),
                    new JProperty("isCancelled", false),
                    new JProperty("isOrganizer", true),
                    new JProperty("isReminderOn", true),
                    new JProperty("reminderMinutesBeforeStart", 15),
                    new JProperty("isOnlineMeeting", false),
                    new JProperty("showAs", "busy"),
                    new JProperty("type", "singleInstance"),
                    new JProperty("recurrence", null),
                    new JProperty("location", Location(null)),
                    new JProperty("organizer", new JObject(new JProperty("emailAddress", new JObject(
                        new JProperty("name", mailbox.User["displayName"]), new JProperty("address", mailbox.User["mail"]))))),
                    new JProperty("singleValueExtendedProperties", new JArray()));
                var changes = MailboxStore.ReadJson(body);
                if (changes["start"] == null || changes["end"] == null)
                {
                    throw new GraphError(400, "ErrorInvalidRequest", "Start and end are required.");
                }

                UpdateEvent(created, changes);
                mailbox.Events.Add(created);
                status = 201;
                return RenderEvent(created, new Dictionary<string, string>());
            }

            var ev = mailbox.Events.FirstOrDefault(e => (string)e["id"] == rest[1]);
            if (rest.Length != 2 || ev == null)
            {
                throw new GraphError(404, "ErrorItemNotFound", "The specified object was not found in the store.");
            }

            Allow(method, "GET", "PATCH", "DELETE");
            if (method == "GET")
            {
                return RenderEvent(ev, query);
            }

            if (method == "DELETE")
            {
                mailbox.Events.Remove(ev);
                status = 204;
                return null;
            }

            UpdateEvent(ev, MailboxStore.ReadJson(body));
            return RenderEvent(ev, new Dictionary<string, string>());
        }

        /// <summary>
        /// Writes the given properties into the stored event: times go to UTC, extended
        /// properties are set by id, the rest replace the stored values.
        /// </summary>
        private static void UpdateEvent(JObject ev, JObject changes)
        {
            foreach (var change in changes.Properties())
            {
                switch (change.Name)
                {
                    case "id":
                    case "createdDateTime":
                    case "lastModifiedDateTime":
                    case "organizer":
                    case "type":
                        break;
                    case "start":
                    case "end":
                        ev["original" + char.ToUpper(change.Name[0]) + change.Name.Substring(1) + "TimeZone"] = change.Value["timeZone"];
                        // Event times are stored and answered in UTC here, and the Prefer:
                        // outlook.timezone header is never read. Microsoft Graph uses that header
                        // to return event start and end times in the requested zone instead.
                        ev[change.Name] = ToUtc(change.Value);
                        break;
                    case "location":
                        ev["location"] = Location((string)change.Value["displayName"]);
                        break;
                    case "body":
                        ev["body"] = new JObject(
                            new JProperty("contentType", ((string)change.Value["contentType"] ?? "text").ToLowerInvariant()),
                            new JProperty("content", (string)change.Value["content"] ?? ""));
                        break;
                    case "singleValueExtendedProperties":
                        var stored = (JArray)ev["singleValueExtendedProperties"];
                        foreach (var property in change.Value)
                        {
                            var existing = stored.FirstOrDefault(p => string.Equals((string)p["id"], (string)property["id"], StringComparison.OrdinalIgnoreCase));
                            if (existing != null)
                            {
                                existing["value"] = property["value"];
                            }
                            else
                            {
                                stored.Add(new JObject(new JProperty("id", property["id"]), new JProperty("value", property["value"])));
                            }
                        }

                        break;
                    default:
                        ev[change.Name] = change.Value.DeepClone();
                        break;
                }
            }

            if (DateTime.Parse((string)ev["end"]["dateTime"], CultureInfo.InvariantCulture) < DateTime.Parse((string)ev["start"]["dateTime"], CultureInfo.InvariantCulture))
            {
                throw new GraphError(400, "ErrorInvalidRequest", "The end time of the event must not be before its start time.");
            }

            if ((bool)ev["isAllDay"] && (changes["start"] != null || changes["end"] != null))
            {
                // All-day events must start and end at midnight in their own zone.
                foreach (var time in new[] { changes["start"] ?? null, changes["end"] ?? null }.Where(t => t != null))
                {
                    if (DateTime.Parse((string)time["dateTime"], CultureInfo.InvariantCulture).TimeOfDay != TimeSpan.Zero)
                    {
                        throw new GraphError(400, "ErrorInvalidRequest", "Your request can't be completed. If the event is an all-day event, start and end must be at midnight.");
                    }
                }
            }

            ev["lastModifiedDateTime"] = Now();
            ev["changeKey"] = MailboxStore.NewId();
            var html = (string)ev["body"]["content"];
            var text = WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(html, "<(script|style|head)[^>]*>.*?</\\1>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase), "<[^>]+>", " "));
            text = Regex.Replace(text, "\\s+", " ").Trim();
            ev["bodyPreview"] = text.Length > 255 ? text.Substring(0, 255) : text;
        }

        private static JObject RenderEvent(JObject ev, Dictionary<string, string> query)
        {
            var rendered = (JObject)ev.DeepClone();
            var properties = (JArray)rendered["singleValueExtendedProperties"];
            rendered.Remove("singleValueExtendedProperties");
            rendered.AddFirst(new JProperty("@odata.etag", "W/\"" + ev["changeKey"] + "\""));

            var filter = Expanded(query, "singleValueExtendedProperties");
            if (filter != null)
            {
                var chosen = properties.Where(filter.Matches).ToList();
                if (chosen.Count > 0)
                {
                    rendered.Add(new JProperty("singleValueExtendedProperties", new JArray(chosen)));
                }
            }

            return Select(rendered, query);
        }

        private static JObject Location(string displayName)
        {
            return new JObject(
                new JProperty("displayName", displayName ?? ""),
                new JProperty("locationType", "default"),
                new JProperty("uniqueIdType", "unknown"),
                new JProperty("address", new JObject()),
                new JProperty("coordinates", new JObject()));
        }

        #endregion

        #region To Do

        private JObject Todo(Mailbox mailbox, string method, string[] rest, Dictionary<string, string> query, string body, ref int status)
        {
            if (rest.Length == 2)
            {
                Allow(method, "GET");
                return ListAnswer(mailbox.Lists.Select(l => l.Info), query, l => (JObject)l.DeepClone());
            }

            // A list is found by its id, or by its name as the default list "Tasks" is asked for.
            var list = mailbox.Lists.FirstOrDefault(l => (string)l.Info["id"] == rest[2]) ??
                       mailbox.Lists.FirstOrDefault(l => string.Equals((string)l.Info["displayName"], rest[2], StringComparison.OrdinalIgnoreCase));
            if (list == null)
            {
                throw new GraphError(404, "ErrorItemNotFound", "The specified object was not found in the store.");
            }

            if (rest.Length == 3)
            {
                Allow(method, "GET");
                return (JObject)list.Info.DeepClone();
            }

            if (rest[3] != "tasks" || rest.Length > 5)
            {
                throw new GraphError(400, "BadRequest", "Resource not found for the segment '" + rest[3] + "'.");
            }

            if (rest.Length == 4)
            {
                Allow(method, "GET", "POST");
                if (method == "GET")
                {
                    return ListAnswer(list.Tasks, query, t => RenderTask(t, query));
                }

                var created = new JObject(
                    new JProperty("id", MailboxStore.NewId()),
                    new JProperty("importance", "normal"),
                    new JProperty("isReminderOn", false),
                    new JProperty("status", "notStarted"),
                    new JProperty("createdDateTime", Now()),
                    new JProperty("body", new JObject(new JProperty("content", ""), new JProperty("contentType", "text"))),
                    new JProperty("categories", new JArray()),
                    new JProperty("extensions", new JArray()));
                var changes = MailboxStore.ReadJson(body);
                if (string.IsNullOrEmpty((string)changes["title"]))
                {
                    throw new GraphError(400, "invalidRequest", "A task needs a title.");
                }

                foreach (var extension in (changes["extensions"] as JArray) ?? new JArray())
                {
                    var name = (string)extension["extensionName"];
                    if (string.IsNullOrEmpty(name))
                    {
                        throw new GraphError(400, "invalidRequest", "An open extension needs an extensionName.");
                    }

                    var stored = (JObject)extension.DeepClone();
                    stored["@odata.type"] = "#microsoft.graph.openTypeExtension";
                    stored["id"] = name;
                    ((JArray)created["extensions"]).Add(stored);
                }

                changes.Remove("extensions");
                UpdateTask(created, changes);
                list.Tasks.Add(created);
                status = 201;
                return RenderTask(created, new Dictionary<string, string>());
            }

            var task = list.Tasks.FirstOrDefault(t => (string)t["id"] == rest[4]);
            if (task == null)
            {
                throw new GraphError(404, "ErrorItemNotFound", "The specified object was not found in the store.");
            }

            Allow(method, "GET", "PATCH", "DELETE");
            if (method == "GET")
            {
                return RenderTask(task, query);
            }

            if (method == "DELETE")
            {
                list.Tasks.Remove(task);
                status = 204;
                return null;
            }

            var update = MailboxStore.ReadJson(body);
            if (update["extensions"] != null)
            {
                throw new GraphError(400, "invalidRequest", "Open extensions of a task are changed through its extensions, not with the task.");
            }

            UpdateTask(task, update);
            return RenderTask(task, new Dictionary<string, string>());
        }

        private static void UpdateTask(JObject task, JObject changes)
        {
            foreach (var change in changes.Properties())
            {
                switch (change.Name)
                {
                    case "id":
                    case "createdDateTime":
                    case "lastModifiedDateTime":
                        break;
                    case "status":
                        if (!TaskStates.Contains((string)change.Value))
                        {
                            throw new GraphError(400, "invalidRequest", "Invalid status '" + change.Value + "'.");
                        }

                        task["status"] = change.Value;
                        if ((string)change.Value == "completed")
                        {
                            task["completedDateTime"] = ToUtc(new JObject(new JProperty("dateTime", DateTime.UtcNow.ToString(DateFormat, CultureInfo.InvariantCulture)), new JProperty("timeZone", "UTC")));
                        }
                        else
                        {
                            task.Remove("completedDateTime");
                        }

                        break;
                    case "dueDateTime":
                    case "reminderDateTime":
                        if (change.Value.Type == JTokenType.Null)
                        {
                            task.Remove(change.Name);
                        }
                        else
                        {
                            task[change.Name] = ToUtc(change.Value);
                        }

                        if (change.Name == "reminderDateTime")
                        {
                            task["isReminderOn"] = task["reminderDateTime"] != null;
                        }

                        break;
                    case "body":
                        task["body"] = new JObject(
                            new JProperty("content", (string)change.Value["content"] ?? ""),
                            new JProperty("contentType", ((string)change.Value["contentType"] ?? "text").ToLowerInvariant()));
                        break;
                    default:
                        task[change.Name] = change.Value.DeepClone();
                        break;
                }
            }

            task["lastModifiedDateTime"] = Now();
            task["changeKey"] = MailboxStore.NewId();
        }

        private static JObject RenderTask(JObject task, Dictionary<string, string> query)
        {
            var rendered = (JObject)task.DeepClone();
            var extensions = (JArray)rendered["extensions"];
            rendered.Remove("extensions");
            rendered.AddFirst(new JProperty("@odata.etag", "W/\"" + task["changeKey"] + "\""));

            var filter = Expanded(query, "extensions");
            if (filter != null)
            {
                rendered.Add(new JProperty("extensions", new JArray(extensions.Where(filter.Matches))));
            }

            return Select(rendered, query);
        }

        #endregion

        #region Master categories

        private JObject Categories(Mailbox mailbox, string method, string[] rest, string body, ref int status)
        {
            if (rest.Length == 2)
            {
                Allow(method, "GET", "POST");
                if (method == "GET")
                {
                    return ListAnswer(mailbox.Categories, new Dictionary<string, string>(), c => (JObject)c.DeepClone());
                }

                var changes = MailboxStore.ReadJson(body);
                var name = (string)changes["displayName"];
                if (string.IsNullOrEmpty(name))
                {
                    throw new GraphError(400, "ErrorInvalidRequest", "A category needs a displayName.");
                }

                if (mailbox.Categories.Any(c => string.Equals((string)c["displayName"], name, StringComparison.OrdinalIgnoreCase)))
                {
                    throw new GraphError(409, "ErrorDuplicateCategory", "A category with the name '" + name + "' already exists.");
                }

                var created = new JObject(
                    new JProperty("id", Guid.NewGuid().ToString()),
                    new JProperty("displayName", name),
                    new JProperty("color", Color(changes["color"])));
                mailbox.Categories.Add(created);
                status = 201;
                return (JObject)created.DeepClone();
            }

            var category = mailbox.Categories.FirstOrDefault(c => (string)c["id"] == rest[2]);
            if (rest.Length != 3 || category == null)
            {
                throw new GraphError(404, "ErrorItemNotFound", "The specified object was not found in the store.");
            }

            Allow(method, "GET", "PATCH", "DELETE");
            if (method == "DELETE")
            {
                mailbox.Categories.Remove(category);
                status = 204;
                return null;
            }

            if (method == "PATCH")
            {
                // The display name of a category cannot be changed, only its colour.
                category["color"] = Color(MailboxStore.ReadJson(body)["color"]);
            }

            return (JObject)category.DeepClone();
        }

        private static string Color(JToken value)
        {
            var color = (string)value ?? "none";
            int preset;
            if (color != "none" && !(color.StartsWith("preset") && int.TryParse(color.Substring(6), out preset) && preset >= 0 && preset <= 24))
            {
                throw new GraphError(400, "ErrorInvalidRequest", "Invalid category color '" + color + "'.");
            }

            return color;
        }

        #endregion

        #region Query options and helpers

        /// <summary>
        /// Answers a collection with $filter, $count, $skip and $top applied, and the link to the
        /// rest (the same request with the next $skip) where $top leaves some out.
        /// </summary>
        private JObject ListAnswer(IEnumerable<JObject> items, Dictionary<string, string> query, Func<JObject, JObject> render)
        {
            string filterText, topText, countText, skipText;
            query.TryGetValue("$filter", out filterText);
            ODataFilter filter;
            try
            {
                filter = ODataFilter.Parse(filterText);
            }
            catch (FormatException ex)
            {
                throw new GraphError(400, "BadRequest", "Invalid filter clause: " + ex.Message);
            }

            var matching = items.Where(filter.Matches).ToList();
            int skip, top;
            query.TryGetValue("$skip", out skipText);
            int.TryParse(skipText, out skip);
            var page = matching.Skip(skip);
            var next = matching.Count;
            if (query.TryGetValue("$top", out topText) && int.TryParse(topText, out top))
            {
                page = page.Take(top);
                next = skip + top;
            }

            var answer = new JObject();
            if (query.TryGetValue("$count", out countText) && countText == "true")
            {
                answer.Add(new JProperty("@odata.count", matching.Count));
            }

            answer.Add(new JProperty("value", new JArray(page.Select(render))));
            if (next < matching.Count)
            {
                var rest = Regex.Replace(_requestUrl, "&\\$skip=[^&]*|\\$skip=[^&]*&", "", RegexOptions.IgnoreCase);
                answer.Add(new JProperty("@odata.nextLink", BaseUrl + rest + "&$skip=" + next));
            }

            return answer;
        }

        /// <summary>
        /// The $filter inside "$expand=name($filter=...)", matching all when $expand names the
        /// navigation without options; null when $expand does not name it.
        /// </summary>
        private static ODataFilter Expanded(Dictionary<string, string> query, string navigation)
        {
            string expand;
            if (!query.TryGetValue("$expand", out expand))
            {
                return null;
            }

            var match = Regex.Match(expand, "(^|,)\\s*" + navigation + "\\s*(\\((?<options>.*)\\))?\\s*$", RegexOptions.IgnoreCase);
            if (!match.Success)
            {
                return null;
            }

            var options = match.Groups["options"].Value;
            var filter = options.StartsWith("$filter=", StringComparison.OrdinalIgnoreCase) ? options.Substring(8) : "";
            try
            {
                return ODataFilter.Parse(filter);
            }
            catch (FormatException ex)
            {
                throw new GraphError(400, "BadRequest", "Invalid filter clause: " + ex.Message);
            }
        }

        /// <summary>
        /// Keeps only the properties named by $select (and the id and annotations).
        /// </summary>
        private static JObject Select(JObject item, Dictionary<string, string> query)
        {
            string select;
            if (!query.TryGetValue("$select", out select))
            {
                return item;
            }

            var names = new HashSet<string>(select.Split(',').Select(s => s.Trim()), StringComparer.OrdinalIgnoreCase) { "id", "extensions", "singleValueExtendedProperties" };
            foreach (var property in item.Properties().ToList())
            {
                if (!names.Contains(property.Name) && !property.Name.StartsWith("@"))
                {
                    property.Remove();
                }
            }

            return item;
        }

        /// <summary>
        /// {dateTime, timeZone} read in its zone and given back in UTC.
        /// </summary>
        private static JObject ToUtc(JToken value)
        {
            var zoneId = (string)value["timeZone"];
            DateTime time;
            if (!DateTime.TryParse((string)value["dateTime"], CultureInfo.InvariantCulture, DateTimeStyles.None, out time))
            {
                throw new GraphError(400, "ErrorInvalidRequest", "Cannot read the dateTime '" + value["dateTime"] + "'.");
            }

            TimeZoneInfo zone;
            try
            {
                zone = string.IsNullOrEmpty(zoneId) || zoneId == "UTC" ? TimeZoneInfo.Utc : TimeZoneInfo.FindSystemTimeZoneById(zoneId);
            }
            catch (Exception)
            {
                throw new GraphError(400, "TimeZoneNotSupportedException", "A valid TimeZone value must be specified. The following TimeZone value is not supported: '" + zoneId + "'.");
            }

            var utc = TimeZoneInfo.ConvertTimeToUtc(DateTime.SpecifyKind(time, DateTimeKind.Unspecified), zone);
            return new JObject(
                new JProperty("dateTime", utc.ToString(DateFormat, CultureInfo.InvariantCulture)),
                new JProperty("timeZone", "UTC"));
        }

        private static string Now()
        {
            return DateTime.UtcNow.ToString(DateFormat, CultureInfo.InvariantCulture) + "Z";
        }

        #endregion
    }
}
