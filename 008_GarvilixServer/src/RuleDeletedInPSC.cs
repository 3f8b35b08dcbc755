/*
 * Handles change-log entries that report an app deleted in PSC. Priority claims entries of type
 * DeletedInPSC. Action reads the HSC app and reacts in one of three ways. It treats a missing app
 * as already handled. If the absence safety switch covers the app, it discards the deletion by
 * recreating the app in PSC. Otherwise it updates PSC as needed, removes the app from ESC and HSC,
 * and writes a history entry. Any exception is tagged with the app description and rethrown.
 */
using Microsoft.VisualBasic;
using System;
using System.Text;

namespace Garvilix.Server
{
    public class RuleDeletedInPSC : GarvilixRule
    {
        public RuleDeletedInPSC(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator) 
            : base(ref _traceLog, hsc, ref userCtx, ref escAppsValidator)
        {
        }

        public override bool EndPoint()
        {
            return true;
        }

        /// <summary>
        /// Like the ESC rule, 5 is returned whether or not the change type matched.
        /// </summary>
        public override int Priority(datasetChangeLog.ChangeLogRow rowChange)
        {
            base.Priority(rowChange);
            if (rowChange.ChangeType == (int)ChangeLogType.DeletedInPSC)
                m_conditionIsTrue = true;
            return 5;
        }

        public override void Action()
        {
            string taskInfo = "";

            try
            {
                datasetApps hscApps = m_HSC.HscAppRead(m_rowChange.AppGuid);
                // An app that is already gone counts as handled: base.Action runs and nothing is
                // deleted.
                if (hscApps.Apps.Rows.Count == 0)
                {
                    _traceLog.Verbose("App has already been deleted");
                    base.Action();
                    return;
                }
                // Reads row 0 once the result is known to be non-empty.
                datasetApps.AppsRow hscApp = hscApps.Apps[0];
                taskInfo = TraceLog.GetAppString(hscApp,m_serverSettings.LogSensitiveData);

                // The deletion is undone by recreating the app in PSC under a fixed GUID and
                // rebooking the absence. This path returns without deleting anything, without a
                // history entry and without calling base.Action.
                if (get_AbsenceSafetySwitchEnabled(hscApp) && get_IsAbsenceTask(hscApp))
                {
                    var sb = new StringBuilder();
                    sb.AppendFormat("Work for absence task '{0}' has been deleted in Project Server. ", TryGetTaskNameOrSubject(hscApp));
                    sb.Append("Since AbsenceSafetySwitchEnabled is enabled this change will be discarded. ");
                    sb.Append("http://community.example/forums/thread/573.aspx");
                    _traceLog.Verbose(sb.ToString());

                    var psGuid = new Guid("37126375-EFB2-4C52-B9B6-D1572360DDBB");
                    m_HSC.PscAppCreate(hscApp, userCtx.CycleNumber, psGuid);
                    var absenceCtx = userCtx;
                    m_HSC.UpdateAbsenceTaskInPSC(ref absenceCtx, hscApp, get_IsMyTask(hscApp), m_rowChange.LastChange, false);
                    userCtx = absenceCtx;
                    return;
                }

                // More than one matching row falls through to the "already deleted" trace and
                // deletes nothing.
                if (hscApps.Apps.Rows.Count == 1)
                {
                    // Split parts are updated only for the user's own non-absence split task while
                    // write-back is enabled.
                    if (m_serverSettings.WriteBack && get_IsMyTask(hscApp) && get_IsSplitted(hscApp) && !get_IsAbsenceTask(hscApp))
                    {
                        var splitCtx = userCtx;
                        m_HSC.UpdateInPSCBySplitPartsWithEvent(ref splitCtx, hscApp, false, (ConfigDataDAL.UpdateMode)Conversions.ToInteger(m_serverSettings.UpdateMode), m_rowChange.LastChange, false);
                        userCtx = splitCtx;
                    }

                    if (get_IsAbsenceTask(hscApp))
                    {
                        var updateCtx = userCtx;
                        m_HSC.UpdateAbsenceTaskInPSC(ref updateCtx, hscApp, get_IsMyTask(hscApp), m_rowChange.LastChange, false);
                        userCtx = updateCtx;
                    }

                    // The app is re-read from HSC so the warning mail is built from the stored
                    // row.
                    if (get_IsAbsenceTask(hscApp) && m_serverSettings.BodyLayoutFor == "Jalvenix")
                    {
                        var apps = m_HSC.HscAppRead(hscApp.APP_GUID);
                        m_HSC.mailService.AddAbsenceSafetySwitchWarning(hscApp.APP_GUID, apps.Apps[0], "Deleted by Project Manager on " + System.DateTime.Now.ToString("dd.MM.yyyy hh:mm"));
                    }

                    // The ESC item type comes from the user's CreateTaskAsOutlookType setting. The
                    // app is deleted from ESC first, then from HSC, and the history records a null
                    // new state.
                    var deleteCtx = userCtx;
                    m_HSC.EscAppDelete(ref deleteCtx, hscApp, (ConfigDataDAL.ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType));
                    userCtx = deleteCtx;
                    m_HSC.HscAppDelete(hscApp.APP_GUID);

                    m_HSC.HistoryWriteEntry(hscApp, null, m_rowChange, ChangeLogDAL.ActionTypes.Delete);
                }
                else
                {
                    _traceLog.Verbose("App has already been deleted");
                }
                
                //Do always
                base.Action();
            }
            catch (Exception exc)
            {
                if (!exc.Data.Contains("App"))
                    exc.Data.Add("App", taskInfo);
                throw;
            }
        }
    }
}
