/*
 * Reads and writes projects, resources, tasks, assignments, status updates and their history
 * through an Entity Framework context. Every query or save except GetUsers runs through
 * ExecuteInDatabaseContext. It opens one connection and one transaction on first use and keeps
 * them for later calls on the same instance. With auto-commit off, which is the default, that
 * transaction stays open until Commit, Rollback or Dispose, but the two upload methods commit on
 * their own. Resource rows are cached in memory after the first load and served from that cache
 * until Dispose clears it.
 */
using Garvilix.DBModelFramework;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Entity;
using System.Data.SqlClient;
using System.Linq;

namespace Garvilix.Server.PSC
{
    class PrCRepository : IPrCRepository, IDisposable
    {
        #region Properties

        /// <summary>
        /// Settings row; only its ConnectionStringGarvilixServerDB value is read here, both for the
        /// entity context and for GetUsers.
        /// </summary>
        ConfigData.ConfigRow _serverSettings;

        /// <summary>
        /// Created on the first ExecuteInDatabaseContext call and set back to null by Dispose, so a
        /// disposed instance builds a fresh context if it is used again.
        /// </summary>
        PrcEntityDataModel db;
        /// <summary>
        /// Transaction shared by every call on this instance; null means none is open, and each
        /// commit or rollback resets it to null so the next call begins a new one.
        /// </summary>
        DbContextTransaction ambientTransaction;
        /// <summary>
        /// When true, ExecuteInDatabaseContext commits after each action instead of leaving the
        /// transaction pending.
        /// </summary>
        bool autoCommit;

        /// <summary>
        /// Cache of all resource rows filled by GetResources(); the filtered resource lookups query
        /// this list instead of the database.
        /// </summary>
        IEnumerable<Resources> _localResources;

        #endregion

        #region Init

        /// <summary>
        /// Auto-commit starts off, so consecutive reads share one transaction until the caller
        /// commits or rolls back.
        /// </summary>
        public PrCRepository(ConfigData.ConfigRow serverSettings)
        {
            this._serverSettings = serverSettings;
            autoCommit = false;
        }

        /// <summary>
        /// Lazily sets up the connection and transaction, runs the action, then commits only when
        /// auto-commit is on. If the action throws, the commit step is skipped and the transaction
        /// stays open for a later Rollback or Dispose.
        /// </summary>
        void ExecuteInDatabaseContext(Action func)
        {
            if (db == null)
            {
                // The context needs an entity connection string, so the plain SQL connection
                // string is converted first.
                string entityConnString = EntityConnectionString.BuildEntityConnectionString(_serverSettings.ConnectionStringGarvilixServerDB);
                db = new PrcEntityDataModel(entityConnString);
                // Opening the connection explicitly keeps it open across queries, which the
                // long-lived transaction below relies on.
                db.Database.Connection.Open();
            }
            // A transaction left open by an earlier call is reused, so its uncommitted changes
            // stay visible to later queries.
            if (ambientTransaction == null) 
            {
                ambientTransaction = db.Database.BeginTransaction();
            }

            func();

            if (autoCommit && ambientTransaction != null)
            {
                ambientTransaction.Commit();
                ambientTransaction.Dispose();
                ambientTransaction = null;
            }
        }
        
        /// <summary>
        /// Affects only actions run afterwards; a transaction that is already open is not committed
        /// by switching this on.
        /// </summary>
        public void SetAutoCommit(bool autoCommit)
        {
            this.autoCommit = autoCommit;
        }

        /// <summary>
        /// Does nothing when no transaction is open; otherwise it makes pending SaveChanges results
        /// permanent.
        /// </summary>
        public void Commit()
        {
            if (ambientTransaction != null)
            {
                ambientTransaction.Commit();
                ambientTransaction.Dispose();
                ambientTransaction = null;
            }
        }

        /// <summary>
        /// Discards everything saved since the transaction began, including rows written by
        /// SaveChanges in earlier calls.
        /// </summary>
        public void Rollback()
        {
            if (ambientTransaction != null)
            {
                ambientTransaction.Rollback();
                ambientTransaction.Dispose();
                ambientTransaction = null;
            }
        }

