/*
 * Declares the data-access contract behind PrCService: GUID-keyed reads of projects, resources,
 * assignments, time-phased data, tasks, status rows and configuration, a project delete, two
 * writes, and transaction control. PrCService creates it through PrCRepositoryFactory, forwards
 * most calls unchanged and disposes it from its own Dispose.
 */
using System;
using System.Collections.Generic;
using Garvilix.DBModelFramework;

namespace Garvilix.Server.PSC
{
    internal interface IPrCRepository : IDisposable
    {

        void DeleteProject(Guid projectGuid);
        DBModelFramework.Projects GetProject(Guid projectGuid);
        IEnumerable<DBModelFramework.Projects> GetProjects();
        IEnumerable<DBModelFramework.Projects> GetProjects(Guid userGuid);

        /// <summary>
        /// PrCService passes here the resources matched by e-mail after setting their UserGUID,
        /// even when nothing matched.
        /// </summary>
        void InsertResourcesIntoDb(IEnumerable<Resources> resources);
        datasetUsers GetUsers();

        Resources GetResource(Guid resourceGuid, Guid projectGuid);
        IEnumerable<DBModelFramework.Resources> GetResources();
        IEnumerable<DBModelFramework.Resources> GetResources(Guid userGuid);
        IEnumerable<DBModelFramework.Resources> GetResources(string resourceName);

        DBModelFramework.Assignments GetAssignment(Guid assignmentGuid);
        IEnumerable<DBModelFramework.Assignments> GetAssignments(IEnumerable<Guid> resourceGuids);
        IEnumerable<DBModelFramework.AssignmentTDs> GetAssignmentTDs(Guid assignmentGuid);
        DBModelFramework.Tasks GetTask(Guid taskGuid);
        IEnumerable<DBModelFramework.Tasks> GetTasks(IEnumerable<Guid> resourceGuids);

        IEnumerable<DBModelFramework.Statusing> GetStatusing(Guid projectGuid);
        IEnumerable<DBModelFramework.Statusing> GetStatusing(IEnumerable<Guid> resourceGuids);
        IEnumerable<DBModelFramework.Statusing> GetStatusingByAssignment(Guid assignmentGuid);
        IEnumerable<DBModelFramework.StatusingHistory> GetStatusingHistory(Guid assignmentGuid);
        /// <summary>
        /// Receives the argument of SubmitStatusUpdates unchanged.
        /// </summary>
        void UpdateStatusUpdatesAndHistory(IEnumerable<Statusing> statusUpdates);
        IEnumerable<Configuration> GetConfiguration();

        /// <summary>
        /// PrCService forwards its own SetAutoCommit, Commit and Rollback here one to one.
        /// </summary>
        void SetAutoCommit(bool autoCommit);
        void Commit();
        void Rollback();
    }
}
