// Stand-in for Project Server / Project Online: the client object model endpoint <PwaUrl>/_vti_bin/client.svc/ProcessQuery.
// It speaks the JSON of the CSOM client stand-in (stubs/Csom), not the real CSOM protocol: {"actions":[...]} where each
// action is load (path), set (path, name, value) or call (path, name, a); the answer is {"results":[...]} (one per action)
// or {"error":{...}}. A path is a list of segments {"p":property}, {"id":guid} or {"m":method,"a":[arguments]}.
// Changed values wait in the request until Update (all assignments of the resource) or SubmitStatusUpdates (one assignment)
// writes them into the store; values never saved are dropped at the end of the request, as on the real server.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Net;
using System.Text.Json.Nodes;

namespace ProjectServerStandIn
{
  /// <summary>
  /// Runs the actions of one request in order against the shared Store: Resolve walks each path
  /// into a Node, load serializes it, set queues a Change, and call hands queued changes to Save
  /// through Update or SubmitStatusUpdates. A QueryException replaces every result with one error
  /// object, still sent with status 200, while other exceptions reach the server loop, which
  /// answers 500.
  /// </summary>
  public class CsomHandler : IRequestHandler
  {
    public string PathMarker
    {
      get { return "/_vti_bin/client.svc/ProcessQuery"; }
    }

    /// <summary>
    /// What a path leads to: an item of the store (Data) or a list of such nodes (Items); a period for timephased assignments.
    /// </summary>
    private class Node
    {
      public string Kind;
      public JsonObject Data;
      public List<Node> Items;
      public JsonObject Owner;
      public DateTime? From;
      public DateTime? To;
    }

    private class Change
    {
      public JsonObject Assignment;
      public string Name;
      public JsonNode Value;
      public DateTime? From;
      public DateTime? To;
    }

    private class QueryException : Exception
    {
      public QueryException(string message) : base(message) { }
    }

    public void Handle(HttpListenerContext context, Store store)
    {
      var request = JsonNode.Parse(Program.ReadBody(context.Request));
      var pending = new List<Change>();
      var results = new JsonArray();
      JsonObject answer;
      try
      {
        foreach (JsonObject action in (JsonArray)request["actions"])
        {
          var node = Resolve(store, (JsonArray)action["path"]);
          switch ((string)action["op"])
          {
            case "load":
              results.Add(Serialize(store, node));
              break;
            case "set":
              if (node == null || node.Kind != "StatusAssignment") { throw new QueryException("Only assignment status values can be set."); }
              // The period of a GetTimePhase path travels with the change, so Save writes the
              // actual work into that period's days.
              pending.Add(new Change { Assignment = node.Data, Name = (string)action["name"], Value = action["value"].DeepClone(), From = node.From, To = node.To });
              results.Add(null);
              break;
            case "call":
              Call(store, node, (string)action["name"], (JsonArray)action["a"], pending);
              results.Add(null);
              break;
            default:
              throw new QueryException("Unknown action " + (string)action["op"]);
          }
        }
        answer = new JsonObject { ["results"] = results };
      }
      catch (QueryException ex)
      {
        answer = new JsonObject
        {
          ["error"] = new JsonObject
          {
            ["code"] = -2147024809,
            ["typeName"] = "Microsoft.SharePoint.Client.InvalidClientQueryException",
            ["message"] = ex.Message,
            ["value"] = null,
            ["details"] = null,
            ["correlationId"] = Guid.NewGuid().ToString(),
            ["stackTrace"] = null
          }
        };
      }
      Program.WriteText(context.Response, 200, "application/json", answer.ToJsonString());
    }

    private static Node Resolve(Store store, JsonArray path)
    {
      Node node = null;
      foreach (JsonObject segment in path)
      {
        if (segment["id"] != null)
        {
          if (node == null || node.Items == null) { throw new QueryException("An item can only be taken from a collection."); }
          var id = Guid.Parse((string)segment["id"]);
          node = node.Items.FirstOrDefault(x => Store.Id(x.Data) == id);
          if (node == null) { throw new QueryException("Item " + id + " does not exist."); }
        }
        else if (segment["m"] != null)
        {
          if (node == null || node.Kind != "StatusAssignments" || (string)segment["m"] != "GetTimePhase") { throw new QueryException("Unknown method " + (string)segment["m"]); }
          var arguments = (JsonArray)segment["a"];
          // Both dates are cut to whole days, and the node has no Items, so only its Assignments
          // property can follow it.
          node = new Node { Kind = "TimePhase", Owner = node.Owner, From = ArgumentDate(arguments[0]), To = ArgumentDate(arguments[1]) };
        }
        else
        {
          node = Property(store, node, (string)segment["p"]);
        }
      }
      return node;
    }

    private static DateTime ArgumentDate(JsonNode argument)
    {
      return DateTime.Parse((string)argument, CultureInfo.InvariantCulture).Date;
    }

