// Stand-in for Microsoft.SharePoint.Client (CSOM), not served by any registry: only what Garvilix.PSCoData calls.
// ExecuteQuery posts the queued loads, value changes and method calls as JSON to <Url>/_vti_bin/client.svc/ProcessQuery
// (served by stubs/ProjectServer) and fills the loaded objects from the answer, one result per queued entry.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Text;
using Newtonsoft.Json.Linq;

namespace Microsoft.SharePoint.Client
{
  /// <summary>
  /// Queues requests on client objects and sends them in one round trip.
  /// </summary>
  public class ClientRuntimeContext : IDisposable
  {
    private readonly List<JObject> _actions = new List<JObject>();
    private readonly List<ClientObject> _loadTargets = new List<ClientObject>();

    public ClientRuntimeContext(string webFullUrl)
    {
      Url = webFullUrl.TrimEnd('/');
      RequestTimeout = 180000;
    }

    public string Url { get; }

    public ICredentials Credentials { get; set; }

    public int RequestTimeout { get; set; }

    public void Load<T>(T clientObject) where T : ClientObject
    {
      _actions.Add(new JObject { ["op"] = "load", ["path"] = clientObject.Path.ToJson() });
      _loadTargets.Add(clientObject);
    }

    /// <summary>
    /// Loads the collection behind the query; the result is the query, filtering the items once the request is executed.
    /// </summary>
    public IEnumerable<T> LoadQuery<T>(IEnumerable<T> clientObjects) where T : ClientObject
    {
      var query = clientObjects as ClientQuery<T>;
      Load(query != null ? query.Source : (ClientObjectCollection<T>)clientObjects);
      return clientObjects;
    }

    internal void AddAction(JObject action)
    {
      _actions.Add(action);
      _loadTargets.Add(null);
    }

    /// <summary>
    /// Sends what is queued; an error of the server comes back as <see cref="ServerException"/>.
    /// </summary>
    public virtual void ExecuteQuery()
    {
      if (_actions.Count == 0) { return; }

      var body = new JObject { ["actions"] = new JArray(_actions) }.ToString();
      var targets = _loadTargets.ToArray();
      _actions.Clear();
      _loadTargets.Clear();

      var request = (HttpWebRequest)WebRequest.Create(Url + "/_vti_bin/client.svc/ProcessQuery");
      request.Method = "POST";
      request.ContentType = "application/json";
      request.Timeout = RequestTimeout;
      request.Credentials = Credentials;
      var onlineCredentials = Credentials as SharePointOnlineCredentials;
      if (onlineCredentials != null)
      {
        request.Headers.Add("Cookie", onlineCredentials.GetAuthenticationCookie(new Uri(Url)));
      }
      var bytes = Encoding.UTF8.GetBytes(body);
      using (var stream = request.GetRequestStream())
      {
        stream.Write(bytes, 0, bytes.Length);
      }

      JObject answer;
      using (var response = request.GetResponse())
      using (var reader = new StreamReader(response.GetResponseStream(), Encoding.UTF8))
      {
        answer = JObject.Parse(reader.ReadToEnd());
      }

      var error = answer["error"] as JObject;
      if (error != null) { throw new ServerException(error); }

      var results = (JArray)answer["results"];
      for (int i = 0; i < targets.Length; i++)
      {
        if (targets[i] != null) { targets[i].Fill(results[i]); }
      }
    }

    public void Dispose()
    {
    }
  }

  /// <summary>
  /// The context of one SharePoint site.
  /// </summary>
  public class ClientContext : ClientRuntimeContext
  {
    private Web _web;

    public ClientContext(string webFullUrl) : base(webFullUrl)
    {
    }

    public Web Web
    {
      get { return _web ?? (_web = new Web(this, ObjectPath.Property(null, "Web"))); }
    }
  }
}