        /// <summary>
        /// Pending work is rolled back rather than committed, the resource cache is dropped, and
        /// the connection is closed before the context is disposed.
        /// </summary>
        public void Dispose()
        {
            _localResources = null;
            if (ambientTransaction != null) Rollback();
            if (db != null)
            {
                db.Database.Connection.Close();
                db.Dispose();
                db = null;
            }
        }

        #endregion

        #region general
        /// <summary>
        /// Deletes a project and its dependent rows in one SaveChanges. AssignmentTDs are removed
        /// before assignments, assignments before tasks, and resources before the project. The
        /// deletes are not committed here unless auto-commit is on.
        /// </summary>
        public void DeleteProject(Guid projectGuid)
        {
            ExecuteInDatabaseContext(() =>
            {
                // Statusing and StatusingHistory carry the project GUID themselves, so they are
                // removed by a direct filter.
                db.Statusing.RemoveRange(db.Statusing.Where(s => s.ProjectGuid == projectGuid).ToList());
                db.StatusingHistory.RemoveRange(db.StatusingHistory.Where(s => s.ProjectGuid == projectGuid).ToList());
                var tasks = db.Tasks.Where(t => t.ProjectGUID == projectGuid).ToList();
                // Task and assignment GUIDs are taken from lists already loaded, and Contains
                // passes them to the database as a list of values.
                var taskGuids = tasks.Select(t => t.TaskGUID);
                var assignments = db.Assignments.Where(a => taskGuids.Contains(a.TaskGUID)).ToList();
                var assignmentGuids = assignments.Select(a => a.AssignmentGUID);
                var assignmentTDs = db.AssignmentTDs.Where(td => assignmentGuids.Contains(td.AssignmentGUID)).ToList();
                db.AssignmentTDs.RemoveRange(assignmentTDs);
                db.Assignments.RemoveRange(assignments);
                db.Tasks.RemoveRange(tasks);
                db.Resources.RemoveRange(db.Resources.Where(r => r.ProjectGUID == projectGuid).ToList());
                db.Projects.RemoveRange(db.Projects.Where(p => p.ProjectGUID == projectGuid).ToList());
                db.SaveChanges();
            });
        } 
        #endregion

        #region Projects

        /// <summary>
        /// Returns null when no project has this GUID.
        /// </summary>
        public DBModelFramework.Projects GetProject(Guid projectGuid)
        {
            DBModelFramework.Projects project = null;
            ExecuteInDatabaseContext(() =>
            {
                project = db.Projects.Where(p => p.ProjectGUID == projectGuid).FirstOrDefault();
            });
            return project;
        }

        public IEnumerable<DBModelFramework.Projects> GetProjects()
        {
            List<DBModelFramework.Projects> projects = null;
            ExecuteInDatabaseContext(() =>
            {
                projects = db.Projects.ToList();
            });
            return projects;
        }

        /// <summary>
        /// Returns the projects in which the user has at least one resource row. The projectGuids
        /// query is not materialized, so it is composed into the project query.
        /// </summary>
        public IEnumerable<DBModelFramework.Projects> GetProjects(Guid userGuid)
        {
            List<DBModelFramework.Projects> projects = null;
            ExecuteInDatabaseContext(() =>
            {
                var projectGuids = db.Resources.Where(r => r.UserGUID == userGuid)
                    .Select(r => r.ProjectGUID).Distinct();
                projects = db.Projects
                    .Where(p => projectGuids.Any(x => x == p.ProjectGUID)).ToList();
            });
            return projects;
        }

        #endregion

        #region Users
        /// <summary>
        /// Uses its own SqlConnection, outside the shared context and its transaction. Every column
        /// of dbo.Users is loaded into the dataset's "Users" table.
        /// </summary>
        public datasetUsers GetUsers()
        {
            SqlDataAdapter da = new SqlDataAdapter("Select * from dbo.Users", new SqlConnection(_serverSettings.ConnectionStringGarvilixServerDB));
            datasetUsers usersData = new datasetUsers();
            da.Fill(usersData, "Users");
            return usersData;
        }
        #endregion

