using System;
using System.Runtime.CompilerServices;
using System.Threading;
using Garvilix.Server.Model;

[assembly: InternalsVisibleTo("Garvilix.Server.Tests")]

namespace Garvilix.Server
{
    public sealed partial class HSC
    {
        private readonly object m_cycleLock = new object();

        /// <summary>
        /// Timer callback of the sync service, called every GarvilixTimerInterval. Only one cycle
        /// runs at a time: a tick that finds the previous cycle still running logs TRY_ENTER_FAILED
        /// and skips. No new cycle starts once IsStopping is set.
        /// </summary>
        public void GarvilixTimerElapsed(object state)
        {
            if (IsStopping)
            {
                return;
            }

            if (!Monitor.TryEnter(m_cycleLock))
            {
                _traceLog.Warning(TRY_ENTER_FAILED);
                return;
            }

            try
            {
                DoAllCycles();
            }
            finally
            {
                Monitor.Exit(m_cycleLock);
            }
        }

        /// <summary>
        /// Builds the context one user is synced with: the user, the settings from the HDA, a new
        /// sync cycle number, an own PSC without auto commit (so the user's changes are committed
        /// or rolled back as one unit), the groupware connector and the user's abos.
        /// </summary>
        internal IUserSynchronizationContext CreateAndInitUserContext(datasetUsers.UsersRow user)
        {
            IUserSynchronizationContext userCtx = new UserSynchronizationContext();
            userCtx.User = user;
            userCtx.UserSettings = m_IHDA.UserSettingsRead(user.UserGUID);
            _traceLog.SetUserCtx(ref userCtx);

            userCtx.CycleNumber = GetNewSyncCycle(ref userCtx);
            userCtx.Psc = CreateAndInitIPSC(m_serverSettings, false, false);
            SetIESCForUser(ref userCtx);

            if (!m_serverSettings.ServerIsReadOnly)
            {
                userCtx.Esc.PrepareMailbox();
            }

            userCtx.HscAbos = m_IHDA.AbosRead(user.UserGUID);

            if (ShouldCheckForMultipleGarvilixClientsUsage(ref userCtx))
            {
                CheckForMultipleGarvilixClientsUsage(ref userCtx);
            }

            return userCtx;
        }

        /// <summary>
        /// Checks the database before the users are synced. FastLane is switched off for this
        /// cycle when the database lacks its extensions, a missing ClientHostName extension is
        /// reported for the Caldarex layout, and users that are duplicated by Windows account
        /// without an e-mail address are deleted with their settings.
        /// </summary>
        private void HealthCheck(Guid psGuid)
        {
            if (m_serverSettings.FastLaneEnabled && !m_IHDA.HasFastLaneExtensions())
            {
                _traceLog.Warning("FastLane is enabled, but the Garvilix database lacks the FastLane extensions. FastLane is skipped in this cycle.");
                m_serverSettings.FastLaneEnabled = false;
            }

            if (m_serverSettings.BodyLayoutFor == "Caldarex" && !m_IHDA.HasCaldarexExtensions())
            {
                _traceLog.Warning("The Garvilix database lacks the ClientHostName extensions of the ODB actions that the layout Caldarex needs.");
            }

            foreach (datasetUsers.UsersRow user in m_IHDA.DuplicatedUsersWithoutEmailAddressRead().Users)
            {
                var userGuid = user.UserGUID.ToString();
                m_IHDA.UserSettingsDelete(userGuid);
                m_IHDA.UserDelete(userGuid);
                _traceLog.Warning("Duplicated user " + TraceLog.GetSensitiveDataString(user.WindowsAccount, m_serverSettings.LogSensitiveData) + " without e-mail address deleted. User Guid: " + userGuid);
            }
        }

        /// <summary>
        /// Brings userCtx.HscAbos in step with the PSC: auto-linked abos whose assignment is gone
        /// and manually linked tasks the PSC no longer returns are deleted, the others updated,
        /// new auto-link assignments added. The result is written to the HDA unless the server is
        /// read-only.
        /// </summary>
        private void AutoLinkUpdateAndDeleteAssignmentsAndUpdateAndDeleteManualLinkedTasks(ref IUserSynchronizationContext userCtx)
        {
            var autoLinkAssignments = AssignmentsReadForAutoLink(ref userCtx);

            AbosUpdateAndDelete(ref userCtx, autoLinkAssignments);
            AbosAddAndUpdate(userCtx.HscAbos, autoLinkAssignments);

            if (!m_serverSettings.ServerIsReadOnly)
            {
                m_IHDA.AbosUpdate(userCtx.HscAbos, userCtx.User.UserGUID);
            }
        }
    }
}
