// Stand-in for Microsoft.ProjectServer.Client (Project Server CSOM), not served by any registry: only what Garvilix.PSCoData calls.
using Microsoft.SharePoint.Client;

namespace Microsoft.ProjectServer.Client
{
  /// <summary>
  /// The context of a Project Web App site.
  /// </summary>
  public class ProjectContext : ClientContext
  {
    private ClientObjectCollection<CustomField> _customFields;
    private ClientObjectCollection<PublishedProject> _projects;
    private ClientObjectCollection<EnterpriseResource> _enterpriseResources;

    public ProjectContext(string webFullUrl) : base(webFullUrl)
    {
    }

    public ClientObjectCollection<CustomField> CustomFields
    {
      get { return _customFields ?? (_customFields = new ClientObjectCollection<CustomField>(this, ObjectPath.Property(null, "CustomFields"))); }
    }

    public ClientObjectCollection<PublishedProject> Projects
    {
      get { return _projects ?? (_projects = new ClientObjectCollection<PublishedProject>(this, ObjectPath.Property(null, "Projects"))); }
    }

    public ClientObjectCollection<EnterpriseResource> EnterpriseResources
    {
      get { return _enterpriseResources ?? (_enterpriseResources = new ClientObjectCollection<EnterpriseResource>(this, ObjectPath.Property(null, "EnterpriseResources"))); }
    }
  }
}
