// Stand-in for Microsoft.SharePoint.Client (CSOM), not served by any registry: only what Garvilix.PSCoData calls.
// An ObjectPath tells the project-server stand-in (stubs/ProjectServer) how to reach an object from the site root:
// a list of segments {"p":property}, {"id":guid} (item of a collection) or {"m":method,"a":[arguments]}.
using System.Runtime.CompilerServices;
using Newtonsoft.Json.Linq;

[assembly: InternalsVisibleTo("Microsoft.ProjectServer.Client")]

namespace Microsoft.SharePoint.Client
{
  /// <summary>
  /// The way from the site root to one client object, sent with every query that names the object.
  /// </summary>
  public class ObjectPath
  {
    private readonly JArray _segments;

    internal ObjectPath(ObjectPath parent, JObject segment)
    {
      _segments = parent == null ? new JArray() : new JArray(parent._segments);
      _segments.Add(segment);
    }

    internal static ObjectPath Property(ObjectPath parent, string name)
    {
      return new ObjectPath(parent, new JObject { ["p"] = name });
    }

    internal static ObjectPath Item(ObjectPath parent, object id)
    {
      return new ObjectPath(parent, new JObject { ["id"] = JToken.FromObject(id) });
    }

    internal static ObjectPath Method(ObjectPath parent, string name, params object[] arguments)
    {
      return new ObjectPath(parent, new JObject { ["m"] = name, ["a"] = JArray.FromObject(arguments) });
    }

    internal JArray ToJson()
    {
      return new JArray(_segments);
    }
  }
}
