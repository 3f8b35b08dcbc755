// Stand-in for Project Server / Project Online: the REST call <PwaUrl>/_api/ProjectServer/Projects('<guid>')/Draft,
// answered in verbose JSON ({"d":{...}}) with the draft's Id, Name, LastSavedDate and LastPublishedDate from the store.
using System;
using System.Net;
using System.Text.Json.Nodes;
using System.Text.RegularExpressions;

namespace ProjectServerStandIn
{
  public class RestHandler : IRequestHandler
  {
    public string PathMarker
    {
      get { return "/_api/ProjectServer/"; }
    }

    public void Handle(HttpListenerContext context, Store store)
    {
      var path = Uri.UnescapeDataString(context.Request.Url.AbsolutePath);
      // Only the Draft of one project is answered here; every other Project Server REST path, and
      // any unknown project id, gets the 404 error below.
      var match = Regex.Match(path, @"/_api/ProjectServer/Projects\('([0-9a-fA-F-]{36})'\)/Draft/?$", RegexOptions.IgnoreCase);
      var project = match.Success ? store.Find("Projects", Guid.Parse(match.Groups[1].Value)) : null;
      if (project == null)
      {
        var error = new JsonObject { ["error"] = new JsonObject { ["code"] = "-1, Microsoft.SharePoint.Client.ResourceNotFoundException", ["message"] = new JsonObject { ["lang"] = "en-US", ["value"] = "Not found: " + path } } };
        Program.WriteText(context.Response, 404, "application/json;odata=verbose;charset=utf-8", error.ToJsonString());
        return;
      }

      var draft = new JsonObject
      {
        ["__metadata"] = new JsonObject { ["type"] = "PS.DraftProject" },
        ["Id"] = (string)project["Id"],
        ["Name"] = (string)project["Name"],
        ["LastSavedDate"] = (string)project["LastSavedDate"],
        ["LastPublishedDate"] = (string)project["LastPublishedDate"]
      };
      Program.WriteText(context.Response, 200, "application/json;odata=verbose;charset=utf-8", new JsonObject { ["d"] = draft }.ToJsonString());
    }
  }
}
