/*
 * Adapts an IPrCService data source to the IPSC interface. It reads resources, projects, tasks,
 * assignments, timephased work and pending status updates, and turns them into abo rows and
 * web-work rows. It also writes edits made to appointments or tasks back as Statusing records.
 * Init must run first, because it sets the trace log, the settings row, the service and the helper
 * that every other member uses. Reads go AssignmentsRead, then AssignmentReadTD for each abo;
 * writes go AssignmentUpdateWithTD or AssignmentUpdate, which check the linked entities, build or
 * refresh status updates and submit them. Transaction calls and Dispose are passed through to the
 * service.
 */
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Data;
using System.Linq;
using System.Xml.Linq;
using System.Xml.XPath;
using Garvilix.DBModelFramework;
using OutlookType = Garvilix.Server.ItemType;
using UpdateStatus = Garvilix.Server.PSC.StatusUpdateStatus;

namespace Garvilix.Server.PSC
{
    /// <summary>
    /// Every field stays null until Init runs, so any member that touches the service, settings or
    /// helper needs Init to have been called first.
    /// </summary>
    public class PrC : IPSC, IDisposable
    {
        /// <summary>
        /// Assigned in Init from the caller's reference. It gets verbose messages when an update is
        /// skipped, an information line for each status update built, and warnings when a lookup
        /// fails.
        /// </summary>
        private ITraceLog _traceLog;
        /// <summary>
        /// Created by PrCServiceFactory in Init. All data reads, status-update submits and
        /// transaction calls go through this service, and Dispose disposes it.
        /// </summary>
        private IPrCService _prcService;
        /// <summary>
        /// Configuration row read throughout: WriteBack, the absence-task options, BodyLayoutFor
        /// and PwaUrl all come from here.
        /// </summary>
        private ConfigData.ConfigRow _serverSettings;
        /// <summary>
        /// Built from the same configuration row in Init. Used to derive logon names and to add or
        /// strip account prefixes.
        /// </summary>
        private PrCHelper _prcHelper;

        #region AssignmentReadTD

        /// <summary>
        /// Builds one work row per day for appointment sync. Timephased values are in plain units
        /// and are multiplied by 1000 here, while status-update values are already stored
        /// multiplied and are copied as they are. A status update on a date that already has a row
        /// overwrites that row's value, so pending edits win over the stored timephased data.
        /// </summary>
        private datasetWebWork AssignmentReadTDForAppSync(datasetAbos.AbosRow abo, WorkType tdWorkType, IEnumerable<AssignmentTDs> assnTd)
        {
            // Both thresholds stand for one unit: timephased values are compared before scaling
            // (1), and status values after scaling (1000 = 1 × 1000).
            const int scheduledWorkMinValue = 1;
            const int actualWorkMinValue = 1000;

            var datasetWebWork = new datasetWebWork();

            // Ordering by date keeps the rows chronological. A null work value makes the lifted
            // comparison below false, so that entry is skipped before its date is read.
            foreach (var td in assnTd.OrderBy(x => x.AssignmentTDDate))
            {
                if (td.AssignmentTDWorkValue >= scheduledWorkMinValue)
                {
                    datasetWebWork.MSP_WEB_WORKRow row = datasetWebWork.MSP_WEB_WORK.NewMSP_WEB_WORKRow();
                    // The -1 and 0 values fill id and status columns this method has no data for.
                    // The status-update branch and the task-sync row set the same values.
                    row.WRES_ID = -1;
                    row.WASSN_ID = -1;
                    row.WWORK_START = td.AssignmentTDDate.Value;
                    row.WWORK_FINISH = td.AssignmentTDDate.Value;
                    row.WWORK_TYPE = -1;
                    // Example: a timephased value of 7.5 becomes 7500.
                    row.WWORK_VALUE = td.AssignmentTDWorkValue.Value * 1000;
                    row.WWORK_UPDATE_STATUS = -1;
                    row.WWORK_READONLY = 0;
                    row.RESERVED_DATA1 = -1;
                    row.WWORK_APPROVAL_STATUS = -1;
                    datasetWebWork.MSP_WEB_WORK.AddMSP_WEB_WORKRow(row);
                }

            }

            // Pending status updates are merged only when write-back is on or when the project
            // name matches the absence filter.
            if (_serverSettings.WriteBack || IsAbsenceTask(abo.ProjectName))
            {
                // Updates are processed oldest first, so when two updates fall on the same date
                // the later one is the value left in the row.
                var statusUpdates = _prcService.GetStatusUpdatesForAssignment(abo.AssnGUID).OrderBy(x => x.TdDate);

                foreach (var statusUpdate in statusUpdates)
                {
                    // A value of zero passes, so an update can clear a day. Values from 1 to 999
                    // are skipped, and so are negative values. A null value fails both tests, so
                    // the .Value reads below never see null.
                    if (statusUpdate.WorkValue == default(decimal) || statusUpdate.WorkValue >= actualWorkMinValue)
                    {
                        DateTime currentTdDate = statusUpdate.TdDate.Date;
                        // Dates are matched on the calendar day only, so a time-of-day part in
                        // either value does not stop a match.
                        bool exists = datasetWebWork.MSP_WEB_WORK.Where(x => x.WWORK_START.Date == currentTdDate).Any();

                        if (exists)
                        {
                            // Only the first row for that day changes; the Any check above makes
                            // this non-null.
                            datasetWebWork.MSP_WEB_WORKRow todayRow = datasetWebWork.MSP_WEB_WORK.Where(x => x.WWORK_START.Date == currentTdDate).FirstOrDefault();
                            todayRow.WWORK_VALUE = statusUpdate.WorkValue.Value;
                        }
                        else
                        {
                            datasetWebWork.MSP_WEB_WORKRow row = datasetWebWork.MSP_WEB_WORK.NewMSP_WEB_WORKRow();
                            row.WRES_ID = -1;
                            row.WASSN_ID = -1;
                            row.WWORK_START = statusUpdate.TdDate;
                            row.WWORK_FINISH = statusUpdate.TdDate;
                            row.WWORK_TYPE = -1;
                            // Taken without scaling, because status values are already stored in
                            // thousandths.
                            row.WWORK_VALUE = statusUpdate.WorkValue.Value;
                            row.WWORK_UPDATE_STATUS = -1;
                            row.WWORK_READONLY = 0;
                            row.RESERVED_DATA1 = -1;
                            row.WWORK_APPROVAL_STATUS = -1;
                            datasetWebWork.MSP_WEB_WORK.AddMSP_WEB_WORKRow(row);
                        }
                    }
                }
            }

            return datasetWebWork;
        }

