// Stand-in for Project Server / Project Online: the reporting feed <PwaUrl>/_api/ProjectData/[en-US]/<EntitySet> (OData v1-v3,
// answered as Atom, the format of the WCF Data Services client). Entity sets: Projects, Resources, Tasks, Assignments,
// AssignmentTimephasedDataSet, made from the store; work in hours. Query options: $filter (comparisons joined by "and"),
// $orderby, $top, $skip.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.Json.Nodes;
using System.Text.RegularExpressions;
using System.Xml;

namespace ProjectServerStandIn
{
  public class ProjectDataHandler : IRequestHandler
  {
    private const string AtomNamespace = "http://www.w3.org/2005/Atom";
    private const string DataNamespace = "http://schemas.microsoft.com/ado/2007/08/dataservices";
    private const string MetadataNamespace = "http://schemas.microsoft.com/ado/2007/08/dataservices/metadata";

    private static readonly Regex Comparison = new Regex(
      @"(\w+)\s+(eq|ne|gt|ge|lt|le)\s+(guid'[^']*'|datetime'[^']*'|'(?:[^']|'')*'|-?[\d.]+[mMdDlLfF]?|true|false|null)");

    public string PathMarker
    {
      get { return "/_api/ProjectData"; }
    }

    private class EntitySet
    {
      public string Type;
      public string[] Keys;
      public Func<Store, IEnumerable<Dictionary<string, object>>> Rows;
    }

    private static readonly Dictionary<string, EntitySet> Sets = new Dictionary<string, EntitySet>(StringComparer.OrdinalIgnoreCase)
    {
      ["Projects"] = new EntitySet { Type = "Project", Keys = new[] { "ProjectId" }, Rows = ProjectRows },
      ["Resources"] = new EntitySet { Type = "Resource", Keys = new[] { "ResourceId" }, Rows = ResourceRows },
      ["Tasks"] = new EntitySet { Type = "Task", Keys = new[] { "ProjectId", "TaskId" }, Rows = TaskRows },
      ["Assignments"] = new EntitySet { Type = "Assignment", Keys = new[] { "ProjectId", "AssignmentId" }, Rows = AssignmentRows },
      ["AssignmentTimephasedDataSet"] = new EntitySet { Type = "AssignmentTimephasedData", Keys = new[] { "ProjectId", "AssignmentId", "TimeByDay" }, Rows = TimephasedRows }
    };

    public void Handle(HttpListenerContext context, Store store)
    {
      var path = Uri.UnescapeDataString(context.Request.Url.AbsolutePath);
      var rest = path.Substring(path.IndexOf(PathMarker, StringComparison.OrdinalIgnoreCase) + PathMarker.Length).Trim('/');
      rest = Regex.Replace(rest, @"^\[[^\]]*\]/?", "");
      var baseUri = context.Request.Url.GetLeftPart(UriPartial.Authority) + path.Substring(0, path.Length - rest.Length).TrimEnd('/') + "/";
      var setName = rest.EndsWith("()", StringComparison.Ordinal) ? rest.Substring(0, rest.Length - 2) : rest;

      EntitySet set;
      // A single entity addressed by key, such as Projects(guid'...'), a navigation path or
      // $metadata matches no set name here and gets 404, where the real feed answers each of them.
      if (!Sets.TryGetValue(setName, out set))
      {
        Program.WriteText(context.Response, 404, "text/plain", "Resource not found for the segment '" + setName + "'.");
        return;
      }

      IEnumerable<Dictionary<string, object>> rows = set.Rows(store).ToList();
      // $select and $expand are never read, so every row carries all of its properties; the real
      // feed honours both options.
      var query = context.Request.QueryString;
      try
      {
        if (query["$filter"] != null) { rows = rows.Where(Filter(query["$filter"])).ToList(); }
      }
      catch (FormatException ex)
      {
        Program.WriteText(context.Response, 400, "text/plain", ex.Message);
        return;
      }
      if (query["$orderby"] != null) { rows = Order(rows, query["$orderby"]); }
      if (query["$skip"] != null) { rows = rows.Skip(int.Parse(query["$skip"])); }
      if (query["$top"] != null) { rows = rows.Take(int.Parse(query["$top"])); }

      context.Response.Headers["DataServiceVersion"] = "1.0;";
      // The whole result goes out in one feed with no next link, whereas the real feed splits
      // large results into pages.
      Program.WriteText(context.Response, 200, "application/atom+xml;type=feed;charset=utf-8", Feed(baseUri, setName, set, rows.ToList()));
    }

