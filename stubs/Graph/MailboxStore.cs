// Stand-in for Microsoft Graph and its token endpoint (not the real service): the in-memory store
// of app registrations, issued tokens and mailboxes (users, events, To Do lists and tasks, master
// categories), seeded from a JSON file.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Garvilix.Stubs.Graph
{
    /// <summary>
    /// An app registration that may ask for tokens (client credentials).
    /// </summary>
    public class Client
    {
        public string Tenant;
        public string ClientId;
        public string ClientSecret;
        public HashSet<string> Roles;
        public int TokenLifetimeSeconds;
    }

    public class IssuedToken
    {
        public Client Client;
        public DateTime ExpiresUtc;
    }

    public class TodoList
    {
        public JObject Info;
        public List<JObject> Tasks = new List<JObject>();
    }

    /// <summary>
    /// One user with the mailbox behind it.
    /// </summary>
    public class Mailbox
    {
        public JObject User;
        public string TimeZone;
        public List<JObject> Events = new List<JObject>();
        public List<TodoList> Lists = new List<TodoList>();
        public List<JObject> Categories = new List<JObject>();

        public string Id => (string)User["id"];
    }

    public class MailboxStore
    {
        /// <summary>
        /// Held for the whole of one request.
        /// </summary>
        public readonly object Sync = new object();

        public readonly List<Client> Clients = new List<Client>();
        public readonly List<Mailbox> Mailboxes = new List<Mailbox>();
        private readonly Dictionary<string, IssuedToken> _tokens = new Dictionary<string, IssuedToken>();
        private static readonly RandomNumberGenerator Random = RandomNumberGenerator.Create();

        public static MailboxStore Load(string path)
        {
            return Parse(File.ReadAllText(path));
        }

        /// <summary>
        /// Reads {"clients":[{tenant,clientId,clientSecret,roles[],tokenLifetimeSeconds}],
        /// "users":[{id,displayName,givenName,surname,mail,userPrincipalName,timeZone}]}.
        /// </summary>
        public static MailboxStore Parse(string json)
        {
            var store = new MailboxStore();
            var data = ReadJson(json);
            foreach (var client in (data["clients"] as JArray) ?? new JArray())
            {
                store.Clients.Add(new Client
                {
                    Tenant = (string)client["tenant"],
                    ClientId = (string)client["clientId"],
                    ClientSecret = (string)client["clientSecret"],
                    Roles = new HashSet<string>(client["roles"]?.ToObject<string[]>() ?? new string[0], StringComparer.OrdinalIgnoreCase),
                    TokenLifetimeSeconds = (int?)client["tokenLifetimeSeconds"] ?? 3599
                });
            }

            foreach (JObject user in (data["users"] as JArray) ?? new JArray())
            {
                store.AddMailbox(user);
            }

            return store;
        }

        /// <summary>
        /// Adds a user; a missing id gets a new GUID. Every mailbox starts with its default To Do
        /// list "Tasks".
        /// </summary>
        public Mailbox AddMailbox(JObject user)
        {
            var mailbox = new Mailbox
            {
                TimeZone = (string)user["timeZone"] ?? "UTC",
                User = new JObject(
                    new JProperty("id", (string)user["id"] ?? Guid.NewGuid().ToString()),
                    new JProperty("displayName", user["displayName"]),
                    new JProperty("givenName", user["givenName"]),
                    new JProperty("surname", user["surname"]),
                    new JProperty("mail", user["mail"]),
                    new JProperty("userPrincipalName", user["userPrincipalName"] ?? user["mail"]))
            };
            mailbox.Lists.Add(new TodoList
            {
                Info = new JObject(
                    new JProperty("id", NewId()),
                    new JProperty("displayName", "Tasks"),
                    new JProperty("isOwner", true),
                    new JProperty("isShared", false),
                    new JProperty("wellknownListName", "defaultList"))
            });
            Mailboxes.Add(mailbox);
            return mailbox;
        }

        /// <summary>
        /// A mailbox by user id or user principal name, else null.
        /// </summary>
        public Mailbox FindMailbox(string idOrUpn)
        {
            return Mailboxes.FirstOrDefault(m => string.Equals(m.Id, idOrUpn, StringComparison.OrdinalIgnoreCase) ||
                                                 string.Equals((string)m.User["userPrincipalName"], idOrUpn, StringComparison.OrdinalIgnoreCase));
        }

        public string IssueToken(Client client)
        {
            var token = NewId();
            _tokens[token] = new IssuedToken { Client = client, ExpiresUtc = DateTime.UtcNow.AddSeconds(client.TokenLifetimeSeconds) };
            return token;
        }

        public IssuedToken FindToken(string token)
        {
            IssuedToken issued;
            return token != null && _tokens.TryGetValue(token, out issued) ? issued : null;
        }

        /// <summary>
        /// A new opaque id: URL-safe base64 of 24 random bytes.
        /// </summary>
        public static string NewId()
        {
            var bytes = new byte[24];
            Random.GetBytes(bytes);
            return "AAMk" + Convert.ToBase64String(bytes).Replace('+', '-').Replace('/', '_');
        }

        /// <summary>
        /// Parses JSON keeping date strings as text.
        /// </summary>
        public static JObject ReadJson(string json)
        {
            using (var reader = new JsonTextReader(new StringReader(json)) { DateParseHandling = DateParseHandling.None })
            {
                return JObject.Load(reader);
            }
        }
    }
}
