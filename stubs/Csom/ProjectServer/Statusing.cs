// Stand-in for Microsoft.ProjectServer.Client (Project Server CSOM), not served by any registry: only what Garvilix.PSCoData calls.
// Changed values and the calls Update / SubmitStatusUpdates go to the server with the next ExecuteQuery; the server
// saves the changed values of a resource's assignments on Update, and of one assignment on SubmitStatusUpdates.
using System;
using Microsoft.SharePoint.Client;

namespace Microsoft.ProjectServer.Client
{
  public enum StatusAssignmentApprovalStatus
  {
    None = 0,
    UpdatePendingApproval = 1,
    UpdateApproved = 2,
    UpdateRejected = 3
  }

  /// <summary>
  /// The assignments of a resource, or of a resource within a period (<see cref="TimePhase"/>).
  /// </summary>
  public class StatusAssignmentCollection : ClientObjectCollection<StatusAssignment>
  {
    public StatusAssignmentCollection(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    /// <summary>
    /// The assignments with the work of the days from start to end (both included).
    /// </summary>
    public TimePhase GetTimePhase(DateTime start, DateTime end)
    {
      return new TimePhase(Context, ObjectPath.Method(Path, "GetTimePhase", start, end));
    }

    /// <summary>
    /// Saves the changed values of the resource's assignments.
    /// </summary>
    public void Update()
    {
      CallMethod("Update");
    }
  }

  /// <summary>
  /// The status of one assignment; within a <see cref="TimePhase"/> its work values are those of the period.
  /// </summary>
  public class StatusAssignment : ClientObject
  {
    public StatusAssignment(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public Guid Id { get { return GetValue<Guid>("Id"); } }

    public DateTime Start
    {
      get { return GetValue<DateTime>("Start"); }
      set { SetValue("Start", value); }
    }

    public DateTime Finish
    {
      get { return GetValue<DateTime>("Finish"); }
      set { SetValue("Finish", value); }
    }

    public PublishedProject Project { get { return GetChild<PublishedProject>("Project"); } }

    public StatusTask Task { get { return GetChild<StatusTask>("Task"); } }

    public TimeSpan WorkTimeSpan { get { return TimeSpan.FromMilliseconds(GetValue<double>("WorkMilliseconds")); } }

    public TimeSpan ActualWorkTimeSpan { get { return TimeSpan.FromMilliseconds(GetValue<double>("ActualWorkMilliseconds")); } }

    public TimeSpan RemainingWorkTimeSpan { get { return TimeSpan.FromMilliseconds(GetValue<double>("RemainingWorkMilliseconds")); } }

    /// <summary>
    /// Work as text with unit, e.g. "1.5h".
    /// </summary>
    public string ActualWork
    {
      get { return GetValue<string>("ActualWork"); }
      set { SetValue("ActualWork", value); }
    }

    public string RemainingWork
    {
      get { return GetValue<string>("RemainingWork"); }
      set { SetValue("RemainingWork", value); }
    }

    public StatusAssignmentApprovalStatus ApprovalStatus { get { return GetValue<StatusAssignmentApprovalStatus>("ApprovalStatus"); } }

    /// <summary>
    /// Saves the changed values of this assignment and submits them to the status manager with the comment.
    /// </summary>
    public void SubmitStatusUpdates(string comment)
    {
      CallMethod("SubmitStatusUpdates", comment);
    }
  }

  public class StatusTask : ClientObject
  {
    public StatusTask(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public Guid Id { get { return GetValue<Guid>("Id"); } }

    public string Name { get { return GetValue<string>("Name"); } }
  }

  /// <summary>
  /// A resource's assignments within a period.
  /// </summary>
  public class TimePhase : ClientObject
  {
    public TimePhase(ClientRuntimeContext context, ObjectPath objectPath) : base(context, objectPath)
    {
    }

    public StatusAssignmentCollection Assignments { get { return GetChild<StatusAssignmentCollection>("Assignments"); } }
  }
}
