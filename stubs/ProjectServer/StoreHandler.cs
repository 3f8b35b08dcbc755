// Stand-in for Project Server: GET /_standin/store shows the whole store (with the recorded StatusUpdates) as JSON, so that
// tests and people can see what the connectors wrote.
using System.Net;

namespace ProjectServerStandIn
{
  public class StoreHandler : IRequestHandler
  {
    public string PathMarker
    {
      get { return "/_standin/store"; }
    }

    public void Handle(HttpListenerContext context, Store store)
    {
      Program.WriteText(context.Response, 200, "application/json", store.Root.ToJsonString());
    }
  }
}
