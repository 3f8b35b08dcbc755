/*
 * Base for rules that each handle one change-log row. A caller passes the row to Priority, which
 * stores it, clears the cached diffgram and resets the condition flag. Subclasses then set
 * ConditionIsTrue and return their priority, and Action applies the change, so Priority must run
 * before Action or any helper that reads m_rowChange. The diffgram is parsed from the row on first
 * use and shared by the helpers that copy its fields into an app row. Other helpers copy
 * subscription data into an app row, or push an app's values to the project server side and
 * restore the stored app rows when that push fails.
 */
using Garvilix.Server;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Text;

namespace Garvilix.Server
{
    #region GarvilixRule

    public abstract class GarvilixRule
    {
        #region Constructors

        /// <summary>
        /// The ref parameters are only read and stored. Server settings are taken from hsc once and
        /// kept for the life of the rule.
        /// </summary>
        public GarvilixRule(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator)
        {
            this._traceLog = _traceLog;
            m_HSC = hsc;
            m_serverSettings = hsc.ServerSettings;
            this.userCtx = userCtx;
            this.escAppsValidator = escAppsValidator;
        }

        #endregion Constructors

        #region Properties

        protected HSC m_HSC;
        protected readonly ConfigData.ConfigRow m_serverSettings;
        /// <summary>
        /// Set by Priority; null until Priority is first called.
        /// </summary>
        protected datasetChangeLog.ChangeLogRow m_rowChange;
        /// <summary>
        /// Parsed diffgram of m_rowChange, cleared by Priority so that the next row is parsed
        /// afresh.
        /// </summary>
        protected DiffGram m_diffGram;
        /// <summary>
        /// Cleared by Priority; a subclass sets it when the row matches its change type.
        /// </summary>
        protected bool m_conditionIsTrue = false;
        protected ITraceLog _traceLog;

        private DiffGram DiffGram
        {
            get
            {
                // The first helper that asks parses m_rowChange.DiffGram, and later helpers for
                // the same row reuse the result.
                if (m_diffGram == null)
                {
                    m_diffGram = Helper.DiffGramCreate(m_rowChange.DiffGram);
                }
                return m_diffGram;
            }
        }

        protected bool get_IsSplitted(datasetApps.AppsRow rowApp)
        {
            // The task-ownership result from IsMyTask goes into GetSplitInfos together with the
            // server and user settings.
            return m_HSC.GetSplitInfos(this.get_IsMyTask(rowApp), m_serverSettings, userCtx.UserSettings);
        }

        protected bool get_IsMyTask(datasetApps.AppsRow rowApp)
        {
            // A property can't be passed by ref, so a local copy is used. Whatever HSC assigns to
            // that copy is not copied back into userCtx here.
            IUserSynchronizationContext cc = userCtx;
            return m_HSC.IsMyTask(ref cc, rowApp.ALL_ABOGUID);
        }

        protected bool get_IsAbsenceTask(datasetApps.AppsRow rowApp)
        {
            return m_HSC.IsAbsenceTask(rowApp);
        }

        /// <summary>
        /// Returns true when the switch is on and no filter is set. With a filter, it returns true
        /// only if the subscription's project name starts with it: filter "ABS" and project
        /// "ABS-Leave" give true. With the switch off the result is false.
        /// </summary>
        protected bool get_AbsenceSafetySwitchEnabled(datasetApps.AppsRow rowApp)
        {
            if (m_serverSettings.AbsenceSafetySwitchEnabled)
            {
                if (string.IsNullOrEmpty(m_serverSettings.AbsenceSafetySwitchFilter))
                {
                    return true;
                }
                datasetAbos.AbosRow abo;
                try
                {
                    // If reading the subscription throws, for instance when no row comes back and
                    // index 0 fails, the project name is read from history instead.
                    abo = m_HSC.AboRead(rowApp.ALL_ABOGUID).Abos[0];
                    return abo.ProjectName.StartsWith(m_serverSettings.AbsenceSafetySwitchFilter);
                }
                catch (Exception)
                {
                    var projectName = m_HSC.AboProjectNameReadFromHistory(rowApp.ALL_ABOGUID);
                    return projectName.StartsWith(m_serverSettings.AbsenceSafetySwitchFilter);
                }
            }
            return false;
        }

        public bool ConditionIsTrue
        {
            get { return m_conditionIsTrue; }
        }

        /// <summary>
        /// True when the user's configured Outlook item type number equals ItemType.Task.
        /// </summary>
        protected bool IsTask => userCtx.UserSettings.CreateTaskAsOutlookType == (int)ItemType.Task;

        protected IUserSynchronizationContext userCtx { get; set; }
        protected ExchangeAppsValidator escAppsValidator { get; set; }

        #endregion Properties

