/*
 * Handles a change-log row of type Created. It builds an app row from the diffgram, attaches the
 * subscription and user, makes sure the server category is set, writes the item back to the
 * exchange side and copies subscription ids onto it. It then either creates the app in the PSC and
 * HSC stores and on the project server, or deletes the item from the exchange side and records a
 * deletion in history. Failures carry the app's description in the exception data.
 */
using System;
using static Garvilix.Server.datasetChangeLog;
using static Garvilix.Server.datasetApps;
using static Garvilix.Server.Helper;
using Microsoft.VisualBasic.CompilerServices;

namespace Garvilix.Server
{
    public class RuleAddedInESC : GarvilixRule
    {
        public RuleAddedInESC(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator) : base(ref _traceLog, hsc, ref userCtx, ref escAppsValidator)
        {
        }

        public override bool EndPoint()
        {
            return true;
        }

        /// <summary>
        /// Every row gets priority 5; only Created rows set the condition.
        /// </summary>
        public override int Priority(ChangeLogRow rowChange)
        {
            base.Priority(rowChange);
            if (rowChange.ChangeType == (int)ChangeLogType.Created)
                m_conditionIsTrue = true;
            return 5;
        }

        public override void Action()
        {
            var appStr = "";
            try
            {
                datasetAbos.AbosRow abo = null;
                var hscApps = new datasetApps();
                var hscApp = hscApps.Apps.NewAppsRow();

                AppUpdateFromDiffGram(ref hscApp);
                appStr = TraceLog.GetAppString(hscApp, m_serverSettings.LogSensitiveData);
                hscApps.Apps.AddAppsRow(hscApp);
                try
                {
                    // Fills in the subscription and user GUIDs; the catch rethrows unchanged.
                    m_HSC.AddAboAndUserGuid(ref hscApp);
                }
                catch (Exception)
                {
                    throw;
                }
                // The category is added before the exchange update so that the written item
                // carries it.
                hscApp.EnsureCategory(m_serverSettings.Category);

                var userCC = userCtx;
                m_HSC.ESCAppUpdate(ref userCC, hscApp, true);

                userCtx = userCC;
                // Throws if the subscription is missing or not unique.
                AppUpdateByAbo(hscApp, hscApp.ALL_ABOGUID, ref abo);

                // With write-back on, own split non-absence tasks are created with the configured
                // update mode. Own split absence tasks append, as one all-day event or by split
                // parts. Own unsplit absence tasks append only for all-day events and otherwise do
                // nothing. Every other case deletes the exchange item.
                if (m_serverSettings.WriteBack && this.get_IsMyTask(hscApp) && this.get_IsSplitted(hscApp) && !this.get_IsAbsenceTask(hscApp))
                {
                    CreateInASandPSBySplitParts(hscApps, hscApp, (UpdateMode)Conversions.ToInteger(m_serverSettings.UpdateMode), false);
                }
                else if (this.get_IsMyTask(hscApp) && this.get_IsSplitted(hscApp) && this.get_IsAbsenceTask(hscApp))
                {
                    if (hscApp.APP_ALL_DAY_EVENT)
                        this.CreateAppInASandAppsForEventInPS(hscApp, hscApps, UpdateMode.Append, true);
                    else
                        this.CreateInASandPSBySplitParts(hscApps, hscApp, UpdateMode.Append, true);
                }
                else if (this.get_IsMyTask(hscApp) && !this.get_IsSplitted(hscApp) && this.get_IsAbsenceTask(hscApp))
                {
                    if (hscApp.APP_ALL_DAY_EVENT)
                        this.CreateAppInASandAppsForEventInPS(hscApp, hscApps, UpdateMode.Append, true);
                }
                else
                {
                    var userCC1 = userCtx;
                    m_HSC.EscAppDelete(ref userCC1, hscApp, (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType));
                    userCtx = userCC1;
                    m_HSC.HistoryWriteEntry(hscApp, null, m_rowChange, ActionTypes.Delete);
                }

                base.Action();
            }
            catch (Exception e)
            {
                // The description is added only if an inner call has not already set it.
                if (!e.Data.Contains("App"))
                {
                    e.Data.Add("App", appStr);
                }
                throw;
            }
        }

        /// <summary>
        /// Creates in the stores first. If the project server update fails, both stores' rows are
        /// deleted and the exception rethrown, so the history entry is written only on success.
        /// </summary>
        private void CreateInASandPSBySplitParts(datasetApps newApps, datasetApps.AppsRow newApp, UpdateMode updateType, bool withAutoUpdate)
        {
            this.CreateInAS(newApp, newApps);
            try
            {
                var userCc = this.userCtx;
                m_HSC.UpdateInPSCBySplitPartsWithEvent(ref userCc, newApps.Apps[0], false, updateType, m_rowChange.LastChange, withAutoUpdate);
                this.userCtx = userCc;
            }
            catch (Exception)
            {
                m_HSC.PscAppDelete(newApps);
                m_HSC.HscAppDelete(newApp.APP_GUID);
                throw;
            }
            m_HSC.HistoryWriteEntry(null, newApp, m_rowChange, ActionTypes.New);
        }

        private void CreateAppInASandAppsForEventInPS(datasetApps.AppsRow newApp, datasetApps newApps, UpdateMode updateType, bool withAutoUpdate)
        {
            this.CreateInAS(newApp, newApps);
            try
            {
                var userCc = this.userCtx;
                m_HSC.UpdateInPSCWithAppsForEvent(ref userCc, newApp, false, updateType, m_rowChange.LastChange, false, withAutoUpdate);
                this.userCtx = userCc;
            }
            catch (Exception)
            {
                m_HSC.PscAppDelete(newApps);
                m_HSC.HscAppDelete(newApp.APP_GUID);
                throw;
            }
            m_HSC.HistoryWriteEntry(null, newApp, m_rowChange, ActionTypes.New);
        }

        private void CreateInAS(datasetApps.AppsRow newApp, datasetApps newApps)
        {
            // A fixed GUID passed to PscAppCreate along with the user's cycle number.
            var sThisComponent = new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB");

            m_HSC.PscAppCreate(newApp, userCtx.CycleNumber, sThisComponent);
            m_HSC.HscAppCreate(newApps);
        }
    }
}