    /// <summary>
    /// Only a few of the properties that the real entity types have are filled in, here and in the
    /// other row builders below, and the real feed offers many more entity sets than the five in
    /// Sets.
    /// </summary>
    private static IEnumerable<Dictionary<string, object>> ProjectRows(Store store)
    {
      return store.Items("Projects").Select(p => new Dictionary<string, object>
      {
        ["ProjectId"] = Store.Id(p),
        ["ProjectName"] = (string)p["Name"],
        ["ProjectLastPublishedDate"] = Store.Date(p, "LastPublishedDate"),
        ["ProjectModifiedDate"] = Store.Date(p, "LastSavedDate")
      });
    }

    private static IEnumerable<Dictionary<string, object>> ResourceRows(Store store)
    {
      return store.Items("Resources").Select(r => new Dictionary<string, object>
      {
        ["ResourceId"] = Store.Id(r),
        ["ResourceName"] = (string)r["Name"],
        ["ResourceNTAccount"] = (string)r["Account"],
        ["ResourceEmailAddress"] = (string)r["Email"]
      });
    }

    private static IEnumerable<Dictionary<string, object>> TaskRows(Store store)
    {
      return store.Items("Tasks").Select(t => new Dictionary<string, object>
      {
        ["ProjectId"] = Store.Id(t, "ProjectId"),
        ["TaskId"] = Store.Id(t),
        ["TaskName"] = (string)t["Name"],
        ["ProjectName"] = (string)store.Find("Projects", Store.Id(t, "ProjectId"))["Name"]
      });
    }

    private static IEnumerable<Dictionary<string, object>> AssignmentRows(Store store)
    {
      foreach (var a in store.Items("Assignments"))
      {
        var actual = (decimal)Store.Hours(a, "ActualWork");
        var remaining = (decimal)Store.Hours(a, "RemainingWork");
        var row = Names(store, a);
        row["AssignmentStartDate"] = Store.Date(a, "Start");
        row["AssignmentFinishDate"] = Store.Date(a, "Finish");
        row["AssignmentWork"] = actual + remaining;
        row["AssignmentActualWork"] = actual;
        row["AssignmentRemainingWork"] = remaining;
        yield return row;
      }
    }

    private static IEnumerable<Dictionary<string, object>> TimephasedRows(Store store)
    {
      foreach (var a in store.Items("Assignments"))
      {
        foreach (var day in (a["Days"] as JsonArray ?? new JsonArray()).OfType<JsonObject>().OrderBy(d => Store.Date(d, "Date")))
        {
          var work = (decimal)Store.Hours(day, "Work");
          var actual = (decimal)Store.Hours(day, "ActualWork");
          var row = Names(store, a);
          row["TimeByDay"] = Store.Date(day, "Date").Date;
          row["AssignmentWork"] = work;
          row["AssignmentActualWork"] = actual;
          row["AssignmentRemainingWork"] = Math.Max(0, work - actual);
          yield return row;
        }
      }
    }