        #region Resources
        /// <summary>
        /// Returns the resource with the GUIDs
        /// </summary>
        public Resources GetResource(Guid resourceGuid, Guid projectGuid)
        {
            Resources resource = null;
            // Fills the cache first, so only the first resource lookup of an instance reads the
            // database.
            if (_localResources == null)
            {
                _localResources = GetResources();
            }
            ExecuteInDatabaseContext(() =>
            {
                // First throws InvalidOperationException when no cached resource matches both
                // GUIDs, whereas the other single-row getters return null.
                resource = _localResources.Where(r => r.ResourceGUID == resourceGuid &&
                    r.ProjectGUID == projectGuid).First();
            });
            return resource;
        }

        /// <summary>
        /// Returns the list of all resources of all projects
        /// </summary>
        public IEnumerable<Resources> GetResources()
        {
            List<Resources> resources = null;
            // The database is read only while the cache is empty; later calls reuse the loaded
            // list.
            if (_localResources == null)
            {
                ExecuteInDatabaseContext(() =>
                {
                    _localResources = db.Resources.ToList();
                });
            }
            // Returns a new list, so callers can add or remove items without touching the cache.
            // The entity objects in it are still the cached ones.
            resources = _localResources.ToList();
            return resources;
        }

        public IEnumerable<Resources> GetResources(Guid userGuid)
        {
            List<Resources> resources = null;
            if (_localResources == null)
            {
                _localResources = GetResources();
            }
            ExecuteInDatabaseContext(() =>
            {
                // Filters the cached rows in memory, so resources written after the cache was
                // filled are not seen.
                resources = _localResources.Where(r => r.UserGUID == userGuid).ToList();
            });
            return resources;
        }

        public IEnumerable<Resources> GetResources(String resourceName)
        {
            List<Resources> resources = null;
            if (_localResources == null)
            {
                _localResources = GetResources();
            }
            ExecuteInDatabaseContext(() =>
            {
                // Compares lowercased names, so "Anna" matches "ANNA". A null argument or a cached
                // resource with a null name raises NullReferenceException.
                resources = _localResources.Where(r => r.ResourceName.ToLower() == resourceName.ToLower()).ToList();
            });
            return resources;
        }

        #endregion

        #region Assignments

        /// <summary>
        /// Returns null when no assignment has this GUID.
        /// </summary>
        public Assignments GetAssignment(Guid assignmentGuid)
        {
            Assignments assignment = null;
            ExecuteInDatabaseContext(() =>
            {
                assignment = db.Assignments.Where(a => a.AssignmentGUID == assignmentGuid).FirstOrDefault();
            });
            return assignment;
        }

        /// <summary>
        /// Returns every time-distribution row of the assignment; an unknown GUID gives an empty
        /// list.
        /// </summary>
        public IEnumerable<AssignmentTDs> GetAssignmentTDs(Guid assignmentGuid)
        {
            List<AssignmentTDs> assignmentTDs = null;
            ExecuteInDatabaseContext(() =>
            {
                assignmentTDs = db.AssignmentTDs.Where(a => a.AssignmentGUID == assignmentGuid).ToList();
            });
            return assignmentTDs;
        }

        /// <summary>
        /// Returns list of assignments for all resource ids
        /// </summary>
        /// <param name="resourceGuids">the list of resource guids</param>
        public IEnumerable<Assignments> GetAssignments(IEnumerable<Guid> resourceGuids)
        {
            List<Assignments> assignments = null;
            ExecuteInDatabaseContext(() =>
            {
                // Returns assignments whose ResourceGUID appears in the given list; an empty list
                // gives an empty result.
                assignments = db.Assignments.Where(a => resourceGuids.Any(g => g == a.ResourceGUID)).ToList();
            });
            return assignments;
        }

        #endregion