        #region Methods

        /// <summary>
        /// Subclasses call this first so that the stored row, cached diffgram and flag are reset
        /// for the new row. They then set the flag and return their own priority.
        /// </summary>
        public virtual int Priority(datasetChangeLog.ChangeLogRow rowChange)
        {
            m_rowChange = rowChange;
            m_diffGram = null;
            m_conditionIsTrue = false;
            return 0;
        }

        public virtual bool EndPoint()
        {
            return false;
        }

        public virtual void Action()
        {
        }

        protected void AppUpdateFromDiffGram(ref datasetApps.AppsRow newApp)
        {
            // Hands the change row's app and user GUIDs, account name and parsed diffgram to
            // Helper, which fills newApp.
            var appGuid = m_rowChange.AppGuid;
            var userGuid = m_rowChange.UserGuid;
            var sAMAccountName = m_rowChange.WindowsAccount;
            var diffGram = this.DiffGram;
            Helper.AppUpdateFromDiffGram(ref newApp, appGuid, userGuid, sAMAccountName, diffGram, false);
        }

        protected void AppUpdateByDiffGram(datasetApps.AppsRow rowApp)
        {
            var check = false;
            AppUpdateByDiffGram(rowApp, ref check);
        }

        /// <summary>
        /// Writes each diffgram field into rowApp under its column name, with per-column handling
        /// below. It sets isDateChange when APP_START or APP_END is among the fields. fieldName and
        /// fieldValue track the current field, with "DBNull" standing for null, so a failure can
        /// report which field caused it.
        /// </summary>
        protected void AppUpdateByDiffGram(datasetApps.AppsRow rowApp, ref bool isDateChange)
        {
            isDateChange = false;
            DiffGram diffGram = this.DiffGram;

            var fieldName = "";
            var fieldValue = "";
            try
            {
                foreach (DiffGram.FieldRow field in diffGram.Field.Rows)
                {
                    if (!field.IsNameNull())
                    {
                        fieldName = field.Name;
                    }
                    else
                    {
                        fieldName = "DBNull";
                    }

                    if (!field.IsNewValueNull())
                    {
                        fieldValue = field.NewValue;
                    }
                    else
                    {
                        fieldValue = "DBNull";
                    }

                    // Reading field.Name or field.NewValue when it is null throws
                    // StrongTypingException, which is caught below; the checks above only record
                    // the names for that report.
                    switch (field.Name)
                    {
                        case "ALL_ABOGUID":
                            rowApp.ALL_ABOGUID = new Guid(field.NewValue);
                            break;

                        case "APP_START":
                        case "APP_END":
                            // Parsed by Visual Basic conversion rules, then stored as a date.
                            var date = Conversions.ToDate(field.NewValue);
                            rowApp[field.Name] = date;
                            isDateChange = true;
                            break;

                        case "APP_ACTUAL_WORK":
                        case "APP_TOTAL_WORK":
                        case "APP_PERCENT_COMPLETE":
                            // A null work or percent value leaves the existing column untouched.
                            if (field.IsNewValueNull())
                            {
                                break;
                            }

                            // Parsed with the current thread's number format, so "1,5" becomes 1.5
                            // under a culture that uses a decimal comma. The logging below parses
                            // the value again, and any failure there is ignored.
                            rowApp[field.Name] = Convert.ToDecimal(field.NewValue, System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat);
                            try
                            {
                                string decimalNumber = Convert.ToDecimal(field.NewValue, System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat).ToString();
                                _traceLog.Information(string.Format("UpdateRowAppByDiffGram: {2} >> {0} = {1}", field.Name, decimalNumber, rowApp.APP_GUID.ToString()));
                            }
                            catch
                            {
                            }
                            break;

                        // Keeps the server category in the value. Null gives just that category,
                        // and a value that already contains it as a substring is kept. Otherwise
                        // the category is appended after a bare comma: "Red" with category "Sync"
                        // gives "Red,Sync".
                        case "APP_CATEGORIES":
                            if (field.IsNewValueNull())
                            {
                                rowApp[field.Name] = m_serverSettings.Category;
                            }
                            else if (field.NewValue.Contains(m_serverSettings.Category))
                            {
                                rowApp[field.Name] = field.NewValue;
                            }
                            else
                            {
                                rowApp[field.Name] = field.NewValue + "," + m_serverSettings.Category;
                            }
                            break;

                        // A null body or message class is stored as an empty string; a null
                        // subject or busy status leaves the column as it was.
                        case "APP_BODY":
                            if (!field.IsNewValueNull())
                            {
                                rowApp[field.Name] = field.NewValue;
                            }
                            else
                            {
                                rowApp[field.Name] = string.Empty;
                            }
                            break;

                        case "APP_SUBJECT":
                            if (!field.IsNewValueNull())
                            {
                                rowApp[field.Name] = field.NewValue;
                            }
                            break;

                        case "APP_BUSY_STATUS":
                            if (!field.IsNewValueNull())
                            {
                                rowApp[field.Name] = field.NewValue;
                            }
                            break;

                        case "APP_MESSAGE_CLASS":
                            if (!field.IsNewValueNull())
                            {
                                rowApp[field.Name] = field.NewValue;
                            }
                            else
                            {
                                rowApp[field.Name] = string.Empty;
                            }
                            break;

                        // Any other field is copied as its string into the column of the same
                        // name; a null value throws here and goes to the catch.
                        default:
                            rowApp[field.Name] = field.NewValue;
                            break;
                    }
                }
            }
            catch (System.Data.StrongTypingException ex)
            {
                ex.Data.Add("fieldName", fieldName);
                ex.Data.Add("fieldValue", fieldValue);
                throw;
            }
        }