    /// <summary>
    /// Keys and names an assignment row shares with its timephased rows.
    /// </summary>
    private static Dictionary<string, object> Names(Store store, JsonObject assignment)
    {
      var project = store.Find("Projects", Store.Id(assignment, "ProjectId"));
      var task = store.Find("Tasks", Store.Id(assignment, "TaskId"));
      var resource = store.Find("Resources", Store.Id(assignment, "ResourceId"));
      return new Dictionary<string, object>
      {
        ["ProjectId"] = Store.Id(assignment, "ProjectId"),
        ["AssignmentId"] = Store.Id(assignment),
        ["ResourceId"] = Store.Id(assignment, "ResourceId"),
        ["TaskId"] = Store.Id(assignment, "TaskId"),
        ["ProjectName"] = (string)project["Name"],
        ["TaskName"] = (string)task["Name"],
        ["ResourceName"] = (string)resource["Name"]
      };
    }

    /// <summary>
    /// A $filter of comparisons joined by "and" (parentheses allowed); string comparison ignores case, as on SQL Server.
    /// </summary>
    private static Func<Dictionary<string, object>, bool> Filter(string filter)
    {
      var matches = Comparison.Matches(filter).Cast<Match>().ToList();
      var leftOver = Comparison.Replace(filter, "").Replace("(", " ").Replace(")", " ");
      if (matches.Count == 0 || Regex.Replace(leftOver, @"\band\b", " ").Trim().Length > 0)
      {
        throw new FormatException("$filter not understood: " + filter);
      }

      var conditions = matches.Select(m => new { Property = m.Groups[1].Value, Operator = m.Groups[2].Value, Value = Literal(m.Groups[3].Value) }).ToList();
      return row => conditions.All(c =>
      {
        object value;
        row.TryGetValue(c.Property, out value);
        var order = Compare(value, c.Value);
        switch (c.Operator)
        {
          case "eq": return order == 0;
          case "ne": return order != 0;
          case "gt": return order > 0;
          case "ge": return order >= 0;
          case "lt": return order < 0;
          default: return order <= 0;
        }
      });
    }

    private static object Literal(string text)
    {
      if (text == "null") { return null; }
      if (text == "true" || text == "false") { return text == "true"; }
      if (text.StartsWith("guid'", StringComparison.Ordinal)) { return Guid.Parse(text.Substring(5, text.Length - 6)); }
      if (text.StartsWith("datetime'", StringComparison.Ordinal)) { return DateTime.Parse(text.Substring(9, text.Length - 10), CultureInfo.InvariantCulture); }
      if (text.StartsWith("'", StringComparison.Ordinal)) { return text.Substring(1, text.Length - 2).Replace("''", "'"); }
      return decimal.Parse(text.TrimEnd('m', 'M', 'd', 'D', 'l', 'L', 'f', 'F'), CultureInfo.InvariantCulture);
    }

    private static int Compare(object left, object right)
    {
      if (left == null || right == null) { return left == null && right == null ? 0 : (left == null ? -1 : 1); }
      if (left is string) { return string.Compare((string)left, right.ToString(), StringComparison.OrdinalIgnoreCase); }
      if (left is decimal) { return ((decimal)left).CompareTo(Convert.ToDecimal(right, CultureInfo.InvariantCulture)); }
      return Comparer<object>.Default.Compare(left, right);
    }

    private static IEnumerable<Dictionary<string, object>> Order(IEnumerable<Dictionary<string, object>> rows, string orderBy)
    {
      IOrderedEnumerable<Dictionary<string, object>> ordered = null;
      foreach (var part in orderBy.Split(','))
      {
        var words = part.Trim().Split(' ', StringSplitOptions.RemoveEmptyEntries);
        var name = words[0];
        var descending = words.Length > 1 && words[1] == "desc";
        Func<Dictionary<string, object>, object> key = r => r.TryGetValue(name, out var v) ? v : null;
        var comparer = Comparer<object>.Create(Compare);
        ordered = ordered == null
          ? (descending ? rows.OrderByDescending(key, comparer) : rows.OrderBy(key, comparer))
          : (descending ? ordered.ThenByDescending(key, comparer) : ordered.ThenBy(key, comparer));
      }
      return ordered;
    }