        #region Tasks
        /// <summary>
        /// Finds tasks by way of the assignments of the given resources. Distinct drops a task GUID
        /// repeated when several resources share a task.
        /// </summary>
        public IEnumerable<DBModelFramework.Tasks> GetTasks(IEnumerable<Guid> resourceGuids)
        {
            List<DBModelFramework.Tasks> tasks = null;
            ExecuteInDatabaseContext(() =>
            {
                var taskGuids = db.Assignments.Where(a => resourceGuids.Any(g => g == a.ResourceGUID))
                    .Select(a => a.TaskGUID).Distinct();
                tasks = db.Tasks.Where(t => taskGuids.Any(g => g == t.TaskGUID)).ToList();
            });
            return tasks;
        }

        /// <summary>
        /// Returns null when no task has this GUID.
        /// </summary>
        public DBModelFramework.Tasks GetTask(Guid taskGuid)
        {
            DBModelFramework.Tasks task = null;
            ExecuteInDatabaseContext(() =>
            {
                task = db.Tasks.Where(t => t.TaskGUID == taskGuid).FirstOrDefault();
            });
            return task;
        }

        #endregion

        #region Status Updates

        /// <summary>
        /// Returns the status updates for the specified project GUID
        /// </summary>
        /// <param name="projectGuid">the project's GUID</param>
        public IEnumerable<Statusing> GetStatusing(Guid projectGuid)
        {
            List<Statusing> statusings = null;
            ExecuteInDatabaseContext(() =>
            {
                // Only open status updates are read here; finished ones have been moved to
                // StatusingHistory.
                statusings = db.Statusing.Where(s => s.ProjectGuid == projectGuid).ToList();
            });
            return statusings;
        }

        /// <summary>
        /// Returns the status updates for the specified resource GUIDs
        /// </summary>
        /// <param name="resourceGuids">the list of resource guids</param>
        public IEnumerable<Statusing> GetStatusing(IEnumerable<Guid> resourceGuids)
        {
            List<Statusing> statusings = null;
            ExecuteInDatabaseContext(() =>
            {
                statusings = db.Statusing.Where(s => resourceGuids.Any(g => g == s.ResourceGuid)).ToList();
            });
            return statusings;
        }

        public IEnumerable<Statusing> GetStatusingByAssignment(Guid assignmentGuid)
        {
            List<Statusing> statusings = null;
            ExecuteInDatabaseContext(() =>
            {
                statusings = db.Statusing.Where(s => s.AssignmentGuid == assignmentGuid).ToList();
            });
            return statusings;
        }

        #endregion

        #region Upload

        /// <summary>
        /// Inserts new resources and updates existing ones, and always commits at the end, whatever
        /// the auto-commit setting.
        /// </summary>
        public void InsertResourcesIntoDb(IEnumerable<Resources> resources)
        {
            // The GUID projection is lazy and enumerates the input again when the query below
            // runs.
            IEnumerable<Guid> resourceGuids = resources.Select(r => r.ResourceGUID);
            ExecuteInDatabaseContext(() =>
            {
                // Load brings all matching rows into the context's Local set with one query, so
                // the per-item lookup below needs no further round trip.
                db.Resources.Where(r => resourceGuids.Any(x => x == r.ResourceGUID)).Load();
                foreach (var resource in resources)
                {
                    {
                        // Reading Local runs change detection over every tracked entity, so it is
                        // turned off during the lookup and back on before the entity is edited.
                        db.Configuration.AutoDetectChangesEnabled = false;
                        var r = db.Resources.Local
                            .Where(x => x.ResourceGUID == resource.ResourceGUID && x.ProjectGUID == resource.ProjectGUID)
                            .FirstOrDefault();
                        db.Configuration.AutoDetectChangesEnabled = true;
                        // A match needs both GUIDs. For example, a row with the same ResourceGUID
                        // but another ProjectGUID is not matched, so the input is added as a new
                        // entity.
                        if (r != null)
                        {
                            r.ResourceCustomFields = resource.ResourceCustomFields;
                            r.ResourceEmailAddress = resource.ResourceEmailAddress;
                            r.ResourceName = resource.ResourceName;
                            r.ResourceNotes = resource.ResourceNotes;
                            r.ResourceWindowsAccount = resource.ResourceWindowsAccount;
                            r.UserGUID = resource.UserGUID;
                        }
                        else
                            db.Resources.Add(resource);
                    }
                }
                db.SaveChanges();
                // Committing here sets the transaction to null, so the auto-commit step in
                // ExecuteInDatabaseContext finds nothing left to commit.
                Commit();
            });
        }

