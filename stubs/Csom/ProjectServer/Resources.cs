// Stand-in for Microsoft.ProjectServer.Client (Project Server CSOM), not served by any registry: only what Garvilix.PSCoData calls.
using System;
using Microsoft.SharePoint.Client;

namespace Microsoft.ProjectServer.Client
{
  /// <summary>
  /// A resource of the enterprise resource pool.
  /// </summary>
  public class EnterpriseResource : ClientObject
  {
    public EnterpriseResource(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public Guid Id { get { return GetValue<Guid>("Id"); } }

    public string Name { get { return GetValue<string>("Name"); } }

    public string Email { get { return GetValue<string>("Email"); } }

    /// <summary>
    /// The site user of the resource; ServerObjectIsNull when the resource has none.
    /// </summary>
    public User User { get { return GetChild<User>("User"); } }

    /// <summary>
    /// The resource's assignments as the status of its work (the "My Tasks" view).
    /// </summary>
    public StatusAssignmentCollection Assignments { get { return GetChild<StatusAssignmentCollection>("Assignments"); } }

    public object this[string fieldName] { get { return GetFieldValue(fieldName); } }
  }

  /// <summary>
  /// Custom field definition; LookupTable is ServerObjectIsNull for a field without lookup table.
  /// </summary>
  public class CustomField : ClientObject
  {
    public CustomField(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public Guid Id { get { return GetValue<Guid>("Id"); } }

    public string Name { get { return GetValue<string>("Name"); } }

    public string InternalName { get { return GetValue<string>("InternalName"); } }

    public LookupTable LookupTable { get { return GetChild<LookupTable>("LookupTable"); } }

    public ClientObjectCollection<LookupEntry> LookupEntries { get { return GetChild<ClientObjectCollection<LookupEntry>>("LookupEntries"); } }
  }

  public class LookupTable : ClientObject
  {
    public LookupTable(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }
  }

  public class LookupEntry : ClientObject
  {
    public LookupEntry(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public string FullValue { get { return GetValue<string>("FullValue"); } }

    public string InternalName { get { return GetValue<string>("InternalName"); } }
  }
}