        /// <summary>
        /// Builds a single work row spanning the whole assignment for task sync. With no timephased
        /// rows the span falls back to the abo's start and end dates. The sum, min and max below
        /// throw when a row has a null value or date.
        /// </summary>
        private datasetWebWork AssignmentReadTDForTaskSync(datasetAbos.AbosRow abo, WorkType tdWorkType, IEnumerable<AssignmentTDs> assnTd)
        {
            var datasetWebWork = new datasetWebWork();

            // Example: timephased values 2, 3 and 3 give a total of 8, which is stored below as
            // 8000.
            decimal totalTdWork = assnTd.Sum(x => x.AssignmentTDWorkValue.Value);
            DateTime currentTaskStart = assnTd.Select(x => x.AssignmentTDDate.Value).DefaultIfEmpty(abo.StartDate).Min();
            DateTime currentTaskFinish = assnTd.Select(x => x.AssignmentTDDate.Value).DefaultIfEmpty(abo.EndDate).Max();

            datasetWebWork.MSP_WEB_WORKRow newWorkRow = datasetWebWork.MSP_WEB_WORK.NewMSP_WEB_WORKRow();
            newWorkRow.WRES_ID = -1;
            newWorkRow.WASSN_ID = -1;
            newWorkRow.WWORK_START = currentTaskStart;
            newWorkRow.WWORK_FINISH = currentTaskFinish;
            newWorkRow.WWORK_TYPE = -1;
            newWorkRow.WWORK_VALUE = totalTdWork * 1000;
            newWorkRow.WWORK_UPDATE_STATUS = -1;
            newWorkRow.WWORK_READONLY = 0;
            newWorkRow.RESERVED_DATA1 = -1;
            newWorkRow.WWORK_APPROVAL_STATUS = -1;
            datasetWebWork.MSP_WEB_WORK.AddMSP_WEB_WORKRow(newWorkRow);

            // Same gate as in appointment sync: write-back or an absence-project name.
            if (_serverSettings.WriteBack || IsAbsenceTask(abo.ProjectName))
            {
                decimal workSum = totalTdWork;
                var statusUpdates = _prcService.GetStatusUpdatesForAssignment(abo.AssnGUID);
                // Merging happens only for exactly two pending updates, which matches the
                // actual-plus-remaining pair that AssignmentUpdate submits. With no updates, or
                // three or more, the row built from timephased data stays as it is.
                if (statusUpdates.Count() == 2)
                {
                    // The scaled values are divided back to plain units so they can be compared
                    // with the timephased total. Example: 3000 + 5000 gives 8.
                    workSum = statusUpdates.Sum(x => x.WorkValue.Value) / 1000;
                    if (workSum == totalTdWork)
                    {
                        // Both updates of the pair carry the same AppStart and AppEnd, so reading
                        // them from the first update is enough.
                        DateTime newStart = statusUpdates.First().AppStart.Value;
                        DateTime newFinish = statusUpdates.First().AppEnd.Value;

                        // Dates are compared by day only. When they differ, the abo's dates are
                        // also moved, so the caller sees the new span in both places.
                        if (datasetWebWork.MSP_WEB_WORK.First().WWORK_START.Date != newStart.Date || datasetWebWork.MSP_WEB_WORK.First().WWORK_FINISH.Date != newFinish.Date)
                        {
                            datasetWebWork.MSP_WEB_WORK.First().WWORK_START = newStart;
                            datasetWebWork.MSP_WEB_WORK.First().WWORK_FINISH = newFinish;
                            abo.StartDate = newStart;
                            abo.EndDate = newFinish;
                        }

                    }
                    else
                    {
                        // Work has changed: the row takes the pending total, for example 3000 +
                        // 6000 gives 9, stored as 9000. The span is reset to the abo's own dates.
                        decimal newValue = workSum * 1000;
                        datasetWebWork.MSP_WEB_WORK.First().WWORK_VALUE = newValue;
                        datasetWebWork.MSP_WEB_WORK.First().WWORK_START = abo.StartDate;
                        datasetWebWork.MSP_WEB_WORK.First().WWORK_FINISH = abo.EndDate;
                    }

                }
                else if (statusUpdates.Count() == 1)
                {
                    var statusUpdate = statusUpdates.First();
                    // A single pending actual update is only logged. A single remaining-work
                    // update is dropped with no log entry. IsActual must not be null here.
                    if (statusUpdate.IsActual.Value)
                    {
                        _traceLog.Verbose($"Task '{abo.TaskName}': Pending actual work status update without remaining work update. Status update will be ignored.");
                    }

                }
            }

            return datasetWebWork;
        }

        /// <summary>
        /// Timephased data is fetched once. The user's Outlook type then picks the layout:
        /// Appointment gives one row per day, and every other type gives one summary row.
        /// </summary>
        datasetWebWork IPSC.AssignmentReadTD(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow abo, WorkType tdWorkType)
        {
            IEnumerable<AssignmentTDs> assnTd = _prcService.GetAssignmentTDsForAssignmentGuid(abo.AssnGUID);

            if (userSettings.CreateTaskAsOutlookType == (int)OutlookType.Appointment)
            {
                return AssignmentReadTDForAppSync(abo, tdWorkType, assnTd);
            }
            else
            {
                return AssignmentReadTDForTaskSync(abo, tdWorkType, assnTd);
            }
        }

        #endregion

        #region AssignmentsRead