        /// <summary>
        /// Compares the fields one by one, strings by value. StatusUpdateGuid, WorkValue and
        /// PercentWorkComplete are not compared, so two entries that differ only in those count as
        /// alike.
        /// </summary>
        public bool IsLikeOldEntry(Statusing entry, Statusing statusUpdate)
        {
            return entry.AboGuid == statusUpdate.AboGuid &&
                entry.AssignmentGuid == statusUpdate.AssignmentGuid &&
                entry.ProjectGuid == statusUpdate.ProjectGuid &&
                entry.TaskGuid == statusUpdate.TaskGuid &&
                entry.ResourceGuid == statusUpdate.ResourceGuid &&
                entry.IsAppointment == statusUpdate.IsAppointment &&
                entry.TdDate == statusUpdate.TdDate &&
                entry.IsActual == statusUpdate.IsActual &&
                entry.AppStart == statusUpdate.AppStart &&
                entry.AppEnd == statusUpdate.AppEnd &&
                entry.Status == statusUpdate.Status &&
                entry.SendDate == statusUpdate.SendDate &&
                entry.ProjectName == statusUpdate.ProjectName &&
                entry.TaskName == statusUpdate.TaskName &&
                entry.ResourceName == statusUpdate.ResourceName &&
                entry.WorkValueOld == statusUpdate.WorkValueOld &&
                entry.PercentWorkCompleteOld == statusUpdate.PercentWorkCompleteOld &&
                entry.CustomFields == statusUpdate.CustomFields &&
                entry.Type == statusUpdate.Type;
        }

