// Stand-in for Microsoft.SharePoint.Client (CSOM), not served by any registry: only what Garvilix.PSCoData calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace Microsoft.SharePoint.Client
{
  /// <summary>
  /// A collection of client objects; its items exist once it has been loaded.
  /// </summary>
  public class ClientObjectCollection<T> : ClientObject, IEnumerable<T> where T : ClientObject
  {
    private List<T> _items;

    public ClientObjectCollection(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    internal override void Fill(JToken data)
    {
      base.Fill(data);
      if (ServerObjectIsNull.Value) { return; }
      _items = new List<T>();
      foreach (JObject itemData in (JArray)data)
      {
        var item = (T)Activator.CreateInstance(typeof(T), Context, ObjectPath.Item(Path, itemData["Id"]));
        item.Fill(itemData);
        _items.Add(item);
      }
    }

    /// <summary>
    /// A query over this collection for <see cref="ClientRuntimeContext.LoadQuery{T}"/>; enumerated, it filters the loaded items.
    /// </summary>
    public IEnumerable<T> Where(Func<T, bool> predicate)
    {
      return new ClientQuery<T>(this, predicate);
    }

    public IEnumerator<T> GetEnumerator()
    {
      if (_items == null)
      {
        throw new InvalidOperationException("The collection has not been initialized. It has not been requested or the request has not been executed.");
      }
      return _items.GetEnumerator();
    }

    IEnumerator IEnumerable.GetEnumerator()
    {
      return GetEnumerator();
    }
  }

  /// <summary>
  /// A filter over a collection that is loaded by the next query.
  /// </summary>
  internal class ClientQuery<T> : IEnumerable<T> where T : ClientObject
  {
    internal ClientQuery(ClientObjectCollection<T> source, Func<T, bool> predicate)
    {
      Source = source;
      Predicate = predicate;
    }

    internal ClientObjectCollection<T> Source { get; }

    internal Func<T, bool> Predicate { get; }

    public IEnumerator<T> GetEnumerator()
    {
      return Enumerable.Where(Source, Predicate).GetEnumerator();
    }

    IEnumerator IEnumerable.GetEnumerator()
    {
      return GetEnumerator();
    }
  }
}