        /// <summary>
        /// Copies like AppUpdateByDiffGram, but a field is written only when
        /// IgnoreChangeSinceSyncMode returns true for it and its name is one of the five cases
        /// below. Dates, work, subscription and all other fields leave rowApp unchanged.
        /// </summary>
        protected void AppUpdateWithValidChangesByDiffGramAndSyncModeNonWriteback(datasetApps.AppsRow rowApp)
        {
            DiffGram diffGram = this.DiffGram;

            var fieldName = "";
            var fieldValue = "";
            try
            {
                foreach (DiffGram.FieldRow field in diffGram.Field.Rows)
                {
                    if (!field.IsNameNull())
                    {
                        fieldName = field.Name;
                    }
                    else
                    {
                        fieldName = "DBNull";
                    }

                    if (!field.IsNewValueNull())
                    {
                        fieldValue = field.NewValue;
                    }
                    else
                    {
                        fieldValue = "DBNull";
                    }

                    // Get additional information to decide if field changes should be applied
                    var ignoreChange = HDA.SQL.IgnoreChangeSinceSyncMode(this.userCtx.UserSettings, fieldName, rowApp);

                    if (ignoreChange)
                    {
                        // The per-column rules match those in AppUpdateByDiffGram.
                        switch (fieldName)
                        {
                            case "APP_CATEGORIES":
                                if (field.IsNewValueNull())
                                {
                                    rowApp[field.Name] = m_serverSettings.Category;
                                    break;
                                }
                                else if (field.NewValue.Contains(m_serverSettings.Category))
                                {
                                    rowApp[field.Name] = field.NewValue;
                                    break;
                                }
                                else
                                {
                                    rowApp[field.Name] = field.NewValue + "," + m_serverSettings.Category;
                                    break;
                                }
                            case "APP_BODY":
                                if (!field.IsNewValueNull())
                                {
                                    rowApp[field.Name] = field.NewValue;
                                    break;
                                }
                                else
                                {
                                    rowApp[field.Name] = string.Empty;
                                    break;
                                }
                            case "APP_SUBJECT":
                                if (!field.IsNewValueNull())
                                {
                                    rowApp[field.Name] = field.NewValue;
                                    break;
                                }
                                break;
                            case "APP_BUSY_STATUS":
                                if (!field.IsNewValueNull())
                                {
                                    rowApp[field.Name] = field.NewValue;
                                    break;
                                }
                                break;
                            case "APP_MESSAGE_CLASS":
                                if (!field.IsNewValueNull())
                                {
                                    rowApp[field.Name] = field.NewValue;
                                    break;
                                }
                                else
                                {
                                    rowApp[field.Name] = string.Empty;
                                    break;
                                }
                        }
                    }
                }
            }
            catch (System.Data.StrongTypingException ex)
            {
                ex.Data.Add("fieldName", fieldName);
                ex.Data.Add("fieldValue", fieldValue);
                throw;
            }
        }

        protected datasetAbos AboReadByAboGuid(Guid aboGuid)
        {
            return m_HSC.AboRead(aboGuid);
        }

