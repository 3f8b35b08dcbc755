/*
 * Public contract for the project-data service, implemented by PrCService and handed out by
 * PrCServiceFactory. Most members map to one IPrCRepository call. The members that add logic
 * resolve users to resources by e-mail or logon name, filter status rows by period, and report
 * publish state and environment type.
 */
using System;
using System.Collections.Generic;
using Garvilix.DBModelFramework;

namespace Garvilix.Server.PSC
{
    public interface IPrCService : IDisposable
    {
        void SetAutoCommit(bool autoCommit);
        void Commit();
        void Rollback();

        void DeleteProjectPlan(Guid projectGuid);
        DBModelFramework.Projects GetProject(Guid projectGuid);
        IEnumerable<DBModelFramework.Projects> GetProjects(Guid userGuid);
        IEnumerable<DBModelFramework.Projects> GetProjects();
        /// <summary>
        /// True exactly when GetProject returns a project for the GUID.
        /// </summary>
        bool IsProjectPublished(Guid projectGuid);
        /// <summary>
        /// PrCService returns 1 when claims-based authentication is enabled and 0 otherwise.
        /// </summary>
        int GetEnvironmentType();

        /// <summary>
        /// Links the user to every resource whose e-mail address matches the user's, then writes
        /// those resources back.
        /// </summary>
        void UpdateUserGuidForCurrentUserResource(datasetUsers.UsersRow user);
        string GetEMailAddress(string windowsAccount);
        datasetUsers.UsersRow GetGarvilixUser(string winAccount);

        Resources GetResource(Guid resourceGuid, Guid projectGuid);
        Resources GetFirstResourceByName(string resourceName);
        IEnumerable<Resources> GetResources(Guid userGuid);
        IEnumerable<Resources> GetResources();
        
        Assignments GetAssignment(Guid assignmentGuid);
        IEnumerable<AssignmentTDs> GetAssignmentTDsForAssignmentGuid(Guid assnGuid);
        IEnumerable<Assignments> GetAssignmentsByResources(IEnumerable<Guid> resouceGuids);
        IEnumerable<Tasks> GetTasksByResources(IEnumerable<Guid> resourceGuids);
        Tasks GetTask(Guid taskGuid);

        IEnumerable<Statusing> GetStatusUpdatesForProject(Guid projectGuid, DateTime periodStart, DateTime periodEnd);
        IEnumerable<Statusing> GetStatusUpdatesForAssignment(Guid assignmentGuid);
        IEnumerable<Statusing> GetStatusUpdatesByResources(IEnumerable<Guid> resourceGuids);

        void SubmitStatusUpdates(IEnumerable<Statusing> statusUpdates);
        IEnumerable<StatusingHistory> GetStatusUpdateHistoryForAssignment(Guid assignmentGuid);

        IEnumerable<Configuration> GetConfiguration();
    }
}
