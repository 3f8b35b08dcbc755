// Stand-in for Project Server: the PSI Statusing operations (My Tasks of the PjAuth user): read the assignments with their
// tasks and task custom fields, read the timephased work per day, save changes given as ChangeList XML and submit them.
// Work goes out in PSI units (minutes * 1000; the store keeps hours); saves and submits are recorded in StatusUpdates.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Text.Json.Nodes;
using System.Xml.Linq;

namespace ProjectServerStandIn
{
  public partial class PsiHandler
  {
    /// <summary>PSI work per hour (work is counted in thousandths of a minute).</summary>
    private const double WorkPerHour = 60000;

    /// <summary>ChangeList PIDs: actual work, remaining work, update needed.</summary>
    private const int PidActualWork = 251658250;
    private const int PidRemainingWork = 251658248;
    private const int PidUpdateNeeded = 251658362;

    private static readonly PsiDataSet StatusingDataSet = new PsiDataSet("StatusingDataSet")
      .Table("Assignments", "ASSN_UID", "ASSN_UID:Guid", "PROJ_UID:Guid", "PROJ_NAME:String", "PROJ_TYPE:Int32", "TASK_UID:Guid", "TASK_NAME:String",
        "RES_UID:Guid", "WRES_UID_MANAGER:Guid", "ASSN_WORK:Decimal", "ASSN_ACT_WORK:Decimal", "ASSN_REM_WORK:Decimal", "ASSN_START_DATE:DateTime",
        "ASSN_FINISH_DATE:DateTime", "ASSN_TASK_MANAGEMENT_FLAGS:Int32", "WASSN_SEND_UPDATE_NEEDED:Boolean", "WASSN_ACTUALS_PENDING:Byte",
        "WASSN_DELETED_IN_PROJ:Boolean", "WASSN_LOCKDOWN_BY_MANAGER:Boolean")
      .Table("Tasks", "PROJ_UID,TASK_UID", "PROJ_UID:Guid", "TASK_UID:Guid", "TASK_NAME:String", "TASK_RTF_NOTES:Byte[]", "TASK_IS_SUMMARY:Boolean",
        "TASK_IS_SUBPROJ:Boolean", "TASK_IS_MILESTONE:Boolean", "TASK_IS_ROLLUP_ASSN:Boolean", "TASK_PUBLISHED_UID:Guid", "TASK_IS_MARKED:Boolean")
      .Table("TaskCustomFields", "CUSTOM_FIELD_UID", "CUSTOM_FIELD_UID:Guid", "PROJ_UID:Guid", "TASK_UID:Guid", "MD_PROP_UID:Guid", "TEXT_VALUE:String",
        "CODE_VALUE:Guid", "NUM_VALUE:Decimal", "FLAG_VALUE:Boolean")
      // The other tables of the Statusing DataSet are sent empty (016 merges each of them).
      .Table("Projects", "PROJ_UID", "PROJ_UID:Guid")
      .Table("Resources", "RES_UID", "RES_UID:Guid")
      .Table("Calendars", "CAL_UID", "CAL_UID:Guid")
      .Table("LocalBaseCalendars", "PROJ_UID,CAL_UID", "PROJ_UID:Guid", "CAL_UID:Guid")
      .Table("AssnCustomFields", "CUSTOM_FIELD_UID", "CUSTOM_FIELD_UID:Guid")
      .Table("ResourceCustomFields", "CUSTOM_FIELD_UID", "CUSTOM_FIELD_UID:Guid")
      .Table("LocalCustomFieldMetadata", "PROJ_UID,MD_PROP_UID", "PROJ_UID:Guid", "MD_PROP_UID:Guid")
      .Table("EnterpriseCustomFieldMetadata", "MD_PROP_UID", "MD_PROP_UID:Guid")
      .Table("LocalLookupTableFullValues", null, "MD_PROP_UID:Guid")
      .Table("EnterpriseLookupTableFullValues", null, "MD_PROP_UID:Guid")
      .Table("GroupedFieldAccessInfo", "PROJ_UID,WFIELD_GROUP", "PROJ_UID:Guid", "WFIELD_GROUP:Int32")
      .Table("EnterpriseCustomFieldAccessInfo", "PROJ_UID,MD_PROP_UID", "PROJ_UID:Guid", "MD_PROP_UID:Guid");

