/*
 * Handles a change-log row of type New and builds an app from the diffgram. When the app belongs
 * to an absence task and the absence safety switch applies, the app is discarded. Otherwise it is
 * created on the exchange side and in HSC, split parts may be written back to the project server,
 * absence tasks are updated there, and the creation is recorded in history. Three specific
 * exception types pass straight through, and an invalid date message only logs a warning. Other
 * failures are tagged with the app's description.
 */
using Garvilix.Server.Exceptions;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Text;
using static Garvilix.Server.datasetApps;
using static Garvilix.Server.datasetChangeLog;

namespace Garvilix.Server
{
    public class RuleAddedInPSC : GarvilixRule
    {
        #region Constructors

        /// <summary>
        /// Initializes the RuleAddedInPSC
        /// </summary>
        public RuleAddedInPSC(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator) : base(ref _traceLog, hsc, ref userCtx, ref escAppsValidator)
        {
        }

        #endregion Constructors

        #region Methods

        public override bool EndPoint()
        {
            return true;
        }

        /// <summary>
        /// Priority is 5 for every row; only New rows set the condition.
        /// </summary>
        public override int Priority(datasetChangeLog.ChangeLogRow rowChange)
        {
            base.Priority(rowChange);

            if (rowChange.ChangeType == (int)ChangeLogType.New)
                m_conditionIsTrue = true;

            return 5;
        }

        public override void Action()
        {
            var appStr = "";
            try
            {
                var hscApps = new datasetApps();
                var hscApp = hscApps.Apps.NewAppsRow();

                AppUpdateFromDiffGram(ref hscApp);

                hscApps.Apps.AddAppsRow(hscApp);

                appStr = TraceLog.GetAppString(hscApp, m_serverSettings.LogSensitiveData);

                if (get_IsAbsenceTask(hscApp) && get_AbsenceSafetySwitchEnabled(hscApp))
                {
                    var sb = new StringBuilder();
                    sb.AppendFormat("Work for absence task '{0}' has been created in Project Server. ", TryGetTaskNameOrSubject(hscApp));
                    sb.Append("Since AbsenceSafetySwitchEnabled is enabled this change will be discarded. ");
                    sb.Append("http://community.vendor.example/forums/thread/573.aspx");
                    _traceLog.Verbose(sb.ToString());
                    // Discarding deletes the PSC app row and pushes the absence task state to the
                    // project server without creating anything on the exchange side.
                    m_HSC.PscAppDelete(hscApps);

                    var userCc = this.userCtx;
                    m_HSC.UpdateAbsenceTaskInPSC(ref userCc, hscApp, this.get_IsMyTask(hscApp), m_rowChange.LastChange, false);
                    this.userCtx = userCc;

                    return;
                }

                var userCC = userCtx;
                // The exchange item is created before the HSC row.
                m_HSC.ESCAppCreate(ref userCC, hscApp, true);
                userCtx = userCC;
                m_HSC.HscAppCreate(hscApps);
                if (m_serverSettings.WriteBack && this.get_IsMyTask(hscApp) && this.get_IsSplitted(hscApp) && !this.get_IsAbsenceTask(hscApp))
                {
                    userCC = userCtx;
                    m_HSC.UpdateInPSCBySplitPartsWithEvent(ref userCC, hscApp, false, (UpdateMode)Conversions.ToInteger(m_serverSettings.UpdateMode), m_rowChange.LastChange, false);
                    userCtx = userCC;
                }
                // Absence tasks are updated whatever the write-back setting.
                if (this.get_IsAbsenceTask(hscApp))
                {
                    userCC = userCtx;
                    m_HSC.UpdateAbsenceTaskInPSC(ref userCC, hscApp, this.get_IsMyTask(hscApp), m_rowChange.LastChange, false);
                    userCtx = userCC;
                }

                m_HSC.HistoryWriteEntry(null, hscApp, m_rowChange, ActionTypes.New);

                base.Action();
            }
            catch (ItemOverlapException)
            {
                throw;
            }
            catch (MultiDayAppointmentNotSupportedException)
            {
                throw;
            }
            catch (MaxWorkPerDayExceededException)
            {
                throw;
            }
            catch (Exception ex)
            {
                // Matched by message text; such a row is logged and dropped without a history
                // entry.
                if (ex.Message.Contains("Invalid date and time"))
                {
                    _traceLog.Warning("Appointment Start- and/or Enddate are invalid (e.g. because of dayligth saving time). This Appointment will be ignored. "
                    + "\r\n" + " Appointment: " + appStr);
                }
                else
                {
                    if (!ex.Data.Contains("App"))
                    {
                        ex.Data.Add("App", appStr);
                    }

                    throw;
                }
            }
        }

        #endregion Methods
    }
}
