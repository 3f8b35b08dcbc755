// Stand-in for Microsoft.ProjectServer.Client (Project Server CSOM), not served by any registry: only what Garvilix.PSCoData calls.
using System;
using System.Collections.Generic;
using Microsoft.SharePoint.Client;

namespace Microsoft.ProjectServer.Client
{
  /// <summary>
  /// A published project.
  /// </summary>
  public class PublishedProject : ClientObject
  {
    public PublishedProject(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public Guid Id { get { return GetValue<Guid>("Id"); } }

    public string Name { get { return GetValue<string>("Name"); } }

    public DateTime LastPublishedDate { get { return GetValue<DateTime>("LastPublishedDate"); } }

    public DateTime LastSavedDate { get { return GetValue<DateTime>("LastSavedDate"); } }

    public ClientObjectCollection<PublishedAssignment> Assignments { get { return GetChild<ClientObjectCollection<PublishedAssignment>>("Assignments"); } }

    /// <summary>
    /// A field (custom field) by its internal name.
    /// </summary>
    public object this[string fieldName] { get { return GetFieldValue(fieldName); } }
  }

  /// <summary>
  /// An assignment of a published project.
  /// </summary>
  public class PublishedAssignment : ClientObject
  {
    public PublishedAssignment(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public Guid Id { get { return GetValue<Guid>("Id"); } }

    public PublishedTask Task { get { return GetChild<PublishedTask>("Task"); } }

    public PublishedProjectResource Resource { get { return GetChild<PublishedProjectResource>("Resource"); } }

    public ClientObjectCollection<CustomField> CustomFields { get { return GetChild<ClientObjectCollection<CustomField>>("CustomFields"); } }
  }

  /// <summary>
  /// The resource of a published assignment.
  /// </summary>
  public class PublishedProjectResource : ClientObject
  {
    public PublishedProjectResource(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }
  }

  /// <summary>
  /// A task of a published project.
  /// </summary>
  public class PublishedTask : ClientObject
  {
    public PublishedTask(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public string Notes { get { return GetValue<string>("Notes"); } }

    public ClientObjectCollection<CustomField> CustomFields { get { return GetChild<ClientObjectCollection<CustomField>>("CustomFields"); } }

    public Dictionary<string, object> FieldValues { get { return GetFieldValues(); } }

    public object this[string fieldName] { get { return GetFieldValue(fieldName); } }
  }

  /// <summary>
  /// A task of a checked-out project.
  /// </summary>
  public class DraftTask : ClientObject
  {
    public DraftTask(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public object this[string fieldName] { get { return GetFieldValue(fieldName); } }
  }
}