    private static readonly PsiDataSet TimephasedDataSet = new PsiDataSet("StatusingTimephasedActualsDataSet")
      .Table("AssignmentTimephasedData", null, "AssignmentUID:Guid", "TimeByDay:DateTime", "ProjectUID:Guid", "ResourceUID:Guid", "TaskUID:Guid",
        "AssignmentWork:Decimal", "AssignmentOvertimeWork:Decimal", "AssignmentActualWork:Decimal", "AssignmentActualOvertimeWork:Decimal");

    /// <summary>
    /// The user's assignments (all, or the one asked for) that overlap mindate..maxdate, with their tasks and task custom fields.
    /// </summary>
    private XElement ReadStatus(Store store, JsonObject user, Guid assnid, DateTime mindate, DateTime maxdate)
    {
      var data = StatusingDataSet.Create();
      var assignments = store.Items("Assignments")
        .Where(a => Store.Id(a, "ResourceId") == Store.Id(user) && (assnid == Guid.Empty || Store.Id(a) == assnid))
        .Where(a => Store.Date(a, "Start") <= maxdate && Store.Date(a, "Finish") >= mindate);
      foreach (var assignment in assignments)
      {
        var project = store.Find("Projects", Store.Id(assignment, "ProjectId"));
        var task = store.Find("Tasks", Store.Id(assignment, "TaskId"));
        var actual = Store.Hours(assignment, "ActualWork");
        var remaining = Store.Hours(assignment, "RemainingWork");
        data.Tables["Assignments"].Rows.Add(Store.Id(assignment), Store.Id(project), (string)project["Name"], 0, Store.Id(task), (string)task["Name"],
          Store.Id(user), Store.Id(project, "ManagerId"), Work(actual + remaining), Work(actual), Work(remaining),
          Store.Date(assignment, "Start"), Store.Date(assignment, "Finish"), 0, (bool?)assignment["UpdateNeeded"] ?? false,
          (byte)((bool?)assignment["ActualsPending"] == true ? 1 : 0), false, false);
        if (data.Tables["Tasks"].Rows.Find(new object[] { Store.Id(project), Store.Id(task) }) == null)
        {
          AddTask(store, data, task);
        }
      }
      return PsiDataSet.ToXml(data);
    }