        /// <summary>
        /// The user's resources are loaded first. Assignments, status updates and tasks are then
        /// loaded in one batch for all those resource GUIDs and split per resource in memory. A
        /// non-blank filter is applied last as a DataTable.Select expression.
        /// </summary>
        public datasetAbos AssignmentsRead(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, string filter)
        {
            datasetAbos datasetAbos = new datasetAbos();

            // Runs before the resource lookup that is keyed by user.UserGUID.
            _prcService.UpdateUserGuidForCurrentUserResource(user);

            IEnumerable<Resources> resources = _prcService.GetResources(user.UserGUID);
            IEnumerable<DBModelFramework.Projects> projects = _prcService.GetProjects(user.UserGUID);

            IEnumerable<Assignments> assignments = _prcService.GetAssignmentsByResources(resources.Select(x => x.ResourceGUID).AsEnumerable());
            IEnumerable<Statusing> statusUpdates = _prcService.GetStatusUpdatesByResources(resources.Select(x => x.ResourceGUID).AsEnumerable());
            IEnumerable<Tasks> tasks = _prcService.GetTasksByResources(resources.Select(x => x.ResourceGUID).AsEnumerable());

            // Pending status updates change the work figures only for users who sync as Outlook
            // tasks and only when write-back is enabled; appointment users always get the stored
            // values.
            bool isWriteBackEnabled = userSettings.CreateTaskAsOutlookType == (int)OutlookType.Task && _serverSettings.WriteBack;

            foreach (Resources resource in resources)
            {
                // The resource's project is matched by ProjectGUID.
                DBModelFramework.Projects projectOfCurrentResource = projects.Where(x => x.ProjectGUID == resource.ProjectGUID).FirstOrDefault();

                IEnumerable<Assignments> assignmentsOfCurrentResource = assignments.Where(assignment => assignment.ResourceGUID == resource.ResourceGUID);
                // A task whose published flag is null is treated as published.
                IEnumerable<Tasks> tasksOfCurrentProject = tasks.Where(task => task.ProjectGUID == resource.ProjectGUID && (task.TaskIsPublished == true || task.TaskIsPublished == null));

                if (tasksOfCurrentProject.Any())
                {
                    // Keeps only assignments whose task is among the published tasks of the
                    // resource's project.
                    IEnumerable<Assignments> validAssignmentsOfCurrentResource = assignmentsOfCurrentResource.Where(x => tasksOfCurrentProject.Any(t => t.TaskGUID == x.TaskGUID));

                    foreach (Assignments assignment in validAssignmentsOfCurrentResource)
                    {
                        // First cannot fail here, because the filter above guarantees a matching
                        // task.
                        Tasks currentTask = tasksOfCurrentProject.Where(x => x.TaskGUID == assignment.TaskGUID).First();

                        // Both work values must be non-null, or reading .Value throws.
                        decimal assnWork = assignment.AssignmentWork.Value;
                        decimal assnActualWork = assignment.AssignmentActualWork.Value;

                        #region Check Status Updates

                        if (isWriteBackEnabled)
                        {
                            IEnumerable<Statusing> statusUpdatesOfCurrentAssignment = statusUpdates.Where(x => x.AssignmentGuid == assignment.AssignmentGUID);
                            if (statusUpdatesOfCurrentAssignment.Any())
                            {
                                // When several pending updates exist for one assignment, only the
                                // first actual one and the first scheduled one are used.
                                Statusing actualStatusUpdate = statusUpdatesOfCurrentAssignment.Where(x => x.IsActual.Value).FirstOrDefault();
                                Statusing scheduledStatusUpdate = statusUpdatesOfCurrentAssignment.Where(x => !x.IsActual.Value).FirstOrDefault();

                                if (actualStatusUpdate != null)
                                {
                                    // Pending values are in thousandths. Example: 6000 becomes 6.
                                    assnActualWork = actualStatusUpdate.WorkValue.Value / 1000;
                                }

                                if (scheduledStatusUpdate != null)
                                {
                                    // Scheduled work is remaining work added on top of actual
                                    // work, and it uses the actual value that may have just been
                                    // replaced above. Example: actual 6 and a scheduled 2000 give
                                    // total work 8.
                                    assnWork = assnActualWork + scheduledStatusUpdate.WorkValue.Value / 1000;
                                }
                            }
                        }

                        #endregion

                        //If task was found in table Task, it should be valid
                        datasetAbos.AbosRow row = datasetAbos.Abos.NewAbosRow();
                        // Fills the new row before it is added, so the table never holds a partly
                        // set row.
                        AssignAboValues(resource, projectOfCurrentResource, assignment, currentTask, assnWork, assnActualWork, row);
                        datasetAbos.Abos.AddAbosRow(row);
                        _traceLog.Information("AboStartDate: " + row.StartDate.ToString());
                    }
                }
            }

            // Null or whitespace means no filter. Otherwise only the matching rows are copied into
            // a fresh dataset, and that dataset replaces the full one.
            if (!string.IsNullOrWhiteSpace(filter))
            {
                DataRow[] foundRows = datasetAbos.Abos.Select(filter);
                var localDatasetAbos = new datasetAbos();

                foreach (DataRow dataRow in foundRows)
                {
                    localDatasetAbos.Abos.ImportRow(dataRow);
                }

                datasetAbos = localDatasetAbos;
            }
            return datasetAbos;
        }

        /// <summary>
        /// Fills an abo row from the resource, project, assignment and task. A fresh AboGUID is
        /// made on every call, so reading the same assignment twice gives two different AboGUIDs.
        /// Integer id columns get -1, and text columns with no source get empty strings.
        /// </summary>
        private void AssignAboValues(Resources currentResource, DBModelFramework.Projects projectOfCurrentResource, Assignments assignment, Tasks currentTask, decimal assnWork, decimal assnActualWork, datasetAbos.AbosRow aboRow)
        {
            aboRow.AboGUID = Guid.NewGuid();
            aboRow.UserGUID = currentResource.UserGUID.Value;
            aboRow.ProjGUID = currentResource.ProjectGUID;
            aboRow.PROJ_ID = -1;
            aboRow.WProjId = -1;
            aboRow.ASSN_UID = -1;
            aboRow.AssnGUID = assignment.AssignmentGUID;
            aboRow.TASK_UID = -1;
            aboRow.TaskGUID = assignment.TaskGUID;
            aboRow.RES_EUID = -1;
            aboRow.ResGUID = currentResource.ResourceGUID;
            aboRow.TaskName = currentTask.TaskName;
            aboRow.ProjectName = projectOfCurrentResource.ProjectName;
            aboRow.ResourceName = currentResource.ResourceName;
            aboRow.StartDate = assignment.AssignmentStartDate.Value;
            aboRow.EndDate = assignment.AssignmentFinishDate.Value;
            aboRow.SubscribedOn = DateTime.Now;
            aboRow.AutoLinkUserGuid = new Guid();
            aboRow.ManualUnlinked = 0;
            aboRow.WassnId = -1;
            aboRow.ASSN_WORK = assnWork;
            aboRow.ASSN_ACT_WORK = assnActualWork;
            aboRow.IsMyTask = true;
            aboRow.TaskNotes = currentTask.TaskNotes;
            aboRow.UpdateNeeded = false;
            aboRow.Status = "";
            // GetCustomFieldFromXMLStructureByName returns an empty string when the field or the
            // XML is missing.
            aboRow.StatusManager = GetCustomFieldFromXMLStructureByName(assignment.AssignmentCustomFields, "StatusManager");

            // The e-mail is looked up only when a resource with that exact name has both a Windows
            // account and an e-mail address; otherwise it stays empty.
            if (IsResourceInResources(aboRow.StatusManager))
            {
                aboRow.StatusManagerEMailAddress = GetStatusManagerEmail(aboRow.StatusManager);
            }
            else
            {
                aboRow.StatusManagerEMailAddress = string.Empty;
            }

            aboRow.CustomFields = assignment.AssignmentCustomFields;
            // Which custom field becomes the location depends on BodyLayoutFor.
            aboRow.Location = GetAboLocation(assignment, currentTask);
            aboRow.FaktId = "";
            aboRow.FaktStatus = "";
            aboRow.IgnoreUpdate = false;
            aboRow.TimeZone = "";
            aboRow.Requestor = "";
            aboRow.Creator = "Garvilix.PrC";
            aboRow.ModifiedBy = "";
            aboRow.Department = "";
            aboRow.CalendarEntryID = -1;
            aboRow.RoomID = "";

            // For this layout the Fakt fields are also filled. The status manager is read again
            // and its e-mail is looked up without the check above, so a name with no matching
            // resource still ends up with an empty address.
            if (_serverSettings.BodyLayoutFor == "Jalvenix")
            {
                aboRow.FaktId = GetCustomFieldFromXMLStructureByName(assignment.AssignmentCustomFields, "FaktId");
                aboRow.FaktStatus = GetCustomFieldFromXMLStructureByName(assignment.AssignmentCustomFields, "FaktStatus");
                aboRow.StatusManager = GetCustomFieldFromXMLStructureByName(assignment.AssignmentCustomFields, "StatusManager");
                aboRow.StatusManagerEMailAddress = GetStatusManagerEmail(aboRow.StatusManager);
            }
        }