        /// <summary>
        /// Applies incoming status updates. Confirmed, rejected and timed-out updates are moved to
        /// history. Others are added or overwrite their stored row, or delete it when nothing
        /// compared has changed. Everything is saved and committed at the end.
        /// </summary>
        public void UpdateStatusUpdatesAndHistory(IEnumerable<Statusing> statusUpdates)
        {
            IEnumerable<Guid> updateGuids = statusUpdates.Select(u => u.StatusUpdateGuid);
            ExecuteInDatabaseContext(() =>
            {
                // Loads the stored rows for all incoming GUIDs at once; only the final-status
                // branch below uses this list.
                var statusings = db.Statusing.Where(s => updateGuids.Any(g => g == s.StatusUpdateGuid)).ToList();

                foreach (var statusUpdate in statusUpdates)
                {
                    // Each of these three statuses ends an update: it is copied into history and
                    // removed from Statusing.
                    if (statusUpdate.Status == (int)StatusUpdateStatus.Confirmed ||
                        statusUpdate.Status == (int)StatusUpdateStatus.Rejected ||
                        statusUpdate.Status == (int)StatusUpdateStatus.Timeout)
                    {
                        StatusingHistory sh = new StatusingHistory();
                        sh.StatusUpdateGuid = statusUpdate.StatusUpdateGuid;
                        sh.AboGuid = statusUpdate.AboGuid;
                        sh.AssignmentGuid = statusUpdate.AssignmentGuid;
                        sh.ProjectGuid = statusUpdate.ProjectGuid;
                        sh.TaskGuid = statusUpdate.TaskGuid;
                        sh.ResourceGuid = statusUpdate.ResourceGuid;
                        sh.IsAppointment = statusUpdate.IsAppointment;
                        sh.TdDate = statusUpdate.TdDate;
                        sh.WorkValue = statusUpdate.WorkValue;
                        sh.IsActual = statusUpdate.IsActual;
                        sh.PercentWorkComplete = statusUpdate.PercentWorkComplete;
                        sh.AppStart = statusUpdate.AppStart;
                        sh.AppEnd = statusUpdate.AppEnd;
                        sh.Status = statusUpdate.Status;
                        sh.SendDate = statusUpdate.SendDate;
                        sh.ProjectName = statusUpdate.ProjectName;
                        sh.TaskName = statusUpdate.TaskName;
                        sh.ResourceName = statusUpdate.ResourceName;
                        // The change date is the server's local time when the update is processed,
                        // not a value taken from the update.
                        sh.StatusChangedDate = DateTime.Now;
                        sh.WorkValueOld = statusUpdate.WorkValueOld;
                        sh.PercentWorkCompleteOld = statusUpdate.PercentWorkCompleteOld;
                        sh.CustomFields = statusUpdate.CustomFields;
                        sh.Type = statusUpdate.Type;

                        var old = statusings.Where(s => s.StatusUpdateGuid == statusUpdate.StatusUpdateGuid).FirstOrDefault();
                        // When there is no stored row with this GUID, the final-status update is
                        // dropped: it is neither added to history nor stored.
                        if (old != null)
                        {
                            db.StatusingHistory.Add(sh);
                            db.Statusing.Remove(old);
                        }
                    }
                    else
                    {
                        // Find checks the entities the context already tracks before querying, so
                        // a row added earlier in this loop with the same GUID is found.
                        Statusing old = db.Statusing.Find(statusUpdate.StatusUpdateGuid);
                        if (old != null)
                        {
                            if (IsLikeOldEntry(old, statusUpdate))
                            {
                                // das hat sich nicht geändert, also gibt es auch keine neue Aktualisierung
                                db.Statusing.Remove(old);
                            }
                            else
                            {
                                // Every field except StatusUpdateGuid is overwritten on the
                                // tracked entity; SaveChanges below writes the changes.
                                old.AboGuid = statusUpdate.AboGuid;
                                old.AssignmentGuid = statusUpdate.AssignmentGuid;
                                old.ProjectGuid = statusUpdate.ProjectGuid;
                                old.TaskGuid = statusUpdate.TaskGuid;
                                old.ResourceGuid = statusUpdate.ResourceGuid;
                                old.IsAppointment = statusUpdate.IsAppointment;
                                old.TdDate = statusUpdate.TdDate;
                                old.WorkValue = statusUpdate.WorkValue;
                                old.IsActual = statusUpdate.IsActual;
                                old.PercentWorkComplete = statusUpdate.PercentWorkComplete;
                                old.AppStart = statusUpdate.AppStart;
                                old.AppEnd = statusUpdate.AppEnd;
                                old.Status = statusUpdate.Status;
                                old.SendDate = statusUpdate.SendDate;
                                old.ProjectName = statusUpdate.ProjectName;
                                old.TaskName = statusUpdate.TaskName;
                                old.ResourceName = statusUpdate.ResourceName;
                                old.WorkValueOld = statusUpdate.WorkValueOld;
                                old.PercentWorkCompleteOld = statusUpdate.PercentWorkCompleteOld;
                                old.CustomFields = statusUpdate.CustomFields;
                                old.Type = statusUpdate.Type;
                            }
                        }
                        else
                            db.Statusing.Add(statusUpdate);
                    }
                }

                // Additions, removals and edits from all branches go out in this single
                // SaveChanges, and Commit makes them permanent.
                db.SaveChanges();
                Commit();
            });
        }

        public IEnumerable<StatusingHistory> GetStatusingHistory(Guid assignmentGuid)
        {
            List<StatusingHistory> statusingHistories = null;
            ExecuteInDatabaseContext(() =>
            {
                // Returns the finished updates that were moved here for the assignment; an unknown
                // GUID gives an empty list.
                statusingHistories = db.StatusingHistory.Where(s => s.AssignmentGuid == assignmentGuid).ToList();
            });
            return statusingHistories;
        }

        #endregion

        #region Configuration
        public IEnumerable<Configuration> GetConfiguration()
        {
            List<Configuration> configurations = null;
            ExecuteInDatabaseContext(() =>
            {
                // Loads every row of PrCConfiguration without a filter.
                configurations = db.PrCConfiguration.ToList();
            });
            return configurations;
        }
        #endregion
    }
}