    /// <summary>
    /// A task row (notes as RTF) and a TaskCustomFields row per custom field value of the task: text as TEXT_VALUE, a lookup
    /// entry as CODE_VALUE (the entry's id).
    /// </summary>
    private static void AddTask(Store store, System.Data.DataSet data, JsonObject task)
    {
      var notes = (string)task["Notes"];
      data.Tables["Tasks"].Rows.Add(Store.Id(task, "ProjectId"), Store.Id(task), (string)task["Name"],
        notes == null ? null : Encoding.ASCII.GetBytes(@"{\rtf1\ansi\deff0 " + notes.Replace(@"\", @"\\").Replace("{", @"\{").Replace("}", @"\}") + "}"),
        false, false, false, false, Store.Id(task), false);
      foreach (var field in store.Items("CustomFields"))
      {
        var value = task[(string)field["InternalName"]];
        if (value == null) { continue; }
        object text = DBNull.Value, code = DBNull.Value;
        if (value is JsonArray entries)
        {
          var entry = field["LookupEntries"].AsArray().OfType<JsonObject>().First(e => (string)e["InternalName"] == (string)entries[0]);
          code = Store.Id(entry);
        }
        else
        {
          text = (string)value;
        }
        data.Tables["TaskCustomFields"].Rows.Add(Combine(Store.Id(task), Store.Id(field)), Store.Id(task, "ProjectId"), Store.Id(task), Store.Id(field),
          text, code, DBNull.Value, DBNull.Value);
      }
    }

    /// <summary>A stable id made of two ids.</summary>
    private static Guid Combine(Guid first, Guid second)
    {
      return new Guid(MD5.HashData(first.ToByteArray().Concat(second.ToByteArray()).ToArray()));
    }

    private static decimal Work(double hours)
    {
      return (decimal)Math.Round(hours * WorkPerHour);
    }

    /// <summary>
    /// The work and actual work of each day of the user's assignment from start to end (end excluded); another user's or an
    /// unknown assignment is denied.
    /// </summary>
    private XElement ReadStatusTimephasedData(Store store, JsonObject user, Guid assnid, DateTime start, DateTime end)
    {
      var assignment = OwnAssignment(store, user, assnid);
      var data = TimephasedDataSet.Create();
      var days = ((assignment["Days"] as JsonArray) ?? new JsonArray()).OfType<JsonObject>()
        .Where(d => Store.Date(d, "Date") >= start.Date && Store.Date(d, "Date") < end)
        .OrderBy(d => Store.Date(d, "Date"));
      foreach (var day in days)
      {
        data.Tables["AssignmentTimephasedData"].Rows.Add(assnid, Store.Date(day, "Date").Date, Store.Id(assignment, "ProjectId"), Store.Id(user),
          Store.Id(assignment, "TaskId"), Work(Store.Hours(day, "Work")), 0m, Work(Store.Hours(day, "ActualWork")), 0m);
      }
      return PsiDataSet.ToXml(data);
    }

    private static JsonObject OwnAssignment(Store store, JsonObject user, Guid assnid)
    {
      var assignment = store.Find("Assignments", assnid);
      if (assignment == null || Store.Id(assignment, "ResourceId") != Store.Id(user))
      {
        throw new PsiException(GeneralSecurityAccessDenied, "GeneralSecurityAccessDenied", "Assignment " + assnid + " is not one of the user's.");
      }
      return assignment;
    }

    /// <summary>
    /// Saves a ChangeList (&lt;Changes&gt;&lt;Proj ID&gt;&lt;Assn ID&gt;&lt;Change PID&gt; or &lt;PeriodChange PID Start End&gt;):
    /// actual work of the whole assignment or of the day Start, remaining work, update needed. Each assignment's changes are
    /// recorded as one "Update".
    /// </summary>
    private void UpdateStatus(Store store, JsonObject user, string changexml)
    {
      foreach (var assn in XElement.Parse(changexml).Elements("Proj").Elements("Assn"))
      {
        var assignment = OwnAssignment(store, user, Guid.Parse((string)assn.Attribute("ID")));
        var saved = new JsonObject();
        foreach (var change in assn.Elements())
        {
          var pid = int.Parse((string)change.Attribute("PID"), CultureInfo.InvariantCulture);
          var isPeriod = change.Name.LocalName == "PeriodChange";
          switch (pid)
          {
            case PidActualWork:
              var hours = double.Parse(change.Value, CultureInfo.InvariantCulture) / WorkPerHour;
              if (isPeriod)
              {
                var date = DateTime.Parse((string)change.Attribute("Start"), CultureInfo.InvariantCulture);
                var day = Store.Day(assignment, date);
                assignment["ActualWork"] = Store.Hours(assignment, "ActualWork") + hours - Store.Hours(day, "ActualWork");
                day["ActualWork"] = hours;
                day["Work"] = Math.Max(Store.Hours(day, "Work"), hours);
                saved["ActualWork " + Store.DateText(date).Substring(0, 10)] = hours;
              }
              else
              {
                assignment["ActualWork"] = hours;
                saved["ActualWork"] = hours;
              }
              break;
            case PidRemainingWork:
              assignment["RemainingWork"] = double.Parse(change.Value, CultureInfo.InvariantCulture) / WorkPerHour;
              saved["RemainingWork"] = Store.Hours(assignment, "RemainingWork");
              break;
            case PidUpdateNeeded:
              assignment["UpdateNeeded"] = bool.Parse(change.Value);
              saved["UpdateNeeded"] = bool.Parse(change.Value);
              break;
            default:
              throw new PsiException(GeneralItemDoesNotExist, "StatusingInvalidChangeListXml", "The stand-in cannot change PID " + pid);
          }
        }
        assignment["ActualsPending"] = true;
        store.RecordStatus("Update", assignment, saved, null);
      }
    }

    /// <summary>
    /// Submits the saved changes of the user's assignments (those named, or without names all with saved changes) to the
    /// status manager; each is recorded as "Submit".
    /// </summary>
    private void SubmitStatus(Store store, JsonObject user, Guid[] updateGuids, string comment)
    {
      var assignments = updateGuids.Length > 0
        ? updateGuids.Select(id => OwnAssignment(store, user, id)).ToList()
        : store.Items("Assignments").Where(a => Store.Id(a, "ResourceId") == Store.Id(user) && (bool?)a["ActualsPending"] == true).ToList();
      foreach (var assignment in assignments)
      {
        assignment["ActualsPending"] = false;
        assignment["ApprovalStatus"] = 1;
        store.RecordStatus("Submit", assignment, null, comment);
      }
    }
  }
}
