/*
 * Handles change-log entries that report an app deleted in ESC. Priority claims entries of type
 * DeletedInESC. When exactly one HSC app matches, Action removes its mappings and then the app
 * itself. Depending on whether the app is split, whether it is the user's own task, whether
 * write-back is enabled and whether it is an absence, Action then either cancels the abo's
 * subscription or removes the app from PSC. Copies taken before any deletion let the catch block
 * recreate whatever was already removed before it rethrows.
 */
using Microsoft.VisualBasic;
using System;
using System.Net;

namespace Garvilix.Server
{
    public class RuleDeletedInESC : GarvilixRule
    {
        public RuleDeletedInESC(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator)
            : base(ref _traceLog, hsc, ref userCtx, ref escAppsValidator)
        {
        }

        public override bool EndPoint()
        {
            return true;
        }

        /// <summary>
        /// The base call runs first. The condition flag is set only for DeletedInESC, but 5 is
        /// returned for every entry, matching or not.
        /// </summary>
        public override int Priority(datasetChangeLog.ChangeLogRow rowChange)
        {
            base.Priority(rowChange);
            if (rowChange.ChangeType == (int)ChangeLogType.DeletedInESC)
                m_conditionIsTrue = true;
            return 5;
        }

        public override void Action()
        {
            string taskInfo = "";
            bool appsDeleted = false;
            bool mappingsDeleted = false;
            datasetApps oldApps = null;
            datasetMappings oldMappings = null;

            try
            {
                var hscApps = m_HSC.HscAppRead(m_rowChange.AppGuid);
                datasetApps.AppsRow hscApp = null;

                // With zero or several rows nothing is deleted and no history is written, but
                // base.Action still runs.
                if (hscApps.Apps.Rows.Count == 1)
                {
                    // Store old data en case of cleanup
                    hscApp = hscApps.Apps[0];
                    taskInfo = TraceLog.GetAppString(hscApp, m_serverSettings.LogSensitiveData);
                    // The copy and the mapping read happen before either delete, because they are
                    // the only source for the rollback in the catch block.
                    oldApps = (datasetApps)hscApps.Copy();
                    oldMappings = m_HSC.MappingRead(hscApp.APP_GUID);

                    // Mappings go before the app. Each flag is set only after its delete returns,
                    // so the rollback recreates just the steps that actually completed.
                    m_HSC.MappingDelete(hscApp.APP_GUID);
                    mappingsDeleted = true;

                    m_HSC.HscAppDelete(hscApp.APP_GUID);
                    appsDeleted = true;

                    // Unsplit apps only get their subscription cancelled. Split apps are removed
                    // from PSC in two cases: when the app is the user's task and write-back is on,
                    // which uses the configured update mode, or when it is the user's absence task
                    // and write-back is off, which uses WithoutFinish. Any other split app is left
                    // in PSC.
                    if (!get_IsSplitted(hscApp))
                    {
                        m_HSC.CancelSubscriptionbyAboGuid(hscApp.ALL_ABOGUID, true);
                    }
                    else if (m_serverSettings.WriteBack && get_IsMyTask(hscApp))
                    {
                        DeleteInASandPSBySplitPartsWithEvent(hscApps, hscApp, oldApps, (ConfigDataDAL.UpdateMode)Conversions.ToInteger(m_serverSettings.UpdateMode));
                    }
                    else if (!m_serverSettings.WriteBack && get_IsMyTask(hscApp) && get_IsAbsenceTask(hscApp))
                    {
                        DeleteInASandPSBySplitPartsWithEvent(hscApps, hscApp, oldApps, ConfigDataDAL.UpdateMode.WithoutFinish);
                    }

                    // A null is passed as the new state because the app no longer exists.
                    m_HSC.HistoryWriteEntry(hscApp, null, m_rowChange, ChangeLogDAL.ActionTypes.Delete);
                }

                // Do always
                base.Action();
            }
            catch (Exception exc)
            {
                // If restoring fails too, the identifiers and the two progress flags are attached
                // to the original exception. It is that original exception that is rethrown, not
                // the cleanup one.
                try
                {
                    if (mappingsDeleted)
                        m_HSC.MappingAdd(oldMappings);
                    if (appsDeleted)
                        m_HSC.HscAppCreate(oldApps);
                }
                catch (Exception cleanupEx)
                {
                    exc.Data.Add("CleanupException", cleanupEx);
                    exc.Data.Add("AppGuid", m_rowChange.AppGuid);
                    exc.Data.Add("AboGuid", m_rowChange.AboGuid);
                    exc.Data.Add("UserGuid", m_rowChange.UserGuid);
                    exc.Data.Add("MappingDeleted", mappingsDeleted);
                    exc.Data.Add("HSCAppDeleted", appsDeleted);
                }

                // An "App" entry added by a deeper call is kept. The bare throw preserves the
                // original stack trace.
                if (!exc.Data.Contains("App"))
                    exc.Data.Add("App", taskInfo);
                throw;
            }
        }


        /// <summary>
        /// Delete in AppsAndSplittings and ProjectServer by SplitParts
        /// </summary>
        private void DeleteInASandPSBySplitPartsWithEvent(datasetApps hscApps, datasetApps.AppsRow hscApp, datasetApps dtsOldApp, 
            ConfigDataDAL.UpdateMode updateType)
        {
            //Als erstes den Task Löschen. Falls dieser Fehlschlagen sollte
            //Können wenigstens keine WOrk Buckets mehr vorhanden sein
            m_HSC.PscAppDelete(hscApps);
            // The PSC delete happens before this try, so a failure there propagates without any
            // PSC restore here. For an absence task, the two calls differ only in the last
            // argument, which is taken from APP_ALL_DAY_EVENT. Non-absence apps are updated
            // through their split parts. userCtx is copied into a local, passed by ref and written
            // back, so the callee can replace the context.
            try
            {

                if (get_IsAbsenceTask(hscApp))
                {
                    if (hscApp.APP_ALL_DAY_EVENT)
                    {
                        var ctx = userCtx;
                        m_HSC.UpdateAbsenceTaskInPSC(ref ctx, hscApp, true, m_rowChange.LastChange, true);
                        userCtx = ctx;
                    }
                    else
                    {
                        var ctx = userCtx;
                        m_HSC.UpdateAbsenceTaskInPSC(ref ctx, hscApp, true, m_rowChange.LastChange, false);
                        userCtx = ctx;
                    }

                }
                else
                {
                    var ctx = userCtx;
                    m_HSC.UpdateInPSCBySplitPartsWithEvent(ref ctx, hscApp, false, updateType, m_rowChange.LastChange, false);
                    userCtx = ctx;
                }
            }
            catch (Exception)
            {
                // Deleting the row and calling AcceptChanges removes it from the table. The old
                // values are then added as a fresh row and recreated in PSC under a fixed GUID and
                // the current cycle number before the exception is rethrown.
                hscApps.Apps[0].Delete();
                hscApps.AcceptChanges();
                var newHscApp = hscApps.Apps.NewAppsRow();
                newHscApp.ItemArray = dtsOldApp.Apps[0].ItemArray;
                hscApps.Apps.AddAppsRow(newHscApp);
                var psGuid = new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB");
                m_HSC.PscAppCreate(newHscApp, userCtx.CycleNumber, psGuid);
                throw;
            }
        }

    }
}