    private static string Feed(string baseUri, string setName, EntitySet set, List<Dictionary<string, object>> rows)
    {
      var text = new MemoryStream();
      var settings = new XmlWriterSettings { Encoding = new UTF8Encoding(false) };
      using (var writer = XmlWriter.Create(text, settings))
      {
        var updated = XmlConvert.ToString(DateTime.UtcNow, XmlDateTimeSerializationMode.Utc);
        writer.WriteStartElement("feed", AtomNamespace);
        writer.WriteAttributeString("xml", "base", null, baseUri);
        writer.WriteAttributeString("xmlns", "d", null, DataNamespace);
        writer.WriteAttributeString("xmlns", "m", null, MetadataNamespace);
        writer.WriteElementString("id", AtomNamespace, baseUri + setName);
        writer.WriteStartElement("title", AtomNamespace);
        writer.WriteAttributeString("type", "text");
        writer.WriteString(setName);
        writer.WriteEndElement();
        writer.WriteElementString("updated", AtomNamespace, updated);
        foreach (var row in rows)
        {
          var key = setName + "(" + string.Join(",", set.Keys.Select(k => (set.Keys.Length > 1 ? k + "=" : "") + KeyText(row[k]))) + ")";
          writer.WriteStartElement("entry", AtomNamespace);
          writer.WriteElementString("id", AtomNamespace, baseUri + key);
          writer.WriteStartElement("category", AtomNamespace);
          writer.WriteAttributeString("term", "ReportingData." + set.Type);
          writer.WriteAttributeString("scheme", "http://schemas.microsoft.com/ado/2007/08/dataservices/scheme");
          writer.WriteEndElement();
          writer.WriteStartElement("link", AtomNamespace);
          writer.WriteAttributeString("rel", "edit");
          writer.WriteAttributeString("title", set.Type);
          writer.WriteAttributeString("href", key);
          writer.WriteEndElement();
          writer.WriteStartElement("title", AtomNamespace);
          writer.WriteEndElement();
          writer.WriteElementString("updated", AtomNamespace, updated);
          writer.WriteStartElement("author", AtomNamespace);
          writer.WriteElementString("name", AtomNamespace, "");
          writer.WriteEndElement();
          writer.WriteStartElement("content", AtomNamespace);
          writer.WriteAttributeString("type", "application/xml");
          writer.WriteStartElement("properties", MetadataNamespace);
          foreach (var property in row)
          {
            writer.WriteStartElement(property.Key, DataNamespace);
            WriteValue(writer, property.Value);
            writer.WriteEndElement();
          }
          writer.WriteEndElement();
          writer.WriteEndElement();
          writer.WriteEndElement();
        }
        writer.WriteEndElement();
      }
      return Encoding.UTF8.GetString(text.ToArray());
    }

    private static string KeyText(object value)
    {
      if (value is Guid) { return "guid'" + value + "'"; }
      return "datetime'" + ((DateTime)value).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture) + "'";
    }

    private static void WriteValue(XmlWriter writer, object value)
    {
      if (value == null)
      {
        writer.WriteAttributeString("null", MetadataNamespace, "true");
        return;
      }
      if (value is Guid)
      {
        writer.WriteAttributeString("type", MetadataNamespace, "Edm.Guid");
        writer.WriteString(value.ToString());
      }
      else if (value is DateTime)
      {
        writer.WriteAttributeString("type", MetadataNamespace, "Edm.DateTime");
        writer.WriteString(((DateTime)value).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture));
      }
      else if (value is decimal)
      {
        writer.WriteAttributeString("type", MetadataNamespace, "Edm.Decimal");
        writer.WriteString(((decimal)value).ToString(CultureInfo.InvariantCulture));
      }
      else
      {
        writer.WriteString(value.ToString());
      }
    }
  }
}
