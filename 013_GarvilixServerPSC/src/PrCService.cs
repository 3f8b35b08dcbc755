/*
 * Implements IPrCService on top of one IPrCRepository created in the constructor, using PrCHelper
 * to convert account names and the trace log for warnings. Most methods forward to the repository.
 * User-to-resource linking first resolves a Windows account to a resource's e-mail address and
 * then matches resources by that address. Transaction calls and Dispose are forwarded too, so
 * callers control commit behaviour and the repository's lifetime through this object.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Garvilix.DBModelFramework;
using Garvilix.Server.PSC;
using System.Data;

namespace Garvilix.Server.PSC
{
    internal class PrCService : IPrCService
    {
        private readonly ConfigData.ConfigRow _serverSettings;
        private IPrCRepository _prcRepository;
        private PrCHelper _prcHelper;
        private ITraceLog _traceLog;

        public PrCService(ref ITraceLog _traceLog, ConfigData.ConfigRow serverSettings)
        {
            this._traceLog = _traceLog;
            _serverSettings = serverSettings;
            // A new factory is made here, so each PrCService gets its own repository and does not
            // share one.
            _prcRepository = new PrCRepositoryFactory().GetPrCRespository(_serverSettings);
            _prcHelper = new PrCHelper(serverSettings);
        }

        public void DeleteProjectPlan(Guid projectGuid)
        {
            _prcRepository.DeleteProject(projectGuid);
        }

        public DBModelFramework.Projects GetProject(Guid projectGuid)
        {
            return _prcRepository.GetProject(projectGuid);
        }

        public IEnumerable<DBModelFramework.Projects> GetProjects(Guid userGuid)
        {
            return _prcRepository.GetProjects(userGuid);
        }

        public IEnumerable<DBModelFramework.Projects> GetProjects()
        {
            return _prcRepository.GetProjects();
        }

        public bool IsProjectPublished(Guid projectGuid)
        {
            if (_prcRepository.GetProject(projectGuid) == null)
                return false;

            return true;
        }

        public int GetEnvironmentType()
        {
            if (_serverSettings.ClaimsBasedAuthenticationEnabled)
            {
                //Online
                return 1;
            }

            //OnPremise
            return 0;
        }

        public void UpdateUserGuidForCurrentUserResource(datasetUsers.UsersRow user)
        {
            var emailOfUser = string.Empty;
            try
            {
                // GetEMailAddress returns an empty string when no resource matches. A matching
                // resource with a null address returns null, and ToLower then throws; that
                // exception is logged and rethrown, as is the one for a null user.
                emailOfUser = GetEMailAddress(user.WindowsAccount)
                    .ToLower();
            }
            catch
            {
                _traceLog.Warning("No email found for user " + user.WindowsAccount +
                                  ". Please make sure that the primary email address is set in Active Directory.");
                throw;
            }


            var resources = _prcRepository.GetResources();
            // Matching is by lower-cased e-mail address; an empty user address or a resource with
            // no address never matches.
            var resourcesOfUser = resources.Where(resource => emailOfUser.Length > 0 && resource.ResourceEmailAddress?.ToLower() == emailOfUser);
            // resourcesOfUser is a deferred query, so Count, the loop and the insert each run the
            // filter again against resources.
            if (resourcesOfUser.Count() <= 0)
            {
                _traceLog.Warning("No resources found with email address " + emailOfUser +
                                  ". Please make sure that the email addresses are set correctly in PWA / Project Client.");
            }

            foreach (var resource in resourcesOfUser)
            {
                resource.UserGUID = user.UserGUID;
            }

            // Called even when nothing matched, in which case it receives an empty sequence.
            _prcRepository.InsertResourcesIntoDb(resourcesOfUser);
        }

        public string GetEMailAddress(string windowsAccount)
        {
            string resultEMail = "";
            IEnumerable<Resources> allResources = _prcRepository.GetResources();
            try
            {
                // Logon names are compared ignoring case under the current culture, and resources
                // without an account yield null and never match a non-null account. First throws
                // when nothing matches, and the catch turns that into an empty string.
                var resourceOfUser = allResources.Where(r => string.Equals(_prcHelper.DetermineWindowsLogonNameForResource(r)
                    , windowsAccount, StringComparison.CurrentCultureIgnoreCase))
                    .First();
                resultEMail = resourceOfUser.ResourceEmailAddress;
                // A matching resource with an empty or null address is logged, but that value is
                // still returned.
                if (string.IsNullOrEmpty(resultEMail))
                {
                    _traceLog.Warning("GetEMailAddress: No email address found for user " + windowsAccount);
                }

                return resultEMail;
            }
            catch
            {
                _traceLog.Warning("GetEMailAddress Exception: No email address found for user " + windowsAccount);
                return string.Empty;
            }
        }

        public datasetUsers.UsersRow GetGarvilixUser(string winAccount)
        {
            // Single quotes are doubled so the account is a valid DataTable filter literal, e.g.
            // a'b becomes 'a''b'. Indexing [0] throws when no user row matches.
            var result = _prcRepository.GetUsers().Users.Select("WindowsAccount='" + winAccount?.Replace("'", "''") + "'")[0];
            return (datasetUsers.UsersRow)result;
        }

        public Resources GetResource(Guid resourceGuid, Guid projectGuid)
        {
            return _prcRepository.GetResource(resourceGuid, projectGuid);
        }

        public Resources GetFirstResourceByName(string resourceName)
        {
            // Returns null when no resource has that name. When several do, the repository's order
            // decides which one is returned.
            return _prcRepository.GetResources(resourceName).FirstOrDefault();
        }

        public IEnumerable<Resources> GetResources(Guid userGuid)
        {
            return _prcRepository.GetResources(userGuid);
        }

        public IEnumerable<Resources> GetResources()
        {
            return _prcRepository.GetResources();
        }

        public Assignments GetAssignment(Guid assignmentGuid)
        {
            return _prcRepository.GetAssignment(assignmentGuid);
        }

        public IEnumerable<AssignmentTDs> GetAssignmentTDsForAssignmentGuid(Guid assignmentGuid)
        {
            return _prcRepository.GetAssignmentTDs(assignmentGuid);
        }

        public IEnumerable<Assignments> GetAssignmentsByResources(IEnumerable<Guid> resourceGuids)
        {
            return _prcRepository.GetAssignments(resourceGuids);
        }

        public IEnumerable<Tasks> GetTasksByResources(IEnumerable<Guid> resourceGuids)
        {
            return _prcRepository.GetTasks(resourceGuids);
        }

        public Tasks GetTask(Guid taskGuid)
        {
            return _prcRepository.GetTask(taskGuid);
        }

        public IEnumerable<Statusing> GetStatusUpdatesForProject(Guid projectGuid, DateTime periodStart, DateTime periodEnd)
        {
            // periodStart's time of day is ignored. OrderBy is a stable sort, so the result is
            // sorted by TdDate and, within one date, by AssignmentGuid.
            var statusUpdates = _prcRepository.GetStatusing(projectGuid)
                .Where(x => x.TdDate.Date >= periodStart.Date && x.TdDate <= periodEnd.Date)
                .OrderBy(x => x.AssignmentGuid)
                .OrderBy(x => x.TdDate);
            return statusUpdates;
        }

        public IEnumerable<StatusingHistory> GetStatusUpdateHistoryForAssignment(Guid assignmentGuid)
        {
            return _prcRepository.GetStatusingHistory(assignmentGuid);
        }

        public IEnumerable<Statusing> GetStatusUpdatesByResources(IEnumerable<Guid> resourceGuids)
        {
            return _prcRepository.GetStatusing(resourceGuids);
        }

        /// <summary>
        /// Status rows reach the repository unchanged; no validation or filtering happens here.
        /// </summary>
        public void SubmitStatusUpdates(IEnumerable<Statusing> statusUpdates)
        {
            _prcRepository.UpdateStatusUpdatesAndHistory(statusUpdates);
        }

        public IEnumerable<Statusing> GetStatusUpdatesForAssignment(Guid assignmentGuid)
        {
            return _prcRepository.GetStatusingByAssignment(assignmentGuid);
        }

        public IEnumerable<Configuration> GetConfiguration()
        {
            return _prcRepository.GetConfiguration();
        }

        /// <summary>
        /// Transaction control goes straight to the repository; the service keeps no transaction
        /// state of its own.
        /// </summary>
        public void SetAutoCommit(bool autoCommit)
        {
            _prcRepository.SetAutoCommit(autoCommit);
        }

        public void Commit()
        {
            _prcRepository.Commit();
        }

        public void Rollback()
        {
            _prcRepository.Rollback();
        }

        /// <summary>
        /// Disposing the service disposes its repository, which came from a per-service factory.
        /// </summary>
        public void Dispose()
        {
            _prcRepository.Dispose();
        }
    }
}
