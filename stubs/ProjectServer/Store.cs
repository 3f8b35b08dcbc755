// Stand-in for Project Server / Project Online: the store the handlers read and write (loaded from store.json).
// Lists: Site, Accounts (Project Online sign-in), CustomFields, Resources, Projects, Tasks, Assignments (work in hours,
// with Days: timephased work and actual work per day) and StatusUpdates, where every saved/submitted status is recorded.
// A resource's, project's or task's values named Custom_* are its custom field values (by internal name).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.Json;
using System.Text.Json.Nodes;

namespace ProjectServerStandIn
{
  public class Store
  {
    private readonly string _saveFile;
    private readonly HashSet<string> _signedIn = new HashSet<string>();

    private Store(JsonObject root, string saveFile)
    {
      Root = root;
      _saveFile = saveFile;
    }

    public JsonObject Root { get; }

    public static Store Load(string file, string saveFile)
    {
      return new Store((JsonObject)JsonNode.Parse(File.ReadAllText(file)), saveFile);
    }

    public JsonArray List(string name)
    {
      var list = Root[name] as JsonArray;
      if (list == null)
      {
        list = new JsonArray();
        Root[name] = list;
      }
      return list;
    }

    public IEnumerable<JsonObject> Items(string name)
    {
      return List(name).OfType<JsonObject>();
    }

    public JsonObject Find(string name, Guid id)
    {
      return Items(name).FirstOrDefault(x => Id(x) == id);
    }

    public static Guid Id(JsonObject item, string key = "Id")
    {
      var value = (string)item[key];
      return value == null ? Guid.Empty : Guid.Parse(value);
    }

    public static DateTime Date(JsonObject item, string key)
    {
      return DateTime.Parse((string)item[key], CultureInfo.InvariantCulture);
    }

    public static string DateText(DateTime value)
    {
      return value.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture);
    }

    public static double Hours(JsonObject item, string key)
    {
      var value = item[key];
      return value == null ? 0 : value.GetValue<double>();
    }

    /// <summary>
    /// Work text as CSOM sends it: hours with unit, decimal point or comma ("1.5h", "1,5h").
    /// </summary>
    public static double ParseWork(string text)
    {
      var number = text.Trim().TrimEnd('h', 'H').Replace(',', '.');
      return double.Parse(number, NumberStyles.Float, CultureInfo.InvariantCulture);
    }

    /// <summary>
    /// The days of an assignment from start to end (both included, by date).
    /// </summary>
    public static IEnumerable<JsonObject> Days(JsonObject assignment, DateTime start, DateTime end)
    {
      var days = assignment["Days"] as JsonArray ?? new JsonArray();
      return days.OfType<JsonObject>().Where(d => Date(d, "Date").Date >= start.Date && Date(d, "Date").Date <= end.Date);
    }

    /// <summary>
    /// The day entry of an assignment, added (without work) when the day has none.
    /// </summary>
    public static JsonObject Day(JsonObject assignment, DateTime date)
    {
      var day = Days(assignment, date, date).FirstOrDefault();
      if (day != null) { return day; }
      var days = assignment["Days"] as JsonArray;
      if (days == null)
      {
        days = new JsonArray();
        assignment["Days"] = days;
      }
      day = new JsonObject { ["Date"] = DateText(date.Date), ["Work"] = 0.0, ["ActualWork"] = 0.0 };
      days.Add(day);
      return day;
    }

    /// <summary>
    /// Records a saved or submitted status in StatusUpdates and writes the store to the save file, if one was named.
    /// </summary>
    public void RecordStatus(string action, JsonObject assignment, JsonObject changes, string comment)
    {
      List("StatusUpdates").Add(new JsonObject
      {
        ["Time"] = DateText(DateTime.Now),
        ["Action"] = action,
        ["AssignmentId"] = (string)assignment["Id"],
        ["ResourceId"] = (string)assignment["ResourceId"],
        ["Changes"] = changes,
        ["Comment"] = comment
      });
      if (_saveFile != null)
      {
        File.WriteAllText(_saveFile, Root.ToJsonString(new JsonSerializerOptions { WriteIndented = true }));
      }
    }

    /// <summary>
    /// Checks a Project Online account; gives the cookie value the server accepts from then on, or null.
    /// </summary>
    public string SignIn(string user, string password)
    {
      var known = Items("Accounts").Any(a => string.Equals((string)a["User"], user, StringComparison.OrdinalIgnoreCase) && (string)a["Password"] == password);
      if (!known) { return null; }
      var cookie = Guid.NewGuid().ToString("N");
      _signedIn.Add(cookie);
      return cookie;
    }

    public bool IsSignedIn(string cookie)
    {
      return _signedIn.Contains(cookie);
    }
  }
}
