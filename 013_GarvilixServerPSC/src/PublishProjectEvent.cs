/*
 * Publishes a project received as a typed dataset into the server database through Entity
 * Framework. PublishProject opens one context and maps each dataset table to a list of entities
 * with AutoMapper. It then looks up the project by GUID to choose between inserting everything and
 * reconciling with stored rows. For a stored project, tasks, assignments, AssignmentTDs rows,
 * statuses and resources that the dataset no longer holds are removed first. Dataset values are
 * then copied onto tracked entities or added as new ones, resources are linked to user GUIDs by
 * Windows account, and the context is saved before the repository is committed.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Entity;
using System.Linq;
using AutoMapper;
using AutoMapper.Data;

namespace Garvilix.Server.PSC
{

    /// <summary>
    /// The private steps share state through the fields below and only work in the order
    /// PublishProject calls them. Because the repository is disposed at the end of PublishProject,
    /// each instance serves one publish.
    /// </summary>
    public class PublishProjectEvent
    {
        /// <summary>
        /// Built from the server settings; it supplies the user list and configuration settings and
        /// is committed and disposed at the end of PublishProject.
        /// </summary>
        private IPrCRepository _prcRepository;

        /// <summary>
        /// The incoming dataset is read by the mapping and by the delete checks, and some of its
        /// AssignmentTDs rows are marked deleted while stored rows are compared against it.
        /// </summary>
        datasetPrC _prcState;
        ConfigData.ConfigRow _serverSettings;
        PrCHelper _prcHelper;
        /// <summary>
        /// Set only while the using block in PublishProject runs; every step that touches the
        /// database goes through it.
        /// </summary>
        Garvilix.DBModelFramework.PrcEntityDataModel _dbState;

        /// <summary>
        /// Defaults to false and is set by ReadDataFromDb; each merge step uses it to choose
        /// between adding all dataset entities and reconciling with stored ones.
        /// </summary>
        private bool _isNewProject;

        private Guid _ProjectGuid;

        /// <summary>
        /// Holds the first mapped Projects row, or null when the table is empty.
        /// </summary>
        Garvilix.DBModelFramework.Projects _prcProject;
        List<DBModelFramework.Resources> _prcResources;
        List<DBModelFramework.Tasks> _prcTasks;
        List<DBModelFramework.Assignments> _prcAssignments;
        List<DBModelFramework.AssignmentTDs> _prcAssignmentTDs;

        Garvilix.DBModelFramework.Projects _dbProject;
        List<DBModelFramework.Resources> _dbResources;
        List<DBModelFramework.Tasks> _dbTasks;
        List<DBModelFramework.Assignments> _dbAssignments;
        List<DBModelFramework.AssignmentTDs> _dbAssignmentTDs;

        /// <summary>
        /// GUIDs of stored tasks in scope for comparison; filled only by CompareDbStatePrCState, so
        /// it stays empty for a new project, where UpdateAssignments does not read it.
        /// </summary>
        List<Guid> _taskGuidsOfProject = new List<Guid>();
        /// <summary>
        /// Assignment GUIDs of the in-scope tasks; these also limit which stored AssignmentTDs rows
        /// the merge preloads.
        /// </summary>
        List<Guid> _assignmentGuidsOfProject = new List<Guid>();
        /// <summary>
        /// Stored AssignmentTDs rows of those assignments, each checked against the dataset before
        /// the merge.
        /// </summary>
        List<DBModelFramework.AssignmentTDs> _assignmentTdOfProject = new List<DBModelFramework.AssignmentTDs>();

        public PublishProjectEvent(datasetPrC prcState, ConfigData.ConfigRow serverSettings)
        {
            _prcRepository = new PrCRepositoryFactory().GetPrCRespository(serverSettings);
            _prcState = prcState;
            _serverSettings = serverSettings;
            _prcHelper = new PrCHelper(serverSettings);

            // Rows[0] throws an IndexOutOfRangeException on an empty Projects table; this GUID
            // scopes the resource, task and status queries.
            _ProjectGuid = (Guid)_prcState.Tables["Projects"].Rows[0]["ProjectGUID"];
        }

        public void PublishProject()
        {
            // The entity connection string is built from the plain server database connection
            // string, and the context is disposed when the block ends.
            using (Garvilix.DBModelFramework.PrcEntityDataModel context = new DBModelFramework.PrcEntityDataModel(DBModelFramework.EntityConnectionString.BuildEntityConnectionString(_serverSettings.ConnectionStringGarvilixServerDB)))
            {
                // Opening the connection here keeps one connection open for every query in the
                // block, instead of Entity Framework opening and closing it for each query.
                context.Database.Connection.Open();
                _dbState = context;
                // Mapping has to come first, because ReadDataFromDb looks the project up by the
                // GUID of the mapped project.
                MapPrcDatasetsToDbEntities();
                ReadDataFromDb();
                // Only a stored project can have rows the dataset dropped, so the removal pass
                // runs only for it.
                if (_isNewProject == false)
                { CompareDbStatePrCState(); }
                MergePrcStateToDbState();
                UpdateUserGuidsForResources();
                // One SaveChanges writes all removals, updates and inserts queued by the steps
                // above. The repository is committed only afterwards, so an exception from
                // SaveChanges leaves it uncommitted.
                context.SaveChanges();
                _prcRepository.Commit();
                _prcRepository.Dispose();
            }
        }

        private void ReadDataFromDb()
        {
            _dbProject = _dbState.Projects.Where(p => p.ProjectGUID == _prcProject.ProjectGUID).FirstOrDefault();

            // A missing row means every dataset entity is later added as new instead of being
            // matched.
            if (_dbProject == null)
            { _isNewProject = true; }
            else
            { _isNewProject = false; }
        }

        private void MapPrcDatasetsToDbEntities()
        {
            // AddDataReaderMapping lets AutoMapper fill same-named properties from the columns of
            // an IDataReader. Each table gets its own configuration, and CreateDataReader walks
            // the rows of that table.
            var configProjects = new MapperConfiguration(cfg =>
            {
                cfg.AddDataReaderMapping();
                cfg.CreateMap<IDataReader, Garvilix.DBModelFramework.Projects>();
            });
            var mapperProjects = configProjects.CreateMapper();
            // Only the first mapped project is kept; an empty table gives null.
            _prcProject = mapperProjects.Map<List<Garvilix.DBModelFramework.Projects>>(_prcState.Projects.CreateDataReader()).FirstOrDefault();

            var configResources = new MapperConfiguration(cfg =>
            {
                cfg.AddDataReaderMapping();
                cfg.CreateMap<IDataReader, Garvilix.DBModelFramework.Resources>();
            });
            var mapperResources = configResources.CreateMapper();
            _prcResources = mapperResources.Map<List<DBModelFramework.Resources>>(_prcState.Resources.CreateDataReader());

            var configTasks = new MapperConfiguration(cfg =>
            {
                cfg.AddDataReaderMapping();
                cfg.CreateMap<IDataReader, Garvilix.DBModelFramework.Tasks>();
            });
            var mapperTasks = configTasks.CreateMapper();
            _prcTasks = mapperTasks.Map<List<DBModelFramework.Tasks>>(_prcState.Tasks.CreateDataReader());

            var configAssignments = new MapperConfiguration(cfg =>
            {
                cfg.AddDataReaderMapping();
                cfg.CreateMap<IDataReader, Garvilix.DBModelFramework.Assignments>();
            });
            var mapperAssignments = configAssignments.CreateMapper();
            _prcAssignments = mapperAssignments.Map<List<DBModelFramework.Assignments>>(_prcState.Assignments.CreateDataReader());

            var configAssignmentTDs = new MapperConfiguration(cfg =>
            {
                cfg.AddDataReaderMapping();
                cfg.CreateMap<IDataReader, Garvilix.DBModelFramework.AssignmentTDs>();
            });
            var mapperAssignmentTDs = configAssignmentTDs.CreateMapper();
            _prcAssignmentTDs = mapperAssignmentTDs.Map<List<DBModelFramework.AssignmentTDs>>(_prcState.AssignmentTDs.CreateDataReader());
        }

        private void MergePrcStateToDbState()
        {

            // For a stored project, the tracked entity is changed in place and Entity Framework
            // picks up the changed properties at SaveChanges.
            if (_isNewProject)
            { _dbProject = new Garvilix.DBModelFramework.Projects(); }

            _dbProject.ProjectGUID = _prcProject.ProjectGUID;
            _dbProject.ProjectName = _prcProject.ProjectName;
            _dbProject.ProjectOwnerWindowsAccount = _prcProject.ProjectOwnerWindowsAccount;
            _dbProject.ProjectOwnerEmailAddress = _prcProject.ProjectOwnerEmailAddress;
            _dbProject.ProjectCustomFields = _prcProject.ProjectCustomFields;
            _dbProject.ProjectFileLocation = _prcProject.ProjectFileLocation;
            _dbProject.ProjectInformation = _prcProject.ProjectInformation;
            _dbProject.ProjectNotes = _prcProject.ProjectNotes;
            _dbProject.ProjectOwnerName = _prcProject.ProjectOwnerName;
            _dbProject.ProjectLastPublished = _prcProject.ProjectLastPublished;
            _dbProject.ProjectLastPublishedBy = _prcProject.ProjectLastPublishedBy;
            _dbProject.Fields = _prcProject.Fields;
            _dbProject.Start = _prcProject.Start;
            _dbProject.Finish = _prcProject.Finish;

            if (_isNewProject)
            {
                _dbState.Projects.Add(_dbProject);
            }

            // For a new project, the mapped entities are added exactly as they are, keys included.
            if (_isNewProject)
            {
                _dbState.Resources.AddRange(_prcResources);
            }
            else
            {
                // Load brings the project's stored resources into the context, so Find in the loop
                // answers from tracked entities rather than querying once per resource. The key
                // values are passed as ResourceGUID, then ProjectGUID.
                _dbState.Resources.Where(x => x.ProjectGUID == _ProjectGuid).Load();
                foreach (var resource in _prcResources)
                {
                    var resourceInDb = _dbState.Resources.Find(resource.ResourceGUID, resource.ProjectGUID);

                    if (resourceInDb == null)
                    { _dbState.Resources.Add(resource); }
                    else
                    {
                        resourceInDb.ResourceName = resource.ResourceName;
                        resourceInDb.ResourceEmailAddress = resource.ResourceEmailAddress;
                        resourceInDb.ResourceWindowsAccount = resource.ResourceWindowsAccount;
                        resourceInDb.ResourceNotes = resource.ResourceNotes;
                        resourceInDb.ResourceCustomFields = resource.ResourceCustomFields;
                    }
                }
            }

            // Tasks are merged before assignments. The assignment step receives the task scope
            // worked out during comparison.
            UpdateTasks();
            UpdateAssignments(_taskGuidsOfProject);

            if (_isNewProject)
            {
                _dbState.AssignmentTDs.AddRange(_prcAssignmentTDs);
            }
            else
            {
                // The preload covers only assignments of in-scope tasks, so the search in Local
                // below sees only those stored rows.
                _dbState.AssignmentTDs.Where(atd => _assignmentGuidsOfProject.Contains(atd.AssignmentGUID)).Load();
                foreach (var assignmentTD in _prcAssignmentTDs)
                {
                    // Reading Local runs change detection over every tracked entity, which would
                    // repeat for each row. Detection is switched back on right after, so
                    // SaveChanges still sees the edits.
                    _dbState.Configuration.AutoDetectChangesEnabled = false;
                    // A match needs all four values to be equal. For example, a dataset row with
                    // work 8 for an assignment and date stored with work 6 finds no match. The
                    // stored row was already removed during comparison, and removed entities leave
                    // Local, so the row with 8 is added here.
                    var assignmentTdInDb =
                        _dbState.AssignmentTDs.Local.Where(atd => atd.AssignmentGUID == assignmentTD.AssignmentGUID &&
                                                                  atd.AssignmentTDDate == assignmentTD.AssignmentTDDate &&
                                                                  atd.AssignmentTDWorkValue == assignmentTD.AssignmentTDWorkValue &&
                                                                  atd.IsActual == assignmentTD.IsActual)
                            .FirstOrDefault();
                    _dbState.Configuration.AutoDetectChangesEnabled = true;

                    // A matched row already holds these values, so nothing new is added for it.
                    if (assignmentTdInDb != null)
                    {
                        assignmentTdInDb.AssignmentTDDate = assignmentTD.AssignmentTDDate;
                        assignmentTdInDb.AssignmentTDWorkValue = assignmentTD.AssignmentTDWorkValue;
                        assignmentTdInDb.IsActual = assignmentTD.IsActual;
                    }
                    else
                    { _dbState.AssignmentTDs.Add(assignmentTD); }
                }
            }

        }

        private void UpdateAssignments(List<Guid> listOfTasks)
        {
            if (_isNewProject)
            {
                _dbState.Assignments.AddRange(_prcAssignments);
            }
            else
            {
                // Assignments of in-scope tasks are preloaded; for any other assignment, Find
                // falls back to a database query.
                _dbState.Assignments.Where(a => listOfTasks.Contains(a.TaskGUID)).Load();
                foreach (var assignment in _prcAssignments)
                {
                    // Find runs change detection, which is switched off only for the lookup, for
                    // the same reason as in the AssignmentTDs loop.
                    _dbState.Configuration.AutoDetectChangesEnabled = false;
                    var assignmentInDb = _dbState.Assignments.Find(assignment.AssignmentGUID);
                    _dbState.Configuration.AutoDetectChangesEnabled = true;

                    // TaskGUID and ResourceGUID are copied too, so a stored assignment can move to
                    // another task or resource.
                    if (assignmentInDb != null)
                    {
                        assignmentInDb.AssignmentActualWork = assignment.AssignmentActualWork;
                        assignmentInDb.AssignmentCustomFields = assignment.AssignmentCustomFields;
                        assignmentInDb.AssignmentFinishDate = assignment.AssignmentFinishDate;
                        assignmentInDb.AssignmentNotes = assignment.AssignmentNotes;
                        assignmentInDb.AssignmentRemainingWork = assignment.AssignmentRemainingWork;
                        assignmentInDb.AssignmentStartDate = assignment.AssignmentStartDate;
                        assignmentInDb.AssignmentWork = assignment.AssignmentWork;
                        assignmentInDb.ResourceGUID = assignment.ResourceGUID;
                        assignmentInDb.TaskGUID = assignment.TaskGUID;
                    }
                    else
                    { _dbState.Assignments.Add(assignment); }
                }
            }

        }

        private void UpdateTasks()
        {
            if (_isNewProject)
            {
                _dbState.Tasks.AddRange(_prcTasks);
            }
            else
            {
                // Preloading the project's tasks lets Find answer from tracked entities instead of
                // issuing one query per task.
                _dbState.Tasks.Where(t => t.ProjectGUID == _ProjectGuid).Load();
                foreach (var task in _prcTasks)
                {
                    _dbState.Configuration.AutoDetectChangesEnabled = false;
                    var taskInDb = _dbState.Tasks.Find(task.TaskGUID);
                    _dbState.Configuration.AutoDetectChangesEnabled = true;
                    // Find returns null for a task that is not stored, and that task is then added
                    // with its dataset values.
                    if (taskInDb != null)
                    {
                        taskInDb.TaskActualWork = task.TaskActualWork;
                        taskInDb.TaskCustomFields = task.TaskCustomFields;
                        taskInDb.TaskDuration = task.TaskDuration;
                        taskInDb.TaskFinishDate = task.TaskFinishDate;
                        taskInDb.TaskIsManuallyScheduled = task.TaskIsManuallyScheduled;
                        taskInDb.TaskIsMarked = task.TaskIsMarked;
                        taskInDb.TaskIsMilestone = task.TaskIsMilestone;
                        taskInDb.TaskIsPublished = task.TaskIsPublished;
                        taskInDb.TaskActive = task.TaskActive;
                        taskInDb.TaskEstimated = task.TaskEstimated;
                        taskInDb.TaskPriority = task.TaskPriority;
                        taskInDb.TaskName = task.TaskName;
                        taskInDb.TaskNotes = task.TaskNotes;
                        taskInDb.TaskRemainingWork = task.TaskRemainingWork;
                        taskInDb.TaskStartDate = task.TaskStartDate;
                        taskInDb.TaskWork = task.TaskWork;
                        taskInDb.TaskIsSummary = task.TaskIsSummary;
                        taskInDb.TaskId = task.TaskId;
                        taskInDb.TaskOutlineLevel = task.TaskOutlineLevel;
                        taskInDb.TaskSuccessors = task.TaskSuccessors;
                        taskInDb.TaskPredecessors = task.TaskPredecessors;
                        taskInDb.TaskCost = task.TaskCost;
                        taskInDb.TaskActualCost = task.TaskActualCost;
                        taskInDb.TaskRemainingCost = task.TaskRemainingCost;
                        taskInDb.TaskHyperlinkAddress = task.TaskHyperlinkAddress;
                        taskInDb.TaskResourceNames = task.TaskResourceNames;
                        taskInDb.TaskPercentComplete = task.TaskPercentComplete;
                        taskInDb.Fields = task.Fields;
                    }
                    else
                    { _dbState.Tasks.Add(task); }
                }
            }
        }


        private void CompareDbStatePrCState()
        {
            // The window applies only when the first project row's ProjectInformation contains
            // this marker text.
            var publishWindowEnabled = _prcState.Projects.FirstOrDefault().ProjectInformation.Contains("{Publish window enabled.}");
            if (!publishWindowEnabled)
            {
                // Without the window, every stored task of the project is in scope.
                _taskGuidsOfProject = _dbState.Tasks.Where(t => t.ProjectGUID == _ProjectGuid).Select(t => t.TaskGUID).ToList();
            }
            else
            {
                var publishWindowIgnoreTasksWithFinishOlderThanMonthsSettingValue = GetPublishWindowIgnoreTasksWithFinishOlderThanMonthsSettingValue();
                // int.MaxValue is returned when the setting is missing, and it means no date
                // limit.
                if (publishWindowIgnoreTasksWithFinishOlderThanMonthsSettingValue != int.MaxValue)
                {
                    // With a setting of 3, the minimum date is three months before today. A task
                    // that finished four months ago is left out of scope: it is not deleted, and
                    // its assignments and AssignmentTDs rows are not compared.
                    var publishWindowMinimumDate = DateTime.Today.AddMonths(-publishWindowIgnoreTasksWithFinishOlderThanMonthsSettingValue);
                    _taskGuidsOfProject = _dbState.Tasks.Where(t => t.ProjectGUID == _ProjectGuid && !(t.TaskFinishDate < publishWindowMinimumDate))
                        .Select(t => t.TaskGUID).ToList();
                }
                else
                {
                    _taskGuidsOfProject = _dbState.Tasks.Where(t => t.ProjectGUID == _ProjectGuid)
                        .Select(t => t.TaskGUID).ToList();
                }
            }

            // ToList runs both queries now, before any removal is queued, so the lists reflect the
            // stored state.
            _assignmentGuidsOfProject = _dbState.Assignments.Where(a => _taskGuidsOfProject.Contains(a.TaskGUID)).Select(a => a.AssignmentGUID).ToList();
            _assignmentTdOfProject = _dbState.AssignmentTDs.Where(atd => _assignmentGuidsOfProject.Contains(atd.AssignmentGUID)).ToList();

            // Tasks and assignments missing from the dataset are removed first, then statuses,
            // then AssignmentTDs rows.
            _taskGuidsOfProject.ForEach(taskGuid => DeleteTaskFromDbIfDeletedInPrC(taskGuid));
            _assignmentGuidsOfProject.ForEach(assignmentGuid => DeleteAssignmentFromDbIfDeletedInPrC(assignmentGuid));
            DeletePendingStatusUpdates(_ProjectGuid);
            _assignmentTdOfProject.ForEach(atd => DeleteAssignmentTdIfNecessary(atd));

            // Resources are not limited by the window; every stored resource of the project is
            // checked.
            var dbResourcesOfProject = _dbState.Resources.Where(r => r.ProjectGUID == _ProjectGuid).ToList();
            dbResourcesOfProject.ForEach(resource => DeleteResourceFromDbIfDeletedInPrC(resource));
        }

        /// <summary>
        /// Each stored row uses up one dataset row with the same four values. When one exists, that
        /// dataset row is deleted so it cannot match a second identical stored row; when none
        /// exists, the stored row is removed. For example, two identical stored rows against one
        /// dataset row leave the first stored row in place and remove the second.
        /// </summary>
        private void DeleteAssignmentTdIfNecessary(Garvilix.DBModelFramework.AssignmentTDs assignmentTdInDb)
        {
            // Typed dataset accessors throw StrongTypingException when a column holds DBNull, for
            // example an unset IsActual. It is swallowed here, and the stored row is then neither
            // removed nor matched.
            try
            {
                var workingassignmentTds = _prcState.AssignmentTDs
                    .Where(atd => atd.AssignmentGUID == assignmentTdInDb.AssignmentGUID &&
                                  atd.AssignmentTDDate == assignmentTdInDb.AssignmentTDDate &&
                                  atd.AssignmentTDWorkValue == assignmentTdInDb.AssignmentTDWorkValue &&
                                  atd.IsActual == assignmentTdInDb.IsActual).ToList();

                var assignmentTDProjectExisting = workingassignmentTds.Any();

                if (assignmentTDProjectExisting)
                { _prcState.AssignmentTDs.FindByAssignmentTDGUID(workingassignmentTds.FirstOrDefault().AssignmentTDGUID).Delete(); }
                else
                {
                    // Removal goes by AssignmentTDGUID, so the stored row is identified by its key
                    // rather than by the compared values.
                    var dbAssignmentTD = _dbState.AssignmentTDs.Where(x => x.AssignmentTDGUID == assignmentTdInDb.AssignmentTDGUID).ToList();
                    foreach (var d in dbAssignmentTD)
                    { _dbState.AssignmentTDs.Remove(d); }
                }
            }
            catch (System.Data.StrongTypingException)
            { }
        }

        private void DeleteResourceFromDbIfDeletedInPrC(DBModelFramework.Resources resource)
        {
            // Contains looks rows up by the primary key of the Resources table, so that key must
            // be these two columns in this order.
            if (_prcState.Resources.Rows.Contains(new object[] { resource.ResourceGUID, resource.ProjectGUID }) == false)
            {
                var dbResource = _dbState.Resources.Where(x => x.ResourceGUID == resource.ResourceGUID && x.ProjectGUID == resource.ProjectGUID);
                foreach (var d in dbResource)
                { _dbState.Resources.Remove(d); }
            }
        }

        private void DeleteTaskFromDbIfDeletedInPrC(Guid taskGuid)
        {
            // Contains looks rows up by the primary key of the Tasks table, and the task GUID is
            // that key.
            if (_prcState.Tasks.Rows.Contains(taskGuid) == false)
            {
                var dbTask = _dbState.Tasks.Where(x => x.TaskGUID == taskGuid);
                foreach (var d in dbTask)
                { _dbState.Tasks.Remove(d); }
            }
        }

        private void DeleteAssignmentFromDbIfDeletedInPrC(Guid assignmentGuid)
        {
            if (_prcState.Assignments.Rows.Contains(assignmentGuid) == false)
            {
                var dbAssignment = _dbState.Assignments.Where(x => x.AssignmentGUID == assignmentGuid);
                foreach (var d in dbAssignment)
                { _dbState.Assignments.Remove(d); }
            }
        }

        private void DeletePendingStatusUpdates(Guid projectGuid)
        {
            // The statuses are collected first, because Local cannot be changed while it is being
            // enumerated.
            var statusesOfproject = new List<Garvilix.DBModelFramework.Statusing>();
            _dbState.Statusing.Where(x => x.ProjectGuid == projectGuid).Load();
            foreach (var sta in _dbState.Statusing.Local.Where(x => x.ProjectGuid == projectGuid))
            {
                // Any runs as a database query, so it sees assignments as stored, not the removals
                // still pending in the context.
                if (_dbState.Assignments.Any(x => x.AssignmentGUID == sta.AssignmentGuid))
                { statusesOfproject.Add(sta); }
            }

            foreach (var sta in statusesOfproject)
            {
                // The selected statuses are marked as belonging to items no longer in planning
                // before they are removed from the context below.
                sta.Status = (short)Static.StatusServer.SynchronisationStatus.PreviousUpdateItemNoLongerInPlanning;
                _dbState.Statusing.Attach(sta);
            }

            foreach (var sta in statusesOfproject)
            { _dbState.Statusing.Remove(sta); }
        }

        private void UpdateUserGuidsForResources()
        {
            // The users come from the repository, and their accounts are matched against the logon
            // name worked out for each resource.
            datasetUsers users = _prcRepository.GetUsers();
            // Both these accounts and the whole filter string below are lowercased, so the match
            // does not depend on case.
            foreach (datasetUsers.UsersRow user in users.Users)
            { user.WindowsAccount = user.WindowsAccount.ToLower(); }

            // Load brings the stored resources into the context; Local also holds the ones this
            // publish added, which a query of the set would not return before SaveChanges.
            _dbState.Resources.Load();
            foreach (var resource in _dbState.Resources.Local)
            {
                var resourceWindowsAccount = GetLogonNameForResource(resource);
                // Quotes are doubled for the filter expression. For example, o'brien becomes
                // WindowsAccount='o''brien', and a null account becomes '', which matches only
                // users with an empty account.
                var filterResourceWindowsAccount = "WindowsAccount='" + (resourceWindowsAccount ?? "").Replace("'", "''") + "'";
                var userRow = users.Users.Select(filterResourceWindowsAccount.ToLower());

                // When several users match, the first row is taken. Resources without a match keep
                // their current UserGUID.
                if (userRow.Any())
                {
                    var userRowTyped = (datasetUsers.UsersRow)userRow[0];
                    if (resource.UserGUID != userRowTyped.UserGUID)
                    { resource.UserGUID = userRowTyped.UserGUID; }
                }
            }
        }

        /// <summary>
        /// In version 3.5.264 the column IsActual was added to table AssignmentTds
        /// This method is used to add the value for this column when an assignmentTd from an old project file is being converted.
        /// Rule for mapping value for IsActual is that an assignmentTd which's date is passed today (see setting update_mode) => IsActual = true
        /// </summary>
        /// <param name="assignmentTD"></param>
        private void MigrateNewIsActualColumn(datasetPrC.AssignmentTDsRow assignmentTD)
        {
            // Only rows without an IsActual value are touched; a row that already has one is left
            // as it is.
            if (assignmentTD.IsIsActualNull())
            {
                // Mode 0 marks days before today as actual, while mode 2 also includes today. For
                // example, a row dated today becomes false under mode 0 and true under mode 2.
                if (_serverSettings.UpdateMode == 0)
                {
                   
                    if (assignmentTD.AssignmentTDDate < DateTime.Today.Date)
                    { assignmentTD.IsActual = true; }
                    else
                    { assignmentTD.IsActual = false; }
                    // After the value is set, the first dataset row with the same assignment and
                    // date is marked deleted.
                    _prcState.AssignmentTDs.Where(x => x.AssignmentGUID == assignmentTD.AssignmentGUID && x.AssignmentTDDate == assignmentTD.AssignmentTDDate)
                        .FirstOrDefault()
                        .Delete();
                }
                else if (_serverSettings.UpdateMode == 2)
                {
                    if (assignmentTD.AssignmentTDDate < DateTime.Today.Date.AddDays(1))
                    { assignmentTD.IsActual = true; }
                    else
                    { assignmentTD.IsActual = false; }

                    _prcState.AssignmentTDs.Where(x => x.AssignmentGUID == assignmentTD.AssignmentGUID && x.AssignmentTDDate == assignmentTD.AssignmentTDDate)
                        .FirstOrDefault()
                        .Delete();
                }
                else
                { throw new Exception(String.Format("Cannot migrate IsActualColumn. AssignmentTDGuid: {0}", assignmentTD.AssignmentTDGUID)); }
            }
        }

        /// <summary>
        /// Delegates to the helper, which decides the logon name used for the user lookup.
        /// </summary>
        private string GetLogonNameForResource(DBModelFramework.Resources resource)
        {
            return _prcHelper.DetermineWindowsLogonNameForResource(resource);
        }

        private int GetPublishWindowIgnoreTasksWithFinishOlderThanMonthsSettingValue()
        {
            int value;

            // The setting is looked up by key among the repository's configuration rows; when it
            // is missing, int.MaxValue is returned, which the caller treats as no window.
            var configuration = _prcRepository.GetConfiguration().Where(x => x.SettingKey == "PublishWindowIgnoreTasksWithFinishOlderThanMonths").FirstOrDefault();
            if (configuration == null)
            { return int.MaxValue; }

            try
            {
                // TryParse does not throw. An unparsable value leaves 0, which the caller turns
                // into a window starting today.
                Int32.TryParse(configuration.SettingValue, out value);
                return value;
            }
            catch
            { return int.MaxValue; }
        }
    }
}