        /// <summary>
        /// Loads every resource and returns true when at least one has exactly this name
        /// (case-sensitive comparison) and also has a non-blank Windows account and e-mail address.
        /// </summary>
        public bool IsResourceInResources(string resource)
        {
            return _prcService.GetResources().Where(e => e.ResourceName == resource && !string.IsNullOrWhiteSpace(e.ResourceWindowsAccount) && !string.IsNullOrWhiteSpace(e.ResourceEmailAddress)).Distinct().Count() >= 1;
        }

        #endregion

        public string GetPwaUrl()
        {
            return _serverSettings.PwaUrl;

        }

        /// <summary>
        /// Must run before any other member. The trace log is stored and passed by reference to the
        /// service factory, and the helper is built from the same configuration row.
        /// </summary>
        public void Init(ref ITraceLog _traceLog, ConfigData.ConfigRow conf, bool connectToServer)
        {
            this._traceLog = _traceLog;

            _serverSettings = conf;

            _prcService = new PrCServiceFactory().GetPrCService(ref _traceLog, _serverSettings);


            _prcHelper = new PrCHelper(conf);
        }

        /// <summary>
        /// True when the abo's resource name equals the user's name, ignoring case under the
        /// current culture, or when the abo has the same UserGUID and is flagged IsMyTask. The user
        /// lookup must return a value, because its properties are read right away.
        /// </summary>
        public bool IsMyWebAssignment(string winAccount, datasetAbos.AbosRow rowAbo)
        {
            bool result = true;
            var user = _prcService.GetGarvilixUser(winAccount);

            if (string.Equals(rowAbo.ResourceName, user.Username, StringComparison.CurrentCultureIgnoreCase))
            {
                result = true;
            }
            else if (rowAbo.UserGUID == user.UserGUID && rowAbo.IsMyTask)
            {
                result = true;
            }
            else
            {
                result = false;
            }

            return result;
        }

        /// <summary>
        /// Returns true only when AbsenceTaskSendOnly is set and the name contains the filter text,
        /// ignoring case. Example: a filter of "Absence" matches "Team absence plan".
        /// </summary>
        private bool IsAbsenceTask(string name)
        {
            if (_serverSettings.AbsenceTaskSendOnly && name.ToLower().Contains(_serverSettings.AbsenceFilterProjNameLike.ToLower()))
            {
                return true;
            }
            return false;
        }

        /// <summary>
        /// Returns true without contacting the service.
        /// </summary>
        public bool ServerAvailable()
        {
            return true;
        }

        /// <summary>
        /// Builds one user row per distinct e-mail address, taken from resources that have both a
        /// Windows account and an e-mail address; the first resource in each e-mail group wins.
        /// Each call makes new user GUIDs.
        /// </summary>
        public datasetUsers UsersRead()
        {
            datasetUsers dsUsers = new datasetUsers();

            var resources = _prcService.GetResources().Where(x => !string.IsNullOrWhiteSpace(x.ResourceWindowsAccount) && !string.IsNullOrWhiteSpace(x.ResourceEmailAddress));

            var distinctResources = resources.GroupBy(resource => resource.ResourceEmailAddress).Select(g => g.First());

            foreach (var r in distinctResources)
            {
                var drUser = dsUsers.Users.NewUsersRow();

                drUser.UserGUID = Guid.NewGuid();
                drUser.WindowsAccount = _prcHelper.DetermineWindowsLogonNameForResource(r);
                drUser.RESUID = -1;
                // A name of up to 50 characters is kept whole. A longer one, for example 60
                // characters, is cut to its first 49.
                if (r.ResourceName.Length <= 50)
                {
                    drUser.Username = r.ResourceName;
                }
                else
                {
                    drUser.Username = r.ResourceName.Substring(0, 49);
                }
                dsUsers.Users.AddUsersRow(drUser);
            }

            return dsUsers;
        }

        public string GetEMailAddress(string windowsAccount)
        {
            return _prcService.GetEMailAddress(windowsAccount);
        }

        #region Not Implemented

        public DataSet WebAssignmentReadAsTaskInfoByWassnId(int wassnId)
        {
            throw new NotImplementedException();
        }

        public datasetWebAssignments WebAssignmentsReadByTimeFrameAndResEUID(int ResEUID, DateTime Startdate, DateTime EndDate,
            string fil)
        {
            throw new NotImplementedException();
        }

        public datasetWebProjects WebProjectsRead(int wprojID)
        {
            throw new NotImplementedException();
        }

        public datasetWebResources WebResourceRead(int wresId)
        {
            throw new NotImplementedException();
        }

