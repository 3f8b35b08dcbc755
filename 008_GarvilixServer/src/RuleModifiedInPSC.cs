using ActiveDirectory = SolbeNex.ActiveDirectory;
using Microsoft.VisualBasic;
using System;
using System.Text;

namespace Garvilix.Server
{
    /// <summary>
    /// Rule that handles an assignment modified in the project server; it pushes the change to the
    /// calendar unless the absence safety switch discards it.
    /// </summary>
    public class RuleModifiedInPSC : GarvilixRule
    {
        public RuleModifiedInPSC(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator) 
            : base(ref _traceLog, hsc, ref userCtx, ref escAppsValidator)
        {
        }
        public override bool EndPoint()
        {
            return true;
        }

        /// <summary>
        /// Priority 3 is lower than the value of 5 returned by the other change rules.
        /// </summary>
        public override int Priority(datasetChangeLog.ChangeLogRow rowChange)
        {
            base.Priority(rowChange);
            if (rowChange.ChangeType == (int)ChangeLogType.ModifiedInPSC)
                m_conditionIsTrue = true;
            return 3;
        }
        public override void Action()
        {
            string taskInfo = "";

            try
            {
                datasetApps hscApps = m_HSC.HscAppRead(m_rowChange.AppGuid);
                // Row 0 is read only after the count check, so the empty-result branch below is
                // reached without an exception.
                datasetApps.AppsRow hscApp;

                datasetApps hscOldApps;
                datasetApps.AppsRow hscOldApp;
                if (hscApps.Apps.Rows.Count > 0)
                {
                    hscApp = hscApps.Apps[0];
                    taskInfo = TraceLog.GetAppString(hscApp, m_serverSettings.LogSensitiveData);
                    hscOldApps = CopyHscApps(hscApps);
                    hscOldApp = hscOldApps.Apps[0];
                }
                else
                {
                    // Geht so sporadisch:
                    //    Warum: In 2010 schicken die Tasks, die auf gelöschtem hängen dennoch Diffgramms durch.
                    //    In 2007 muss ein HSC Eintrag sein. Wenn nicht, bekommt die TL ein Problem.
                    _traceLog.Verbose("App has already been deleted in HSC/PSC");
                    return;
                }

                bool hasStartOrFinishChanged = false;
                // Applying the diffgram also reports whether start or finish changed, which the
                // safety switch check needs.
                AppUpdateByDiffGram(hscApp, ref hasStartOrFinishChanged);
                // The non-short-circuit & has the same result here because both operands are plain
                // booleans.
                if (get_IsAbsenceTask(hscApp)  & hasStartOrFinishChanged && get_AbsenceSafetySwitchEnabled(hscApp))
                {
                    //- the change is discarded
                    //- in PSC is sufficient work until finish
                    //- remaining work is reducing while time passes by
                    //- hence the K2 processing is never started, since all work is work
                    //- Deaktivieren mit dem RuleAbsenceSafetySwitchEnabled

                    var sb = new StringBuilder();
                    sb.AppendFormat("Start or finish of work for absence task '{0}' has changed in Project Server. ", TryGetTaskNameOrSubject(hscApp));
                    sb.Append("Since AbsenceSafetySwitchEnabled is enabled this change will be discarded. ");
                    sb.Append("http://community.example/forums/thread/573.aspx");
                    _traceLog.Verbose(sb.ToString());

                    // The snapshot is written back over the project-server change, and the absence
                    // work is recomputed from the old row.
                    m_HSC.PscAppUpdate(hscOldApps);
                    var absenceCtx = userCtx;
                    m_HSC.UpdateAbsenceTaskInPSC(ref absenceCtx, hscOldApp, get_IsMyTask(hscOldApp), m_rowChange.LastChange, false);
                    userCtx = absenceCtx;
                    return;
                }

                var escCtx = userCtx;
                // The calendar is updated before the stored app, so a failure here leaves the
                // stored app unchanged.
                m_HSC.ESCAppUpdate(ref escCtx, hscApp, true);
                userCtx = escCtx;
                m_HSC.HscAppsUpdate(hscApps);

                //If PSC is in PSAllgemeine Sync mode, we get problems on delete of esc app, since hsc delete will take place twice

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

                m_HSC.HistoryWriteEntry(hscOldApp, hscApp, m_rowChange, ChangeLogDAL.ActionTypes.Update);

                // Do always
                base.Action();
            }
            catch (Exception exc)
            {
                if (!exc.Data.Contains("App"))
                    exc.Data.Add("App", taskInfo);
                throw;
            }
        }

        private datasetApps CopyHscApps(datasetApps source)
        {
            return (datasetApps)source.Copy();
        }

        /// <summary>
        /// Returns true only when the diffgram holds the busy-status field alone, or exactly that
        /// field plus the all-day flag.
        /// </summary>
        protected bool BusyStatusChangeDetect(datasetApps.AppsRow hscApp)
        {
            var changelogCount = 0;
            var hasBusyStatusChanged = false;
            var hasAllDayEventChanged = false;
            foreach (DiffGram.FieldRow fieldchange in m_diffGram.Field.Rows)
            {
                changelogCount += 1;
                if (fieldchange.Name == "APP_BUSY_STATUS")
                    hasBusyStatusChanged = true;
                else if (fieldchange.Name == "APP_ALL_DAY_EVENT")
                    hasAllDayEventChanged = true;
            }

            // Geänderte Eigenschaft ist nur BusyStatus bzw. zusätzlich AllDayEvent
            if ((hasBusyStatusChanged & changelogCount == 1) || (hasBusyStatusChanged & hasAllDayEventChanged & changelogCount == 2))
            {
                _traceLog.Verbose("No E-Mail of type MeetingChanged sent for App '" + hscApp.APP_SUBJECT + "' since BusyStatus change");
                return true;
            }

            return false;
        }
    }
}
