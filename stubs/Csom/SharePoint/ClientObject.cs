// Stand-in for Microsoft.SharePoint.Client (CSOM), not served by any registry: only what Garvilix.PSCoData calls.
// A client object holds the values the project-server stand-in sent for it; unloaded values throw as in CSOM.
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace Microsoft.SharePoint.Client
{
  /// <summary>
  /// Base of every object read through a <see cref="ClientRuntimeContext"/>.
  /// </summary>
  public class ClientObject
  {
    private readonly Dictionary<string, JToken> _values = new Dictionary<string, JToken>();
    private readonly Dictionary<string, ClientObject> _children = new Dictionary<string, ClientObject>();

    public ClientObject(ClientRuntimeContext context, ObjectPath objectPath)
    {
      Context = context;
      Path = objectPath;
    }

    public ClientRuntimeContext Context { get; }

    public ObjectPath Path { get; }

    /// <summary>
    /// Null until loaded; then true when the server has no object at this path.
    /// </summary>
    public bool? ServerObjectIsNull { get; private set; }

    /// <summary>
    /// Takes the answer of the server for this object: null, an array (collections) or an object of values where nested objects belong to children.
    /// </summary>
    internal virtual void Fill(JToken data)
    {
      ServerObjectIsNull = data == null || data.Type == JTokenType.Null;
      if (ServerObjectIsNull.Value || !(data is JObject)) { return; }

      foreach (var property in ((JObject)data).Properties())
      {
        _values[property.Name] = property.Value;
        ClientObject child;
        if (_children.TryGetValue(property.Name, out child)) { child.Fill(property.Value); }
      }
    }

    protected T GetValue<T>(string name)
    {
      JToken value;
      if (!_values.TryGetValue(name, out value))
      {
        throw new InvalidOperationException(string.Format("The property or field '{0}' has not been initialized. It has not been requested or the request has not been executed.", name));
      }
      return value.ToObject<T>();
    }

    /// <summary>
    /// Sets a value here and sends it to the server with the next <see cref="ClientRuntimeContext.ExecuteQuery"/>.
    /// </summary>
    protected void SetValue(string name, object value)
    {
      _values[name] = JToken.FromObject(value);
      Context.AddAction(new JObject { ["op"] = "set", ["path"] = Path.ToJson(), ["name"] = name, ["value"] = JToken.FromObject(value) });
    }

    /// <summary>
    /// Queues a method call on this object for the next <see cref="ClientRuntimeContext.ExecuteQuery"/>.
    /// </summary>
    protected void CallMethod(string name, params object[] arguments)
    {
      Context.AddAction(new JObject { ["op"] = "call", ["path"] = Path.ToJson(), ["name"] = name, ["a"] = JArray.FromObject(arguments) });
    }

    /// <summary>
    /// The child object behind a property; filled from values already loaded with this object, if any.
    /// </summary>
    protected T GetChild<T>(string name) where T : ClientObject
    {
      ClientObject child;
      if (!_children.TryGetValue(name, out child))
      {
        child = (T)Activator.CreateInstance(typeof(T), Context, ObjectPath.Property(Path, name));
        _children.Add(name, child);
        JToken value;
        if (_values.TryGetValue(name, out value)) { child.Fill(value); }
      }
      return (T)child;
    }

    /// <summary>
    /// A field read by its internal name (custom fields); arrays come back as string[].
    /// </summary>
    protected object GetFieldValue(string fieldName)
    {
      var value = GetValue<JToken>(fieldName);
      if (value is JArray) { return value.ToObject<string[]>(); }
      return ((JValue)value).Value;
    }

    protected Dictionary<string, object> GetFieldValues()
    {
      return _values.Where(x => !(x.Value is JObject)).ToDictionary(x => x.Key, x => GetFieldValue(x.Key));
    }
  }
}