        /// <summary>
        /// Builds a detached abo row for a task that is linked by hand, without an assignment. It
        /// throws when the incoming ProjGUID or TaskGUID is null and returns null when the task or
        /// project is not found. The row is created but never added to its table.
        /// </summary>
        public datasetAbos.AbosRow WebTaskRead(datasetAbos.AbosRow abo)
        {
            if (abo.IsProjGUIDNull())
                throw new Exception("rowAbo.IsProjGUIDNull");
            Guid projGUID = abo.ProjGUID;

            if (abo.IsTaskGUIDNull())
                throw new Exception("rowAbo.IsTaskGUIDNull");

            Guid taskGUID = abo.TaskGUID;

            string resourceName = string.Empty;
            string statusManagerEMailAddress = string.Empty;

            Tasks task = _prcService.GetTask(taskGUID);
            if (task == null)
                return null;

            DBModelFramework.Projects project = _prcService.GetProject(projGUID);
            if (project == null)
                return null;

            datasetAbos datasetAbos = new datasetAbos();
            datasetAbos.AbosRow row = datasetAbos.Abos.NewAbosRow();

            row.AboUID = 0;
            row.AboGUID = Guid.NewGuid();
            row.UserGUID = abo.UserGUID;
            row.ProjGUID = projGUID;
            row.PROJ_ID = -1;
            row.WProjId = -1;
            row.ASSN_UID = -1;
            // No assignment backs a hand-linked row, so AssnGUID is left null.
            row.SetAssnGUIDNull();
            row.TASK_UID = -1;
            row.TaskGUID = taskGUID;
            row.RES_EUID = -1;
            row.ResGUID = new Guid();
            row.TaskName = task.TaskName;
            row.ProjectName = project.ProjectName;
            row.ResourceName = resourceName;
            row.StartDate = task.TaskStartDate.Value;
            row.EndDate = task.TaskFinishDate.Value;
            row.SubscribedOn = DateTime.Now;
            if (!abo.IsAutoLinkUserGuidNull())
            {
                row.AutoLinkUserGuid = abo.AutoLinkUserGuid;
            }
            row.ManualUnlinked = 0;
            row.WassnId = -1;
            // A null IsMyTask on the incoming abo counts as false.
            row.IsMyTask = !abo.IsIsMyTaskNull() && abo.IsMyTask;
            // Notes are copied from the task only when the incoming abo already has notes;
            // otherwise they are left empty.
            if (abo.IsTaskNotesNull())
            {
                row.TaskNotes = string.Empty;
            }
            else
            {
                row.TaskNotes = task.TaskNotes;
            }
            row.UpdateNeeded = false;
            row.Status = "";
            row.StatusManager = "";
            row.StatusManagerEMailAddress = "";
            row.CustomFields = string.Empty;
            row.Location = "";
            row.FaktId = "";
            row.FaktStatus = "";
            row.IgnoreUpdate = false;
            row.TimeZone = "";
            row.Requestor = "";
            row.Creator = "Garvilix.PrC Manually linked";
            row.ModifiedBy = "";
            row.Department = "";
            row.CalendarEntryID = -1;
            row.RoomID = "";

            return row;
        }

        public DataSet WebTaskReadByWProjIdAndTaskId(int wprojID, int taskId)
        {
            throw new NotImplementedException();
        }

        public void StatusSubmit(Guid[] assnUids, ClientConfiguration.ClientConfigurationRow userSettings, string transComment)
        {
            throw new NotImplementedException();
        }

        public DataSet UserSettingsRead()
        {
            throw new NotImplementedException();
        }

        public Projects ProjectsRead()
        {
            throw new NotImplementedException();
        }

        /// <summary>
        /// Resolves the account through TryGetResourceForWindowsAccount, which throws
        /// ResourceNotFoundException when nothing matches. It returns a detached configuration row
        /// with only the account and e-mail set. The account is the lowercased form that matched,
        /// not the input.
        /// </summary>
        public ClientConfiguration.ClientConfigurationRow ResourceRead(string windowsAccount)
        {
            var resource = TryGetResourceForWindowsAccount(windowsAccount);

            var clientConfiguration = new ClientConfiguration();
            var row = clientConfiguration._ClientConfiguration.NewClientConfigurationRow();

            row.WindowsAccount = resource.ResourceWindowsAccount;
            row.EMailAddress = resource.ResourceEmailAddress;

            return row;
        }

        public bool IsAssignment(datasetAbos.AbosRow rowAbo)
        {
            throw new NotImplementedException();
        }

        public void AssignmentCreate(ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo)
        {
            throw new NotImplementedException();
        }

        public void AssignmentDelete(datasetAbos.AbosRow rowAbo)
        {
            throw new NotImplementedException();
        }

        public datasetAbos.AbosRow WebAssignmentRead(datasetAbos.AbosRow abo)
        {
            throw new NotImplementedException();
        }

        #endregion
        /// <summary>
        /// Appointment write-back for one day. It returns early when the assignment is gone, when
        /// neither the value nor the work type changed, or when the task, project or resource is
        /// gone. Otherwise it submits exactly one status update.
        /// </summary>
        public void AssignmentUpdateWithTD(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo, decimal actWork, decimal remWork, DateTime remWorkStart, decimal tdActWork, DateTime tdDate, bool alwaysMarkEdited, bool updRemWork)
        {
            var assignment = GetAssignment(rowAbo.AssnGUID);
            if (!AssignmentExists(assignment, rowAbo))
            {
                return;
            }

            // The work values are cast to int, which drops fractions. Example: 7.9 becomes 7.
            var item = new AppointmentUpdateItem(assignment, rowAbo, tdDate, (int)tdActWork, (int)remWork, _prcService);

            if (!item.WorkValuesAreDifferent && !item.WorkTypeIsDifferent)
            {
                return;
            }

            // Must run before CreateStatusUpdateForAppointment, which reads the Project, Task and
            // Resource this call sets on the item.
            bool publishedPrCInfoWasSet = VerifyAndSetPublishedPrCInfo(item, rowAbo);
            if (!publishedPrCInfoWasSet)
            {
                return;
            }

            var statusUpdates = new List<Statusing>();
            statusUpdates.Add(CreateStatusUpdateForAppointment(item));
            _prcService.SubmitStatusUpdates(statusUpdates);
        }