    private static Node Property(Store store, Node node, string name)
    {
      var kind = node == null ? "Root" : node.Kind;
      switch (kind + "." + name)
      {
        case "Root.Web": return Entity("Web", (JsonObject)store.Root["Site"]);
        case "Root.CustomFields": return List("CustomField", store.Items("CustomFields"));
        case "Root.Projects": return List("Project", store.Items("Projects"));
        case "Root.EnterpriseResources": return List("Resource", store.Items("Resources"));
        case "Project.Assignments":
          return List("PublishedAssignment", store.Items("Assignments").Where(a => Store.Id(a, "ProjectId") == Store.Id(node.Data)));
        case "PublishedAssignment.Task": return Entity("PublishedTask", store.Find("Tasks", Store.Id(node.Data, "TaskId")));
        case "PublishedAssignment.Resource": return Entity("ProjectResource", store.Find("Resources", Store.Id(node.Data, "ResourceId")));
        case "PublishedAssignment.CustomFields":
        case "PublishedTask.CustomFields":
          return List("CustomField", store.Items("CustomFields"));
        case "Resource.User": return node.Data["Account"] == null ? null : Entity("User", node.Data);
        case "Resource.Assignments":
          return new Node
          {
            Kind = "StatusAssignments",
            Owner = node.Data,
            Items = store.Items("Assignments").Where(a => Store.Id(a, "ResourceId") == Store.Id(node.Data)).Select(a => Entity("StatusAssignment", a)).ToList()
          };
        case "TimePhase.Assignments":
          // Keeps the assignments that overlap the period by date: for a period from the 3rd to
          // the 9th, one running from the 1st to the 3rd is kept.
          var inPeriod = store.Items("Assignments").Where(a => Store.Id(a, "ResourceId") == Store.Id(node.Owner)
                                                               && Store.Date(a, "Start").Date <= node.To && Store.Date(a, "Finish").Date >= node.From);
          return new Node
          {
            Kind = "StatusAssignments",
            Owner = node.Owner,
            Items = inPeriod.Select(a => new Node { Kind = "StatusAssignment", Data = a, From = node.From, To = node.To }).ToList()
          };
        case "StatusAssignment.Project": return Entity("Project", store.Find("Projects", Store.Id(node.Data, "ProjectId")));
        case "StatusAssignment.Task": return Entity("StatusTask", store.Find("Tasks", Store.Id(node.Data, "TaskId")));
        case "CustomField.LookupTable": return node.Data["LookupEntries"] == null ? null : Entity("LookupTable", node.Data);
        case "CustomField.LookupEntries":
          return List("LookupEntry", (node.Data["LookupEntries"] as JsonArray ?? new JsonArray()).OfType<JsonObject>());
        default:
          throw new QueryException(string.Format("Property {0} of {1} is not known.", name, kind));
      }
    }

    private static Node Entity(string kind, JsonObject data)
    {
      return data == null ? null : new Node { Kind = kind, Data = data };
    }

    private static Node List(string kind, IEnumerable<JsonObject> items)
    {
      return new Node { Kind = kind + "s", Items = items.Select(x => Entity(kind, x)).ToList() };
    }

    private static JsonNode Serialize(Store store, Node node)
    {
      if (node == null) { return null; }
      if (node.Items != null) { return new JsonArray(node.Items.Select(x => Serialize(store, x)).ToArray()); }

      var data = node.Data;
      switch (node.Kind)
      {
        case "Web":
          return data.DeepClone();
        case "User":
          return new JsonObject { ["LoginName"] = (string)data["Account"] };
        case "Resource":
          var resource = Values(data, "Id", "Name", "Email");
          resource["User"] = data["Account"] == null ? null : new JsonObject { ["LoginName"] = (string)data["Account"] };
          return resource;
        case "Project":
          return Values(data, "Id", "Name", "LastPublishedDate", "LastSavedDate");
        case "PublishedTask":
          return Values(data, "Id", "Name", "Notes");
        case "StatusTask":
        case "ProjectResource":
        case "PublishedAssignment":
        case "LookupTable":
          return new JsonObject { ["Id"] = (string)data["Id"], ["Name"] = (string)data["Name"] };
        case "CustomField":
          return new JsonObject { ["Id"] = (string)data["Id"], ["Name"] = (string)data["Name"], ["InternalName"] = (string)data["InternalName"] };
        case "LookupEntry":
          return data.DeepClone();
        case "TimePhase":
          return new JsonObject { ["Start"] = Store.DateText(node.From.Value), ["End"] = Store.DateText(node.To.Value) };
        case "StatusAssignment":
          return StatusAssignment(store, node);
        default:
          throw new QueryException(node.Kind + " cannot be loaded.");
      }
    }

    /// <summary>
    /// The listed values plus the custom field values (Custom_*) of a store item.
    /// </summary>
    private static JsonObject Values(JsonObject data, params string[] names)
    {
      var result = new JsonObject();
      foreach (var property in data.Where(p => names.Contains(p.Key) || p.Key.StartsWith("Custom_", StringComparison.Ordinal)))
      {
        result[property.Key] = property.Value == null ? null : property.Value.DeepClone();
      }
      return result;
    }