        /// <summary>
        /// Reads the subscription. With exactly one row, it copies the app's message class into the
        /// subscription's Location (empty when null) and copies the subscription's assignment,
        /// project and task ids into the app. It also hands that row back through abo. No row, or
        /// several rows, throw UpdateAppByAboFailedException.
        /// </summary>
        protected void AppUpdateByAbo(datasetApps.AppsRow rowApp, Guid aboGuid, ref datasetAbos.AbosRow abo)
        {
            var dsAbo = AboReadByAboGuid(aboGuid);
            var count = dsAbo.Abos.Rows.Count;
            if (count == 1)
            {
                abo = dsAbo.Abos[0];

                if (!rowApp.IsAPP_MESSAGE_CLASSNull())
                {
                    abo.Location = rowApp.APP_MESSAGE_CLASS;
                }
                else
                {
                    abo.Location = string.Empty;
                }

                rowApp.MSP_WASSN_ID = abo.WassnId;
                rowApp.MSP_PROJ_ID = abo.PROJ_ID;
                rowApp.MSP_TASK_UID = abo.TASK_UID;
            }
            else if (count == 0)
            {
                var sb = new StringBuilder();
                sb.AppendFormat("Subscription {0} for this item is not existing in Garvilix Server. ", aboGuid);
                sb.AppendFormat("The subscription has either been manually deleted (Unlink) or the task/or assignment has been deleted in Project Server. ");
                sb.AppendFormat("Task information cannot be retrieved.");
                sb.AppendFormat("Please select the affected item in Outlook/Notes and link it an existing subscription for a valid task or assignment. ");
                var ex = new Exceptions.UpdateAppByAboFailedException(sb.ToString());
                ex.HelpLink = "http://community.vendor.example/forums/thread/581.aspx";
                throw ex;
            }
            else
            {
                var ex = new Exceptions.UpdateAppByAboFailedException("Multiple assignments found for new appointment");
                ex.HelpLink = "http://community.vendor.example/forums/thread/581.aspx";
                throw ex;
            }
        }

        internal string TryGetTaskNameOrSubject(datasetApps.AppsRow hscApp)
        {
            // Prefers the task name, then the subject, and otherwise returns an empty string.
            var title = "";
            if (!hscApp.IsMSP_TASK_NAMENull())
            {
                title = hscApp.MSP_TASK_NAME;
            }
            else if (!hscApp.IsAPP_SUBJECTNull())
            {
                title = hscApp.APP_SUBJECT;
            }

            return title;
        }

        /// <summary>
        /// Writes the new app values into the PSC and HSC stores first. It then updates the
        /// subscription from the first app row and pushes it with UpdateInPSCOnlyByApp. If that
        /// push fails, both stores are rewritten from hscOldApps and the exception is rethrown.
        /// </summary>
        protected void UpdateInASandPSByApp(datasetApps hscApps, datasetApps hscOldApps)
        {
            m_HSC.PscAppUpdate(hscApps);
            m_HSC.HscAppsUpdate(hscApps);
            var hscApp = hscApps.Apps[0];

            var schAbos = m_HSC.AboRead(hscApp.ALL_ABOGUID);
            if (schAbos.Abos.Count == 0)
            {
                var ex = new Exception("Abo has already been deleted in Garvilix database. Update will be ignored");
                ex.Data["App"] = TraceLog.GetAppString(hscApp, m_serverSettings.LogSensitiveData);
                ex.Data["AboGuid"] = hscApp.ALL_ABOGUID;
                throw ex;
            }

            var abo = schAbos.Abos[0];
            // Null work values keep the subscription's current values.
            if (!hscApp.IsAPP_ACTUAL_WORKNull())
            {
                abo.ASSN_ACT_WORK = hscApp.APP_ACTUAL_WORK;
            }
            if (!hscApp.IsAPP_TOTAL_WORKNull())
            {
                abo.ASSN_WORK = hscApp.APP_TOTAL_WORK;
            }
            abo.EndDate = hscApp.APP_END;
            abo.StartDate = hscApp.APP_START;
            // The task name is cut to at most 149 characters, so a 200-character subject keeps its
            // first 149. Notes are cut to 4000 the same way below.
            abo.TaskName = hscApp.APP_SUBJECT.Substring(0, Math.Min(hscApp.APP_SUBJECT.Length, 149));
            if (!hscApp.IsAPP_MESSAGE_CLASSNull())
            {
                abo.Location = hscApp.APP_MESSAGE_CLASS;
            }
            else
            {
                abo.Location = string.Empty;
            }

            if (!hscApp.IsAPP_BODYNull())
            {
                abo.TaskNotes = hscApp.APP_BODY.Substring(0, Math.Min(hscApp.APP_BODY.Length, 4000));
            }
            else
            {
                abo.TaskNotes = string.Empty;
            }
            try
            {
                // Local copy for the ref call, assigned back so that a context replaced by HSC is
                // kept.
                var cc = userCtx;
                m_HSC.UpdateInPSCOnlyByApp(ref cc, schAbos.Abos[0]);
                userCtx = cc;
            }
            catch (System.Exception)
            {
                // revert changes to job synchronization data (ASApp)
                m_HSC.PscAppUpdate(hscOldApps);

                // revert changes to calendar data (appointments and tasks (translated calendar items))
                m_HSC.HscAppsUpdate(hscOldApps);
                throw;
            }
        }

        #endregion Methods
    }

    #endregion GarvilixRule
}