        /// <summary>
        /// Reuses a pending update for the day when one exists: it sets the new value, the send
        /// time and the actual flag, and resets the status to Created. Otherwise it builds a new
        /// appointment update. Each result is logged.
        /// </summary>
        private Statusing CreateStatusUpdateForAppointment(AppointmentUpdateItem appointmentUpdateItem)
        {
            string logMsg;
            Statusing prcStatusingObject;

            if (appointmentUpdateItem.PendingStatusUpdateExists)
            {
                appointmentUpdateItem.PendingStatusUpdate.WorkValue = appointmentUpdateItem.NewTdWork;
                appointmentUpdateItem.PendingStatusUpdate.SendDate = DateTime.Now;
                appointmentUpdateItem.PendingStatusUpdate.IsActual = appointmentUpdateItem.IsActual;
                appointmentUpdateItem.PendingStatusUpdate.Status = (short)UpdateStatus.Created;
                prcStatusingObject = appointmentUpdateItem.PendingStatusUpdate;
                logMsg = CreateStatusUpdateString(prcStatusingObject, appointmentUpdateItem.OldTdWork, appointmentUpdateItem.WorkTypeIsDifferent, true);
            }
            else
            {
                prcStatusingObject = new Statusing();
                prcStatusingObject.StatusUpdateGuid = Guid.NewGuid();
                prcStatusingObject.AboGuid = appointmentUpdateItem.Abo.AboGUID;
                prcStatusingObject.AssignmentGuid = appointmentUpdateItem.Abo.AssnGUID;
                prcStatusingObject.ProjectGuid = appointmentUpdateItem.Project.ProjectGUID;
                prcStatusingObject.TaskGuid = appointmentUpdateItem.Task.TaskGUID;
                prcStatusingObject.ResourceGuid = appointmentUpdateItem.Resource.ResourceGUID;
                prcStatusingObject.IsAppointment = true;
                prcStatusingObject.TdDate = appointmentUpdateItem.TdDate;
                prcStatusingObject.WorkValue = appointmentUpdateItem.NewTdWork;
                prcStatusingObject.IsActual = appointmentUpdateItem.IsActual;
                prcStatusingObject.PercentWorkComplete = default(decimal);
                // Appointment updates carry a TdDate rather than a span, so AppStart and AppEnd
                // are filled with DateTime.MaxValue.
                prcStatusingObject.AppStart = DateTime.MaxValue;
                prcStatusingObject.AppEnd = DateTime.MaxValue;
                prcStatusingObject.Status = (short)UpdateStatus.Created;
                prcStatusingObject.SendDate = DateTime.Now;
                prcStatusingObject.ProjectName = appointmentUpdateItem.Project.ProjectName;
                prcStatusingObject.TaskName = appointmentUpdateItem.Task.TaskName;
                prcStatusingObject.ResourceName = appointmentUpdateItem.Resource.ResourceName;
                prcStatusingObject.WorkValueOld = appointmentUpdateItem.OldTdWork;
                prcStatusingObject.PercentWorkCompleteOld = default(decimal);
                prcStatusingObject.CustomFields = String.Empty;
                prcStatusingObject.Type = (short)StatusType.Working;
                logMsg = CreateStatusUpdateString(prcStatusingObject, appointmentUpdateItem.OldTdWork, appointmentUpdateItem.WorkTypeIsDifferent, false);
            }

            _traceLog.Information(logMsg);

            return prcStatusingObject;
        }

        /// <summary>
        /// Builds the log text. The label covers four cases made from the actual flag and whether
        /// the work type changed. The TdDate part is left out when TdDate is DateTime.MaxValue.
        /// Both IsActual and WorkValue must be non-null.
        /// </summary>
        private string CreateStatusUpdateString(Statusing statusUpdate, int oldTdWorkValue, bool isWorkTypeChanged, bool isUpdate)
        {
            string workType;
            if (statusUpdate.IsActual.Value)
            {
                if (isWorkTypeChanged)
                {
                    workType = "Actual (was scheduled work)";
                }
                else
                {
                    workType = "Actual";
                }
            }
            else
            {
                if (isWorkTypeChanged)
                {
                    workType = "Scheduled (was actual work)";
                }
                else
                {
                    workType = "Scheduled";
                }
            }

            string strTdDate =  statusUpdate.TdDate != DateTime.MaxValue ? string.Format("TdDate: {0}; ", statusUpdate.TdDate) : "";

            // Example: "New status update:" followed by a line break and the indented "Abo: P - T;
            // TdDate: ...; Old Value: 0; New Value: 8000; WorkType: Actual". The new value is cast
            // to int, so fractions are dropped.
            return string.Format("{0} status update:{1}                      Abo: {2} - {3}; {4}Old Value: {5}; New Value: {6}; WorkType: {7}",
                isUpdate ? "Update for pending" : "New",
                Environment.NewLine,
                statusUpdate.ProjectName,
                statusUpdate.TaskName,
                strTdDate,
                oldTdWorkValue,
                (int)statusUpdate.WorkValue.Value,
                workType);
        }

        /// <summary>
        /// Task write-back. It returns early when the assignment, task, project or resource is
        /// gone, or when neither the work values nor the start or finish changed. Otherwise it
        /// always submits two updates, actual first and then remaining.
        /// </summary>
        public void AssignmentUpdate(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo)
        {
            var assignment = GetAssignment(rowAbo.AssnGUID);
            if (!AssignmentExists(assignment, rowAbo))
            {
                return;
            }

            var taskItem = new TaskUpdateItem(ref _traceLog,assignment, rowAbo, _serverSettings);

            if (!taskItem.WorkValuesAreDifferent && !taskItem.StartOrFinishChanged)
            {
                return;
            }

            bool publishedPrCInfoWasSet = VerifyAndSetPublishedPrCInfo(taskItem, rowAbo);
            if (!publishedPrCInfoWasSet)
            {
                return;
            }

            // Both this call and VerifyAndSetPublishedPrCInfo must come before the create calls:
            // pending updates decide between reuse and new, and new updates read the Project, Task
            // and Resource set on the item.
            SetPendingStatusUpdatesOfTask(taskItem, rowAbo);

            var statusUpdates = new List<Statusing>();
            statusUpdates.Add(CreateActualWorkStatusUpdate(taskItem));
            statusUpdates.Add(CreateRemainingWorkStatusUpdate(taskItem));
            _prcService.SubmitStatusUpdates(statusUpdates);
        }

        private Assignments GetAssignment(Guid assnGuid)
        {
            return _prcService.GetAssignment(assnGuid);
        }

        /// <summary>
        /// A null assignment is logged at verbose level and ends the update without an error.
        /// </summary>
        private bool AssignmentExists(Assignments assn, datasetAbos.AbosRow rowAbo)
        {
            if (assn == null)
            {
                _traceLog.Verbose(string.Format("Assignment '{0}' seems to be deleted in Project. No status update will be created.", rowAbo.TaskName));
                return false;
            }
            return true;
        }

        /// <summary>
        /// Takes the first pending actual update and the first scheduled one. An update whose
        /// IsActual is null matches neither, so a new one is built for that slot.
        /// </summary>
        private void SetPendingStatusUpdatesOfTask(TaskUpdateItem item, datasetAbos.AbosRow rowAbo)
        {
            var allStatusUpdates = _prcService.GetStatusUpdatesForAssignment(rowAbo.AssnGUID);
            item.PendingActualWorkStatusUpdate = allStatusUpdates.Where(x => x.IsActual == true).FirstOrDefault();
            item.PendingRemainingWorkStatusUpdate = allStatusUpdates.Where(x => x.IsActual == false).FirstOrDefault();
        }
        /// <summary>
        /// Sets Task, Project and Resource on the item in that order and stops at the first one
        /// that is missing, which leaves the later properties unset. The resource is looked up by
        /// its GUID within the abo's project.
        /// </summary>
        private bool VerifyAndSetPublishedPrCInfo(UpdateItemBase item, datasetAbos.AbosRow rowAbo)
        {
            var task = _prcService.GetTask(rowAbo.TaskGUID);
            if (task == null)
            {
                _traceLog.Verbose(string.Format("Task '{0}' seems to be deleted in Project. No status update will be created.", rowAbo.TaskName));
                return false;
            }
            item.Task = task;

            var project = _prcService.GetProject(rowAbo.ProjGUID);
            if (project == null)
            {
                _traceLog.Verbose(string.Format("Project '{0}' seems to be deleted in Project. No status update will be created.", rowAbo.ProjectName));
                return false;
            }
            item.Project = project;

            var resource = _prcService.GetResource(rowAbo.ResGUID, rowAbo.ProjGUID);
            if (resource == null)
            {
                _traceLog.Verbose(string.Format("Resource '{0}' seems to be deleted in Project. No status update will be created.", rowAbo.ResourceName));
                return false;
            }
            item.Resource = resource;

            return true;
        }

