using Microsoft.VisualBasic;
using System;

namespace Garvilix.Server
{
    /// <summary>
    /// Rule that handles an appointment edited in the mail calendar; it applies the diffgram and
    /// pushes the allowed changes back to the project server.
    /// </summary>
    public class RuleModifiedInESC : GarvilixRule
    {
        public RuleModifiedInESC(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator) 
            : base(ref _traceLog, hsc, ref userCtx, ref escAppsValidator)
        {
        }

        public override bool EndPoint()
        {
            return true;
        }

        /// <summary>
        /// Matches only change type 5, with priority 5.
        /// </summary>
        public override int Priority(datasetChangeLog.ChangeLogRow rowChange)
        {
            base.Priority(rowChange);
            if (rowChange.ChangeType == (int)ChangeLogType.ModifiedInESC)
                m_conditionIsTrue = true;
            return 5;
        }

        public override void Action()
        {
            string taskInfo = "";

            try
            {
                //Editierten Task 
                //Nutze ein Memento Pattern
                //1. Speicher den ersten Stand
                datasetAbos.AbosRow hscAbo = null;
                datasetApps hscApps = m_HSC.HscAppRead(m_rowChange.AppGuid);
                // Row 0 is read after the count check below, so an empty result reaches the
                // deleted-app branch.
                datasetApps.AppsRow hscApp;

                datasetApps hscOldApps;
                datasetApps.AppsRow hscOldApp;
                if (hscApps.Apps.Rows.Count > 0)
                {
                    hscApp = hscApps.Apps[0];
                    taskInfo = TraceLog.GetAppString(hscApp, m_serverSettings.LogSensitiveData);
                    // The snapshot taken before the diffgram is applied serves both as the old
                    // state for the work calculation and rollback, and as the base for the
                    // non-write-back clone.
                    hscOldApps = (datasetApps)hscApps.Copy();
                    hscOldApp = hscOldApps.Apps[0];
                }
                else
                {
                    _traceLog.Verbose("App has already been deleted in HSC/PSC");
                    return;
                }

                // **** Wende den Diffgram auf den HSC Eintrag an
                //************************************************
                AppUpdateByDiffGram(hscApp);


                // **** HSC und PSC synchrnisieren
                // zuweisen und starten
                //************************************************
                //Die Abogueid kann sich binnen der DP Zuweisung noch aendern.
                if (!hscApp.ALL_ABOGUID.Equals(hscOldApp.ALL_ABOGUID))
                {
                    AppUpdateByAbo(hscApp, hscApp.ALL_ABOGUID, ref hscAbo);
                }

                bool myTask;
                try
                {
                    // IsMyTask throws when there is no web assignment; in that case the rule stops
                    // without writing history or running base.Action.
                    myTask = get_IsMyTask(hscApp);
                }
                catch (Exception)
                {
                    _traceLog.Warning("WebAssignment does not exist");
                    return;
                }

                if (myTask)
                {
                    //******************************************************************
                    // INTERNE ÜBERSETZUNGEN IN DIE ANDERE DB BSP: FINISH WORK
                    // ggf. müssen auch die Splits berechnet werden
                    //******************************************************************
                    if (!get_IsAbsenceTask(hscApp))
                    {
                        //Wenn zurück geschrieben werden soll:
                        if (m_serverSettings.WriteBack)
                        {
                            //einen Unterschied machen zwischen Tasks und Cases.
                            //Die bisFunktion gibts bei Case nicht.

                            if (!get_IsSplitted(hscApp))
                            {
                                // Tasks get their work recalculated; other item types only take
                                // the allowed properties, applied to a clone of the old state.
                                if (IsTask)
                                {
                                    CalcTaskWork(hscApp, hscOldApp);
                                    var taskCtx = userCtx;
                                    m_HSC.ESCAppUpdate(ref taskCtx, hscApp, true);
                                    userCtx = taskCtx;
                                    UpdateInASandPSByApp(hscApps, hscOldApps);
                                }
                                else
                                {
                                    // The clone starts from the old state so that edits which are
                                    // not allowed are discarded and the calendar item is
                                    // overwritten with the corrected values.
                                    var hscAppsClone = (datasetApps)hscOldApps.Copy();
                                    var hscAppClone = hscAppsClone.Apps[0];

                                    //Nur die erlaubten Eigenschaften zurückschreiben
                                    AppUpdateWithValidChangesByDiffGramAndSyncModeNonWriteback(hscAppClone);
                                    m_HSC.HscAppsUpdate(hscAppsClone);
                                    var caseCtx = userCtx;
                                    m_HSC.ESCAppUpdate(ref caseCtx, hscAppClone, true);
                                    userCtx = caseCtx;
                                }
                            }
                            else
                            {
                                //Be) Eigene Zeit muss gerechnet werden
                                UpdateInASandPSBySplitPartsWithEvent(hscApps, hscApp, hscOldApps, hscOldApp, (ConfigDataDAL.UpdateMode)Conversions.ToInteger(m_serverSettings.UpdateMode));
                            }
                        }
                        else
                        {
                            //Kein Writeback,
                            // meine Aufgaben werden in beide richtungen synchrnisiert aber
                            // nur mit den erlaubten eigenschaften
                            var hscAppsClone = (datasetApps)hscOldApps.Copy();
                            var hscAppClone = hscAppsClone.Apps[0];

                            AppUpdateWithValidChangesByDiffGramAndSyncModeNonWriteback(hscAppClone);
                            m_HSC.HscAppsUpdate(hscAppsClone);
                            var nonWriteBackCtx = userCtx;
                            m_HSC.ESCAppUpdate(ref nonWriteBackCtx, hscAppClone, true);
                            userCtx = nonWriteBackCtx;
                        }
                    }
                    else
                    {
                        // Absence tasks always go through the split path, whether or not
                        // write-back is on.
                        UpdateInASandPSBySplitPartsWithEvent(hscApps, hscApp, hscOldApps, hscOldApp,(ConfigDataDAL.UpdateMode)Conversions.ToInteger(m_serverSettings.UpdateMode));
                    }
                }
                else
                {
                    var otherCtx = userCtx;
                    // For someone else's task the old state is written back to the calendar, which
                    // reverts the user's edit.
                    m_HSC.ESCAppUpdate(ref otherCtx, hscOldApps.Apps[0], true);
                    userCtx = otherCtx;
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

        /// <summary>
        /// Makes actual work, total work and percent complete consistent. Example: total 100, 70%
        /// done and actual 0 gives actual 70; actual 70 at 70% gives total 100.
        /// </summary>
        private void CalcTaskWork(datasetApps.AppsRow hscApp, datasetApps.AppsRow hscOldApp)
        {
            decimal ActualWork = hscApp.APP_ACTUAL_WORK;
            decimal totalWork = hscApp.APP_TOTAL_WORK;
            decimal percentComplete = hscApp.APP_PERCENT_COMPLETE;

            // At 0% complete, actual work is set to 0, so the division below never runs with a
            // zero divisor.
            if (percentComplete > 0)
            {
                // Proportional mode always derives actual work from total work, even when actual
                // work is not zero.
                if (ActualWork == 0 || m_serverSettings.WriteBackMode == (int)ConfigDataDAL.WriteBackModes.WriteBackProportionalToTotalWork)
                {
                    //Proportinal Totalarbeit schreiben:
                    //Totalarbeit: 100%, 70% (70h) fertig
                    //Aktualarbeit: 70h schreiben: übercshussarbeit 30h
                    hscApp.APP_ACTUAL_WORK = totalWork * (percentComplete / 100);
                    ActualWork = hscApp.APP_ACTUAL_WORK;
                }
                else
                {
                    //Aktualarbeit: Normale Aufgaben wenn Arbeit auf 0, 
                    // Proportional zur Aktualarbeit in der TL gebucht wird: Totalarbeit berechnen
                    // Case 100%, 100h, 70%: 70h Aktualarbeit ergibt 100h Totalarbeit: 30h bleiben
                    // Case: 100%, 70h Aktual, 70%: 70h Aktualarbeit ergibt 100h Totalarbeit:30 h bleiben
                    // Case: 0%, 0h, 100%: 0h Aktualarbeit ergibt 0h Totalarbeit: keine Arbeit will schreiben
                    // Case: 30%, 20h Aktual 100%: Falsche Totalarbeit, deren Division anpasst, 20h Gesamtarbeit: wenig weil:
                    // kleiner Fehler: Resulative totalarbeit ist kleiner als 100%. MindestAnzeige prüft den Fall.
                    hscApp.APP_TOTAL_WORK = ActualWork / (percentComplete / 100);
                    totalWork = hscApp.APP_TOTAL_WORK;
                }
            }
            else
            {
                hscApp.APP_ACTUAL_WORK = 0;
                ActualWork = hscApp.APP_ACTUAL_WORK;
            }

            // Always rewrite later

            hscApp.APP_ACTUAL_WORK = ActualWork;
            hscApp.APP_TOTAL_WORK = totalWork;

            //WriteBackOnStartEndChange ist automatisch angepasst nach den StartEndChangeFlags
            //Es geht nur darum zu prüfen: werden Start und Ende editiert. Sie auf den HSC zurücksiwtchen
            //Wenn es sich um eine Task Aufgabe handelt.
            //Das liegt daran, daß wir nur editierte Eigenschaften geschrieben haben im HSC
            //Einen Diffgegram verwendet wird.

            //Falls dies nicht der Fall ist, ist der Fall muss Start und Ende trotzdem auf die Ursprungsdaten zurückgestellt
            //werden
            if (m_serverSettings.ProjectServerComponent != (int)ProjectServerValidatorDAL.PSComponent.PSComponentServerCaseSchedule
                || !m_serverSettings.PrCESCTaskStartFinishModificationEnabled)
            {
                hscApp.APP_START = hscOldApp.APP_START;
                hscApp.APP_END = hscOldApp.APP_END;
            }

        }

        /// <summary>
        /// Writes the edited app to both stores, then corrects the split work for the old and the
        /// new state; on failure it restores the old project-server app and the old dates.
        /// </summary>
        private void UpdateInASandPSBySplitPartsWithEvent(datasetApps hscApps, datasetApps.AppsRow hscApp, datasetApps hscOldApps, datasetApps.AppsRow hscOldApp,
            ConfigDataDAL.UpdateMode updateType)
        {

            // Both stores are updated before the split work, so the catch block has to undo both.
            m_HSC.PscAppUpdate(hscApps);
            m_HSC.HscAppsUpdate(hscApps);
            bool needToDeleteOldEvent = false;
            try
            {
                // Do SP-Assignments
                //******************************************************************
                //ÄNDERT SICH BEIM BUSY STATUS NICHT DER START UND ENDE NICHT
                //ES MUSS MAN JEDOCH EINES ZUFÜGE
                //IF SIE GEÄNDERT WURDEN
                //  SETZ DEN FLAG DASS ZU NEU SPLITTME MUSS
                if (hscApp.APP_START.Date != hscOldApp.APP_START.Date || hscApp.APP_END.Date != hscOldApp.APP_END.Date)
                    needToDeleteOldEvent = true;

                if (get_IsAbsenceTask(hscApp))
                {
                    // The last argument is the delete flag: an old all-day absence is taken off,
                    // and the new one is booked.
                    if (hscOldApp.APP_ALL_DAY_EVENT)
                    {
                        var oldCtx = userCtx;
                        m_HSC.UpdateAbsenceTaskInPSC(ref oldCtx, hscOldApp, true, m_rowChange.LastChange, true);
                        userCtx = oldCtx;
                    }
                    else
                    {
                        var oldCtx = userCtx;
                        m_HSC.UpdateAbsenceTaskInPSC(ref oldCtx, hscOldApp, true, m_rowChange.LastChange, false);
                        userCtx = oldCtx;
                    }

                    var newCtx = userCtx;
                    m_HSC.UpdateAbsenceTaskInPSC(ref newCtx, hscApp, true, m_rowChange.LastChange, false);
                    userCtx = newCtx;
                }
                else
                {
                    // The old state is processed first and the new state after it; both use the
                    // same delete flag.
                    var oldSplitCtx = userCtx;
                    m_HSC.UpdateInPSCBySplitPartsWithEvent(ref oldSplitCtx, hscOldApp, needToDeleteOldEvent, updateType, m_rowChange.LastChange, false);
                    userCtx = oldSplitCtx;
                    var newSplitCtx = userCtx;
                    m_HSC.UpdateInPSCBySplitPartsWithEvent(ref newSplitCtx, hscApp, needToDeleteOldEvent, updateType, m_rowChange.LastChange, false);
                    userCtx = newSplitCtx;

                }
            }
            catch (Exception)
            {
                //Den Modify Rückgängig machen
                m_HSC.PscAppUpdate(hscOldApps);
                // Only start and end are restored in the stored app; other edited fields stay as
                // they are.
                hscApps.Apps[0].APP_START = hscOldApps.Apps[0].APP_START;
                hscApps.Apps[0].APP_END = hscOldApps.Apps[0].APP_END;
                m_HSC.HscAppsUpdate(hscApps);
                throw;
            }
        }




    }
}