    /// <summary>
    /// Work of the whole assignment, or within a period: work and actual work of its days, remaining work of the assignment.
    /// </summary>
    private static JsonObject StatusAssignment(Store store, Node node)
    {
      var data = node.Data;
      var project = store.Find("Projects", Store.Id(data, "ProjectId"));
      var task = store.Find("Tasks", Store.Id(data, "TaskId"));
      var actual = Store.Hours(data, "ActualWork");
      var remaining = Store.Hours(data, "RemainingWork");
      var work = actual + remaining;
      if (node.From.HasValue)
      {
        var days = Store.Days(data, node.From.Value, node.To.Value).ToList();
        // Within a period, work and actual work are sums over its days, while remaining work stays
        // that of the whole assignment.
        work = days.Sum(d => Store.Hours(d, "Work"));
        actual = days.Sum(d => Store.Hours(d, "ActualWork"));
      }
      return new JsonObject
      {
        ["Id"] = (string)data["Id"],
        ["Start"] = (string)data["Start"],
        ["Finish"] = (string)data["Finish"],
        ["Project"] = new JsonObject { ["Id"] = (string)project["Id"], ["Name"] = (string)project["Name"] },
        ["Task"] = new JsonObject { ["Id"] = (string)task["Id"], ["Name"] = (string)task["Name"] },
        ["WorkMilliseconds"] = work * 3600000,
        ["ActualWorkMilliseconds"] = actual * 3600000,
        ["RemainingWorkMilliseconds"] = remaining * 3600000,
        ["ActualWork"] = actual.ToString(CultureInfo.InvariantCulture) + "h",
        ["RemainingWork"] = remaining.ToString(CultureInfo.InvariantCulture) + "h",
        ["ApprovalStatus"] = (int?)data["ApprovalStatus"] ?? 0
      };
    }

    private static void Call(Store store, Node node, string name, JsonArray arguments, List<Change> pending)
    {
      if (node != null && node.Kind == "StatusAssignments" && name == "Update")
      {
        // Only changes to this resource's assignments are saved, with one RecordStatus per
        // assignment, and the other changes stay queued.
        var changes = pending.Where(c => Store.Id(c.Assignment, "ResourceId") == Store.Id(node.Owner)).ToList();
        foreach (var assignment in changes.Select(c => c.Assignment).Distinct())
        {
          store.RecordStatus("Update", assignment, Save(changes.Where(c => c.Assignment == assignment).ToList(), pending), null);
        }
        return;
      }
      if (node != null && node.Kind == "StatusAssignment" && name == "SubmitStatusUpdates")
      {
        var changes = pending.Where(c => c.Assignment == node.Data).ToList();
        node.Data["ApprovalStatus"] = 1;
        store.RecordStatus("Submit", node.Data, Save(changes, pending), (string)arguments[0]);
        return;
      }
      throw new QueryException("Unknown method " + name);
    }

    /// <summary>
    /// Writes changed values into the assignment. Actual work within a period goes to its first day (the other days of the
    /// period get none) and changes the assignment's actual work by the difference; a day's work is at least its actual work.
    /// </summary>
    private static JsonObject Save(List<Change> changes, List<Change> pending)
    {
      var saved = new JsonObject();
      foreach (var change in changes)
      {
        var assignment = change.Assignment;
        switch (change.Name)
        {
          case "ActualWork":
            var hours = Store.ParseWork((string)change.Value);
            if (change.From.HasValue)
            {
              var before = Store.Days(assignment, change.From.Value, change.To.Value).Sum(d => Store.Hours(d, "ActualWork"));
              foreach (var other in Store.Days(assignment, change.From.Value, change.To.Value)) { other["ActualWork"] = 0.0; }
              var day = Store.Day(assignment, change.From.Value);
              day["ActualWork"] = hours;
              day["Work"] = Math.Max(Store.Hours(day, "Work"), hours);
              // Example: if the period's days held 2 and 3 hours and the new value is 4, the day
              // at the period's start gets 4, the rest get 0, and the assignment's total changes
              // by 4 − 5 = −1.
              assignment["ActualWork"] = Store.Hours(assignment, "ActualWork") + hours - before;
              saved["ActualWork " + Store.DateText(change.From.Value).Substring(0, 10)] = hours;
            }
            else
            {
              assignment["ActualWork"] = hours;
              saved["ActualWork"] = hours;
            }
            break;
          case "RemainingWork":
            assignment["RemainingWork"] = Store.ParseWork((string)change.Value);
            saved["RemainingWork"] = Store.Hours(assignment, "RemainingWork");
            break;
          case "Start":
          case "Finish":
            assignment[change.Name] = (string)change.Value;
            saved[change.Name] = (string)change.Value;
            break;
          default:
            throw new QueryException(change.Name + " cannot be changed.");
        }
        // Removing the saved change stops a later Update or SubmitStatusUpdates in the same
        // request from applying it again.
        pending.Remove(change);
      }
      return saved;
    }
  }
}