        private Statusing CreateRemainingWorkStatusUpdate(TaskUpdateItem taskUpdate)
        {
            return CreateStatusUpdateForTask(taskUpdate, false);
        }

        private Statusing CreateActualWorkStatusUpdate(TaskUpdateItem taskUpdate)
        {
            return CreateStatusUpdateForTask(taskUpdate, true);
        }

        /// <summary>
        /// Reuses the pending update of the requested kind when there is one, changing only its
        /// value, percent complete, span and send time. Unlike the appointment path, it keeps the
        /// existing Status and IsActual. A new update uses NewStart as its TdDate and records the
        /// old work and old percent complete.
        /// </summary>
        private Statusing CreateStatusUpdateForTask(TaskUpdateItem taskUpdate, bool isActualWorkUpdate)
        {
            string logMsg;
            Statusing prcStatusingObject;
            int oldWork;
            int newWork;
            if (isActualWorkUpdate)
            {
                prcStatusingObject = taskUpdate.PendingActualWorkStatusUpdate;
                oldWork = taskUpdate.OldActualWork;
                newWork = taskUpdate.NewActualWork;
            }
            else
            {
                prcStatusingObject = taskUpdate.PendingRemainingWorkStatusUpdate;
                oldWork = taskUpdate.OldRemainingWork;
                newWork = taskUpdate.NewRemainingWork;
            }

            if (prcStatusingObject != null)
            {
                prcStatusingObject.WorkValue = newWork;
                prcStatusingObject.PercentWorkComplete = taskUpdate.NewPercentWorkComplete;
                prcStatusingObject.AppStart = taskUpdate.NewStart;
                prcStatusingObject.AppEnd = taskUpdate.NewFinish;
                prcStatusingObject.SendDate = DateTime.Now;
                // Task updates never switch work type, so the log always passes false for that
                // flag.
                logMsg = CreateStatusUpdateString(prcStatusingObject, oldWork, false, true);
            }
            else
            {
                prcStatusingObject = new Statusing();
                prcStatusingObject.StatusUpdateGuid = Guid.NewGuid();
                prcStatusingObject.AboGuid = taskUpdate.Abo.AboGUID;
                prcStatusingObject.AssignmentGuid = taskUpdate.Abo.AssnGUID;
                prcStatusingObject.ProjectGuid = taskUpdate.Project.ProjectGUID;
                prcStatusingObject.TaskGuid = taskUpdate.Task.TaskGUID;
                prcStatusingObject.ResourceGuid = taskUpdate.Resource.ResourceGUID;
                prcStatusingObject.IsAppointment = false;
                prcStatusingObject.TdDate = taskUpdate.NewStart;
                prcStatusingObject.WorkValue = newWork;
                prcStatusingObject.IsActual = isActualWorkUpdate;
                prcStatusingObject.PercentWorkComplete = taskUpdate.NewPercentWorkComplete;
                prcStatusingObject.AppStart = taskUpdate.NewStart;
                prcStatusingObject.AppEnd = taskUpdate.NewFinish;
                prcStatusingObject.Status = (short)UpdateStatus.Created;
                prcStatusingObject.SendDate = DateTime.Now;
                prcStatusingObject.ProjectName = taskUpdate.Project.ProjectName;
                prcStatusingObject.TaskName = taskUpdate.Task.TaskName;
                prcStatusingObject.ResourceName = taskUpdate.Resource.ResourceName;
                prcStatusingObject.WorkValueOld = oldWork;
                prcStatusingObject.PercentWorkCompleteOld = taskUpdate.OldPercentWorkComplete;
                prcStatusingObject.CustomFields = String.Empty;
                prcStatusingObject.Type = (short)StatusType.Working;
                logMsg = CreateStatusUpdateString(prcStatusingObject, oldWork, false, false);
            }

            _traceLog.Information(logMsg);

            return prcStatusingObject;
        }

        /// <summary>
        /// Builds a new Created update from an abo. TdDate is DateTime.MaxValue and the span is the
        /// abo's start and end. No old work value is set.
        /// </summary>
        private Statusing CreateStatusUpdate(datasetAbos.AbosRow rowAbo, DBModelFramework.Projects project, Tasks task, Resources resource, bool isAppointment, DateTime tdDate, decimal workValue, decimal percentWorkComplete, bool isActual, DateTime appStartDate, DateTime appEndDate)
        {
            var statusObject = new Statusing();
            statusObject.StatusUpdateGuid = Guid.NewGuid();
            statusObject.AboGuid = rowAbo.AboGUID;
            statusObject.AssignmentGuid = rowAbo.AssnGUID;
            statusObject.ProjectGuid = project.ProjectGUID;
            statusObject.TaskGuid = task.TaskGUID;
            statusObject.ResourceGuid = resource.ResourceGUID;
            statusObject.IsAppointment = isAppointment;
            statusObject.TdDate = DateTime.MaxValue;
            statusObject.WorkValue = workValue;
            statusObject.IsActual = isActual;
            statusObject.PercentWorkComplete = percentWorkComplete;
            statusObject.AppStart = rowAbo.StartDate;
            statusObject.AppEnd = rowAbo.EndDate;
            statusObject.Status = (short)UpdateStatus.Created;
            statusObject.SendDate = DateTime.Now;
            statusObject.ProjectName = project.ProjectName;
            statusObject.TaskName = task.TaskName;
            statusObject.ResourceName = resource.ResourceName;
            statusObject.CustomFields = String.Empty;
            statusObject.Type = (short)StatusType.Working;

            return statusObject;
        }

        public void AutoApprove()
        {
            throw new NotImplementedException();
        }

        public string CreateFilter(datasetAbos.AbosRow rowAbo)
        {
            throw new NotImplementedException();
        }

        public StringCollection FastLaneUsersReadAndDeleteQueue(DateTime fromDate, DateTime toDate)
        {
            throw new NotImplementedException();
        }

        public bool GetProjIdAndTaskUIDFromWassnID(int wassnId, ref int projId, ref int taskUid)
        {
            throw new NotImplementedException();
        }

        public DataSet GetProjectList()
        {
            throw new NotImplementedException();
        }

