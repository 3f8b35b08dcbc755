// Stand-in for the Garvilix OAuth web API (not the real service): a loopback HTTP server for the
// calls of Garvilix.SharedStandard.OauthWebApiController.
using System;
using System.Collections.Concurrent;
using System.IO;
using System.Net;
using System.Text;
using System.Threading;
using Newtonsoft.Json.Linq;

namespace Garvilix.Stubs.OauthWebApi
{
    /// <summary>
    /// POST /api/connect signs the one registered client in and returns an access token;
    /// POST /api/tokenrequest (with that token) returns a new consent state for an e-mail address
    /// and application; POST /api/mail (with that token) stores the mail as a .json file in Folder.
    /// </summary>
    public sealed class OauthWebApiServer : IDisposable
    {
        private readonly HttpListener _listener = new HttpListener();
        private readonly string _tenant, _client, _secret;
        private readonly ConcurrentDictionary<string, bool> _tokens = new ConcurrentDictionary<string, bool>();
        private Thread _thread;

        public OauthWebApiServer(int port, string folder, string tenant, string client, string secret)
        {
            Port = port;
            Folder = folder;
            _tenant = tenant;
            _client = client;
            _secret = secret;
            _listener.Prefixes.Add(BaseUrl + "/");
        }

        public int Port { get; }

        public string Folder { get; }

        public string BaseUrl => "http://127.0.0.1:" + Port;

        /// <summary>Consent states handed out, keyed by state, as "email|applicationId".</summary>
        public ConcurrentDictionary<string, string> TokenRequests { get; } = new ConcurrentDictionary<string, string>();

        public void Start()
        {
            Directory.CreateDirectory(Folder);
            _listener.Start();
            _thread = new Thread(Listen) { IsBackground = true, Name = "OAuth web API stand-in" };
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

                ThreadPool.QueueUserWorkItem(_ => Answer(context));
            }
        }

        private void Answer(HttpListenerContext context)
        {
            int status = 200;
            JObject answer = new JObject();
            try
            {
                JObject request;
                using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
                {
                    request = JObject.Parse(reader.ReadToEnd());
                }

                string path = context.Request.Url.AbsolutePath;
                if (context.Request.HttpMethod != "POST")
                {
                    status = 405;
                }
                else if (path == "/api/connect")
                {
                    if ((string)request["tenantId"] == _tenant && (string)request["clientId"] == _client && (string)request["clientSecret"] == _secret)
                    {
                        string token = Guid.NewGuid().ToString("N");
                        _tokens[token] = true;
                        answer["accessToken"] = token;
                    }
                    else
                    {
                        status = 401;
                    }
                }
                else if (!_tokens.ContainsKey((context.Request.Headers["Authorization"] ?? "").Replace("Bearer ", "")))
                {
                    status = 401;
                }
                else if (path == "/api/tokenrequest")
                {
                    string state = Guid.NewGuid().ToString("N");
                    TokenRequests[state] = (string)request["email"] + "|" + (string)request["applicationId"];
                    answer["state"] = state;
                }
                else if (path == "/api/mail")
                {
                    string name = DateTime.UtcNow.ToString("yyyyMMddHHmmssfff") + "-" + Guid.NewGuid().ToString("N") + ".json";
                    File.WriteAllText(Path.Combine(Folder, name), request.ToString(), Encoding.UTF8);
                }
                else
                {
                    status = 404;
                }
            }
            catch (Exception ex)
            {
                status = 400;
                answer["error"] = ex.Message;
            }

            byte[] body = Encoding.UTF8.GetBytes(answer.ToString());
            context.Response.StatusCode = status;
            context.Response.ContentType = "application/json";
            context.Response.ContentLength64 = body.Length;
            context.Response.OutputStream.Write(body, 0, body.Length);
            context.Response.Close();
        }
    }
}
