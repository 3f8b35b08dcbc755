// Stand-in for Microsoft.SharePoint.Client (CSOM), not served by any registry: only what Garvilix.PSCoData calls.
namespace Microsoft.SharePoint.Client
{
  /// <summary>
  /// The site; loaded as the connection check.
  /// </summary>
  public class Web : ClientObject
  {
    public Web(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }
  }

  /// <summary>
  /// The site user behind a resource.
  /// </summary>
  public class User : ClientObject
  {
    public User(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public string LoginName
    {
      get { return GetValue<string>("LoginName"); }
    }
  }
}