        public int GetResEUIDFromWindowsAccount(string winAccount)
        {
            throw new NotImplementedException();
        }

        public IPSC.mailInfo GetSmtpInfo()
        {
            throw new NotImplementedException();
        }

        public int GetWProjIDFromProjId(int projId)
        {
            throw new NotImplementedException();
        }

        public int GetWResIDFromWindowsAccount(string strWindowsAccount)
        {
            throw new NotImplementedException();
        }

        public int GetWassnIdByWinAndProjIdAndTaskUid(string winAccount, int wProjectID, int taskUid)
        {
            throw new NotImplementedException();
        }

        public DataSet GetWebAssignmentsByTimeFrameAndResEUID(int resEuid, DateTime Startdate, DateTime EndDate, string fil)
        {
            throw new NotImplementedException();
        }

        public datasetWebWork GetWorkValueByWassnID(int wassnId)
        {
            throw new NotImplementedException();
        }
        /// <summary>
        /// Picks the custom field for the location by BodyLayoutFor: "Jalvenix" and "beltaRix" read
        /// Location, "IxtaLin" reads Customer, and any other value gives an empty string. An
        /// exception is logged with the raw field string and also gives an empty string.
        /// </summary>
        private string GetAboLocation(Assignments assn, Tasks task)
        {
            try
            {
                switch (_serverSettings.BodyLayoutFor)
                {
                    case "Jalvenix":
                        return GetCustomFieldFromXMLStructureByName(assn.AssignmentCustomFields, "Location");
                    case "IxtaLin":
                        return GetCustomFieldFromXMLStructureByName(assn.AssignmentCustomFields, "Customer");
                    case "beltaRix":
                        return GetCustomFieldFromXMLStructureByName(assn.AssignmentCustomFields, "Location");
                    default:
                        return string.Empty;

                }
            }
            catch (Exception ex)
            {
                _traceLog.Warning(ex, "Couldnt get location for task '" + task.TaskName + "', Assignment Custom Field string: " + assn.AssignmentCustomFields);
                return string.Empty;
            }

        }

        /// <summary>
        /// Parses the XML and returns the text of the first direct child whose local name matches,
        /// so namespaces are ignored and nested elements are not searched. Example:
        /// "&lt;F&gt;&lt;Location&gt;Room 1&lt;/Location&gt;&lt;/F&gt;" gives "Room 1" for
        /// "Location". A null, empty or invalid string, or no matching child, is logged and gives
        /// an empty string.
        /// </summary>
        private string GetCustomFieldFromXMLStructureByName(string structure, string fieldName)
        {
            try
            {
                XElement xElement = XElement.Parse(structure);

                return xElement.Elements().Where(e => e.Name.LocalName == fieldName).First().Value;
            }
            catch (Exception)
            {
                if (string.IsNullOrWhiteSpace(structure))
                {
                    _traceLog.Warning("PrC GetCustomField failed for: " + fieldName + " because AssignmentCustomFields is empty.");
                }
                else
                {
                    _traceLog.Warning("PrC GetCustomField failed for: " + fieldName);
                }

                return string.Empty;

            }
        }

        /// <summary>
        /// The name is lowercased before the lookup. An empty string is returned when no resource
        /// is found.
        /// </summary>
        private string GetStatusManagerEmail(string statusManagerName)
        {
            Resources resource = _prcService.GetFirstResourceByName(statusManagerName.ToLower());

            if (resource == null)
            {
                return string.Empty;
            }

            return resource.ResourceEmailAddress;

        }

        /// <summary>
        /// Tries four matches in order, each ignoring case and skipping null values: the input with
        /// both prefixes removed against Windows accounts, the same text against e-mail addresses,
        /// then the raw input with the authentication prefix added, and then with the online prefix
        /// added. It throws ResourceNotFoundException when all four fail.
        /// </summary>
        private Resources TryGetResourceForWindowsAccount(string windowsAccount)
        {
            var resources = _prcService.GetResources();

            string winAcc = _prcHelper.RemoveWindowsAuthenticationPrefix(_prcHelper.RemoveProjectOnlinePrefix(windowsAccount)).ToLower();

            Resources resource = resources.Where(x => x.ResourceWindowsAccount?.ToLower() == winAcc).FirstOrDefault();

            if (resource == null)
            {
                // Search for email address as well
                resource = resources.Where(x => x.ResourceEmailAddress?.ToLower() == winAcc).FirstOrDefault();

                if (resource == null)
                {
                    // The prefixes are added to the original input, not to the stripped form used
                    // above.
                    winAcc = _prcHelper.AddWindowsAuthenticationPrefix(windowsAccount).ToLower();

                    resource = resources.Where(x => x.ResourceWindowsAccount?.ToLower() == winAcc).FirstOrDefault();

                    if (resource == null)
                    {
                        winAcc = _prcHelper.AddProjectOnlinePrefix(windowsAccount).ToLower();
                        resource = resources.Where(x => x.ResourceWindowsAccount?.ToLower() == winAcc).FirstOrDefault();

                        if (resource == null)
                        {
                            // The log shows the last form tried and how many resources were
                            // searched.
                            _traceLog.Warning(string.Format("Could not find a resource with name {0} in PrC.Resources. Number of entrys in table: {1}",
                            winAcc,
                            resources.Count()));

                            throw new ResourceNotFoundException();
                        }
                    }
                }
            }

            // The returned resource's account is overwritten with the lowercased form that
            // matched. After an e-mail match, that is the stripped input text.
            resource.ResourceWindowsAccount = winAcc;
            return resource;
        }

        /// <summary>
        /// Returns the text after the first backslash. Example: "dom\name" gives "name". With no
        /// backslash, IndexOf gives -1, the start becomes 0, and the whole string is returned.
        /// </summary>
        private string RemoveDomain(string windowsAccount)
        {
            string domAcc = windowsAccount;

            domAcc = domAcc.Substring(domAcc.IndexOf(@"\") + 1);

            return domAcc;
        }

        /// <summary>
        /// The transaction calls are handed straight to the service, so they need Init to have run.
        /// </summary>
        public void SetAutoCommit(bool autoCommit)
        {
            _prcService.SetAutoCommit(autoCommit);
        }

        public void Commit()
        {
            _prcService.Commit();
        }

        public void Rollback()
        {
            _prcService.Rollback();
        }

        /// <summary>
        /// Disposes the service that Init created; the class holds nothing else to release.
        /// </summary>
        public void Dispose()
        {
            _prcService.Dispose();
        }

        public bool UserExists(string windowsAccount)
        {
            throw new NotImplementedException();
        }

        /// <summary>
        /// Returns every resource from the service, with no filter on account or e-mail.
        /// </summary>
        public IEnumerable<Resources> ResourcesRead()
        {
            return _prcService.GetResources();
        }
    }
}
