/*
 * Validates a batch of Exchange calendar items (rows of datasetApps.Apps) before they are used. It
 * checks that every APP_ENTRY_ID is unique and that every start and end date lies within the
 * default date range. It then deletes rows that break the rules: multi-day appointments that are
 * not whole days, items that overlap an all-day event of the same ALL_ABOGUID, and timed items
 * that push one day past 16 hours of work. ValidateLimitsAndOverlaps fills the shared fields the
 * private steps read and clears them in its finally block, so those steps only work inside that
 * call. Each deleted item is logged, optionally mailed to the user, and added to the mail summary.
 */
using System;
using System.Collections;
using System.Data;
using System.Linq;
using System.Text;
using Garvilix.Server.Exceptions;
using Garvilix.Server.Mail;

namespace Garvilix.Server
{
    public class ExchangeAppsValidator
    {

        #region "Private / Protected"

        /// <summary>
        /// Supplies LogSensitiveData, which controls how item and account data are written into
        /// exception data and summaries, and UserNotificationsEnabled, which controls whether users
        /// get mails.
        /// </summary>
        ConfigData.ConfigRow _serverSettings;

        /// <summary>
        /// The Apps table being validated; it is set only while ValidateLimitsAndOverlaps runs and
        /// is null otherwise.
        /// </summary>
        datasetApps _apps;
        /// <summary>
        /// View over _apps.Apps sorted by ALL_ABOGUID, so FindRows returns every current row of one
        /// abo; deleted rows drop out of it at once.
        /// </summary>
        DataView _dvAppsForAbo;
        /// <summary>
        /// Empty copy of the Apps schema, refilled for each item with the rows of that item's abo;
        /// the overlap and work-per-day queries run against it.
        /// </summary>
        DataTable _appsForAbo;

        private ITraceLog _traceLog;
        private Mail.Service mailService;

        #endregion
        #region "Constructor"

        /// <summary>
        /// The ref parameters only matter inside the constructor; the fields keep the object
        /// references, not the caller's variables.
        /// </summary>
        public ExchangeAppsValidator(ref ITraceLog _traceLog, ConfigData.ConfigRow serverSettings, ref Mail.Service mailService)
        {
            this._traceLog = _traceLog;
            this._serverSettings = serverSettings;
            this.mailService = mailService;
        }

        #endregion
        #region "Methods"

        /// <summary>
        /// Hashtable.Add throws ArgumentException on the first repeated key, so one duplicate pair
        /// aborts the check; for example, two rows with APP_ENTRY_ID "X" end in the
        /// ApplicationException below. The table exists only as a set and is discarded afterwards.
        /// </summary>
        public void ValidateUniqueness(datasetApps apps)
        {
            this._traceLog.Information("Check that AppEntryId/DocumentId is unique");

            try
            {
                var htTemp = new Hashtable();

                foreach (datasetApps.AppsRow app in apps.Apps)
                {
                    htTemp.Add(app.APP_ENTRY_ID, app);
                }
            }
            catch (ArgumentException ex) 
            {
                _traceLog.Error(ex.Message);
                // The original message, which holds the duplicate key, goes only to the trace log;
                // callers see the generic text.
                throw new ApplicationException(string.Format("Invalid Exchange apps. More apps have the same APP_ENTRY_ID."));
            }
        }

        /// <summary>
        /// Entry point for the limit and overlap checks. It changes the caller's dataset in place:
        /// ALL_FLAG and APP_SUBJECT are rewritten, and rejected rows are deleted and committed.
        /// </summary>
        public void ValidateLimitsAndOverlaps(ref IUserSynchronizationContext userCtx, datasetApps apps)
        {
            this._traceLog.Information("Validate data of Exchange apps");
            try
            {
                this._apps = apps;
                // Clone copies columns and constraints but no rows.
                this._appsForAbo = _apps.Apps.Clone();
                // A null filter keeps all current rows; the ALL_ABOGUID sort is what FindRows
                // searches on.
                this._dvAppsForAbo = new DataView(this._apps.Apps, null, "ALL_ABOGUID", DataViewRowState.CurrentRows);
                ValidateLimitsAndMultiDayOverlapRemoveMaxWorkReduce(ref userCtx);
            }
            finally
            {
                if (_dvAppsForAbo != null)
                {
                    _dvAppsForAbo.Dispose();
                    _dvAppsForAbo = null;
                }
                if (_appsForAbo != null)
                {
                    _appsForAbo.Clear();
                    _appsForAbo.Dispose();
                    _appsForAbo = null;
                }
                this._apps = null;
            }
        }

        /// <summary>
        /// Limits are checked before any row is deleted, so a date outside the range rejects the
        /// whole batch untouched. Any ApplicationException leaving either step gets its HelpLink
        /// replaced with the advice text, and the bare throw keeps the original stack trace.
        /// </summary>
        void ValidateLimitsAndMultiDayOverlapRemoveMaxWorkReduce(ref IUserSynchronizationContext userCtx)
        {
            try
            {
                ValidateLimits();
                MultiDayOverlapDeleteMaxWorkReduce(ref userCtx);
            }
            catch (ApplicationException ex)
            {
                ex.HelpLink = "Please contact the user to move the item in his/her calendar or task list to an appropriate date.";
                throw;
            }
        }

        /// <summary>
        /// Resets ALL_FLAG on each row and throws on the first row whose start or end lies outside
        /// Constants.C_DEFAULT_StartDate and Constants.C_DEFAULT_EndDate. Rows visited before that
        /// one keep their reset flag.
        /// </summary>
        void ValidateLimits()
        {
            foreach (var app in _apps.Apps)
            {
                app.ALL_FLAG = false;
                if (app.APP_START < Constants.C_DEFAULT_StartDate)
                {
                    var ex = new ApplicationException("Start Date exceeds " + Constants.C_DEFAULT_StartDate.ToShortDateString());
                    // The formatted row travels in ex.Data under "App" so callers can log which
                    // item failed.
                    ex.Data.Add("App", TraceLog.GetAppString(app, _serverSettings.LogSensitiveData));
                    throw ex;
                }

                if (app.APP_START > Constants.C_DEFAULT_EndDate)
                {
                    var ex = new ApplicationException("Start Date exceeds " + Constants.C_DEFAULT_EndDate.ToShortDateString());
                    ex.Data.Add("App", TraceLog.GetAppString(app, _serverSettings.LogSensitiveData));
                    throw ex;
                }

                if (app.APP_END < Constants.C_DEFAULT_StartDate)
                {
                    var ex = new ApplicationException("End Date exceeds " + Constants.C_DEFAULT_StartDate.ToShortDateString());
                    ex.Data.Add("App", TraceLog.GetAppString(app, _serverSettings.LogSensitiveData));
                    throw ex;
                }

                if (app.APP_END > Constants.C_DEFAULT_EndDate)
                {
                    var ex = new ApplicationException("End Date exceeds " + Constants.C_DEFAULT_EndDate.ToShortDateString());
                    ex.Data.Add("App", TraceLog.GetAppString(app, _serverSettings.LogSensitiveData));
                    throw ex;
                }
                // A DBNull subject becomes an empty string, so reading APP_SUBJECT on this typed
                // row no longer throws.
                if (app.IsAPP_SUBJECTNull()) { 
                    app.APP_SUBJECT = "";
                }

            }
        }

        /// <summary>
        /// Delete duplicate overlapping Apps (appointments or communication log items)
        /// </summary>
        void MultiDayOverlapDeleteMaxWorkReduce(ref IUserSynchronizationContext userCtx)
        {
            // Sorted by abo, then by start ascending and end descending. Both delete passes share
            // this view. Because it shows only current rows, a deleted row vanishes from it, which
            // is why both passes walk the indexes backwards.
            DataView dvApps = new DataView(_apps.Apps, "", "ALL_ABOGUID, APP_START ASC, APP_END DESC", DataViewRowState.CurrentRows);
            MultiDayAppointmentsDelete(ref userCtx, dvApps);
            OverlapByAboDeleteAndMaxWorkByDayReduce(ref userCtx, dvApps);
            // Turns the deletions into real row removals and marks every remaining row Unchanged.
            _apps.AcceptChanges();
        }

        void MultiDayAppointmentsDelete(ref IUserSynchronizationContext userCtx, DataView dvApps)
        {
            //iterate backwards to avoid IndexOutOfRange gaps
            for (int i = dvApps.Count - 1; i >= 0; i--)
            {
                datasetApps.AppsRow app = (datasetApps.AppsRow)((DataRowView)dvApps[i]).Row;

                try
                {
                    // Only MultiDayAppointmentNotSupportedException leads to deletion; any other
                    // exception leaves the loop and the whole validation.
                    EscValidateForMultiDayAppointment(app);
                }
                catch(Exceptions.MultiDayAppointmentNotSupportedException mex)
                {
                    var msg = "Validation Action: Multiday appointment ignored since only all-day events are supported. ";
                    _traceLog.Error(mex, msg);
                    if (_serverSettings.UserNotificationsEnabled)
                    {
                        mailService.SendValidationErrorNotification(app, userCtx, msg + mex.Message, Mail.Service.ValidationErrorType.MultidayAppointment);
                    }
                    mailService.AddErrorToSummary(TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, userCtx.User.UserGUID.ToString(), _serverSettings.LogSensitiveData, false), msg + mex.Message);
                    // Deleting through the view removes index i; the lower indexes still to be
                    // visited keep their positions.
                    dvApps[i].Delete();
                }
                catch (Exception)
                {
                    throw;
                }
            }
        }

        /// <summary>
        /// Remove overlapping apps by abo since concurrent ones have existing wrong APP_GUID/AppEntryId/DocumentId
        /// </summary>
        void OverlapByAboDeleteAndMaxWorkByDayReduce(ref IUserSynchronizationContext userCtx, DataView dvApps)
        {
            //iterate backwards to avoid IndexOutOfRange gaps
            for (int i = dvApps.Count - 1; i >= 0; i--)
            {
                datasetApps.AppsRow app = (datasetApps.AppsRow)((DataRowView)dvApps[i]).Row;

                try
                {
                    _appsForAbo.Clear();
                    // BeginLoadData suspends notifications, index maintenance and constraints
                    // while rows are imported; EndLoadData turns them back on.
                    _appsForAbo.BeginLoadData();
                    foreach (DataRowView rowView in _dvAppsForAbo.FindRows(app.ALL_ABOGUID))
                    {
                        _appsForAbo.ImportRow(rowView.Row);
                    }
                    _appsForAbo.EndLoadData();
                    // The overlap check runs first, so an item that both overlaps and exceeds the
                    // day limit is reported as an overlap.
                    EscValidateForOverlapByAbo(app);
                    EscValidateForMaxWorkPerDay(app);
                }
                catch (ItemOverlapException ex)
                {
                    var msg = "Validation Action: Appointment/event ignored since Event already exists for this day. ";
                    _traceLog.Warning(ex, msg);
                    if (_serverSettings.UserNotificationsEnabled)
                    {
                        mailService.SendValidationErrorNotification(app, userCtx, msg + ex.Message, Mail.Service.ValidationErrorType.ItemOverlap);
                    }
                    mailService.AddErrorToSummary(TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, userCtx.User.UserGUID.ToString(), _serverSettings.LogSensitiveData, false), msg + ex.Message);
                    dvApps[i].Delete();

                }
                catch (MaxWorkPerDayExceededException ex)
                {
                    var msg = string.Format("Validation Action: Appointment/event ignored since total work of day exceeds {0} h. ", 16d);
                    _traceLog.Warning(ex, msg);
                    if (_serverSettings.UserNotificationsEnabled)
                    {
                        mailService.SendValidationErrorNotification(app, userCtx, msg + ex.Message, Mail.Service.ValidationErrorType.MaxWorkPerDayExceeded);
                    }
                    mailService.AddErrorToSummary(TraceLog.GetSensitiveDataString(userCtx.WindowsAccount, userCtx.User.UserGUID.ToString(), _serverSettings.LogSensitiveData, false), msg + ex.Message);
                    dvApps[i].Delete();
                }
                catch (Exception)
                {
                    throw;
                }
            }
        }

        /// <summary>
        /// The first query only asks whether any other item of the abo that is an all-day event
        /// overlaps. If so, the three cases are queried again without the all-day condition, and
        /// the first case with rows is thrown. Each case is a subset of the first query without its
        /// all-day term, so one of them always matches. Example: item 10:00–12:00 and an other item
        /// 11:00–13:00 match the first case, since 11:00 &gt;= 10:00 and 11:00 &lt; 12:00.
        /// </summary>
        void EscValidateForOverlapByAbo(datasetApps.AppsRow escApp)
        {
            DateTime appStart = escApp.APP_START;
            DateTime appEnd = escApp.APP_END;

            // Dates use the sortable "s" format inside # delimiters, as DataTable expressions need
            // for date literals. APP_GUID <> excludes the item itself, which was imported with its
            // abo.
            string strWhereOverlap = string.Format("(APP_START >= #{0}# and APP_START < #{1}# OR APP_END > #{0}# and APP_END <= #{1}# OR APP_START < #{0}# and APP_END > #{1}#) AND APP_GUID <> '{2}' AND APP_ALL_DAY_EVENT = 1",
                appStart.ToString("s"),
                appEnd.ToString("s"),
                escApp.APP_GUID);

            if (this._appsForAbo.Select(strWhereOverlap).Count() > 0)
            {
                StringBuilder strMsg = new StringBuilder();

                strWhereOverlap = string.Format(@"APP_START >= #{0}# and APP_START < #{1}#" + " AND " + @"APP_GUID <> '{2}'",
                    appStart.ToString("s"),
                    appEnd.ToString("s"),
                    escApp.APP_GUID);

                // This view and the two below lack the all-day condition, so the rows attached to
                // the exception can include timed items.
                DataView dvOverlappingApps = new DataView(this._appsForAbo, strWhereOverlap, "APP_START ASC", DataViewRowState.CurrentRows);
                if (dvOverlappingApps.Count > 0)
                {

                    strMsg.AppendFormat("The new item (App) ends after the start of following items (AppX). ");
                    strMsg.AppendFormat("Please move App after the end of AppX. ");
                    ItemOverlapException ex = new ItemOverlapException(strMsg.ToString());
                    ex.Data.Add("App", TraceLog.GetAppString(escApp, this._serverSettings.LogSensitiveData));
                    // The overlapping rows are passed to TraceLog.DataAddApps with the exception,
                    // next to the item under "App".
                    TraceLog.DataAddApps(ex, dvOverlappingApps, this._serverSettings.LogSensitiveData);
                    ex.HelpLink = "http://support.example/forums/thread/536.aspx";
                    throw ex;

                }

                strWhereOverlap = string.Format(@"APP_END > #{0}# and APP_END <= #{1}#" + " AND " + @"APP_GUID <> '{2}'",
                        appStart.ToString("s"),
                        appEnd.ToString("s"),
                        escApp.APP_GUID);

                dvOverlappingApps = new DataView(this._appsForAbo, strWhereOverlap, "APP_START ASC", DataViewRowState.CurrentRows);
                if (dvOverlappingApps.Count > 0)
                {

                    strMsg.AppendFormat("The new item (App) starts before the end of following items (AppX). ");
                    strMsg.AppendFormat("Please move App before the start of AppX. ");
                    var ex = new ItemOverlapException(strMsg.ToString());
                    ex.Data.Add("App", TraceLog.GetAppString(escApp, this._serverSettings.LogSensitiveData));
                    TraceLog.DataAddApps(ex, dvOverlappingApps, _serverSettings.LogSensitiveData);
                    ex.HelpLink = "http://support.example/forums/thread/536.aspx";
                    throw ex;

                }

                strWhereOverlap = string.Format(@"APP_START < #{0}# and APP_END > #{1}#" + " AND " + @"APP_GUID <> '{2}'",
                            appStart.ToString("s"),
                            appEnd.ToString("s"),
                            escApp.APP_GUID);

                dvOverlappingApps = new DataView(this._appsForAbo, strWhereOverlap, "APP_START ASC", DataViewRowState.CurrentRows);
                if (dvOverlappingApps.Count > 0)
                {

                    strMsg.AppendFormat("The new item (App) starts and ends during one of following items (AppX). ");
                    strMsg.AppendFormat("Please move App before or after AppX. ");
                    ItemOverlapException ex = new ItemOverlapException(strMsg.ToString());
                    ex.Data.Add("App", TraceLog.GetAppString(escApp, _serverSettings.LogSensitiveData));
                    TraceLog.DataAddApps(ex, dvOverlappingApps, this._serverSettings.LogSensitiveData);
                    ex.HelpLink = "http://support.example/forums/thread/536.aspx";
                    throw ex;

                }
            }
        }

        /// <summary>
        /// Sums the item's duration with the durations of every other item of the abo that starts
        /// on the same calendar day, that is from midnight up to the next midnight. All-day rows of
        /// the abo are not excluded from the sum. Example: item 09:00–17:00 (8 h) plus others
        /// 06:00–10:00 (4 h) and 12:00–18:00 (6 h) makes 18 h = 1080 min &gt; 960, so it throws.
        /// </summary>
        void EscValidateForMaxWorkPerDay(datasetApps.AppsRow escApp)
        {
            // The item itself is skipped when it is an all-day event.
            if (escApp.APP_ALL_DAY_EVENT)
            {
                return; // events are whole days, not time spans
            }

            DateTime start = escApp.APP_START.Date;
            DateTime end = start.AddDays(1);

            string whereClause = string.Format(
                "(APP_START >= #{0}# AND APP_START < #{1}#) AND APP_GUID <> '{2}'",
                start.ToString("s"),
                end.ToString("s"),
                escApp.APP_GUID);

            TimeSpan duration = GetDuration(escApp);

            var appsOnSameDay = _appsForAbo.Select(whereClause, "APP_START ASC");

            foreach (var row in appsOnSameDay)
            {
                // Each duration counts in full, even when the item runs past midnight.
                duration = duration.Add(GetDuration(row));
            }

            // The limit is 16 h = 960 minutes; a total of exactly 16 h passes.
            if (duration.TotalMinutes > (16d * 60))
            {
                var strMsg = new StringBuilder();

                strMsg.AppendFormat("The total work on {0} has a duration of {1} hours. ", start.Date, duration.TotalHours);
                strMsg.AppendFormat("This is longer than the supported duration of {0} hours. ", 16d);
                strMsg.AppendFormat("Please reduce the duration on this day. ");

                MaxWorkPerDayExceededException ex = new MaxWorkPerDayExceededException(strMsg.ToString());
                ex.Data.Add("App", TraceLog.GetAppString(escApp, _serverSettings.LogSensitiveData));
                ex.HelpLink = "http://support.example/forums/thread/536.aspx";
                throw ex;
            }
        }

        /// <summary>
        /// Duration() returns the absolute span, so a row whose end lies before its start still
        /// adds a positive amount.
        /// </summary>
        TimeSpan GetDuration(DataRow dataRow)
        {
            var start = Convert.ToDateTime(dataRow["APP_START"]);
            var end = Convert.ToDateTime(dataRow["APP_END"]);
            return end.Subtract(start).Duration();
        }

        /// <summary>
        /// Only the length is checked, not where the item starts: spans under 24 h and whole
        /// multiples of 24 h pass. Examples: 23 h passes, 24 h and 48 h pass (also 12:00 to 12:00
        /// the next day), 30 h throws.
        /// </summary>
        void EscValidateForMultiDayAppointment(datasetApps.AppsRow escApp)
        {
                var duration = escApp.APP_END.Subtract(escApp.APP_START).TotalHours;

                if(duration >= 24 && duration % 24 != 0)
                {
                    var strMsg = new StringBuilder();

                    strMsg.AppendFormat("The item (App) is a multi-day appointment which is not supported. ");
                    strMsg.AppendFormat("Please make sure that the start and end date are on midnight. ");

                    Exceptions.MultiDayAppointmentNotSupportedException ex = new Exceptions.MultiDayAppointmentNotSupportedException(strMsg.ToString());
                    ex.Data.Add("App", TraceLog.GetAppString(escApp, _serverSettings.LogSensitiveData));
                    ex.HelpLink = "http://support.example/forums/thread/536.aspx";
                    throw ex;
                }
        }

        #endregion

    }

    /// <summary>
    /// Formats every column as "Name: value; ", with DBNull shown as "&lt;NULL&gt;", keeping the
    /// trailing separator; for example "A: 1; B: &lt;NULL&gt;; ".
    /// </summary>
    public static class AboRowExtensions
    {
        /// <summary>
        /// Writes data into one string
        /// </summary>
        public static string ColumnsToString(this datasetAbos.AbosRow abo)
        {
            StringBuilder strBldRow = new StringBuilder();
            foreach (DataColumn column in abo.Table.Columns)
            {
                if (!abo.IsNull(column.ColumnName))
                    strBldRow.AppendFormat("{0}: {1}; ", column.ColumnName, abo[column.ColumnName]);
                else
                    strBldRow.AppendFormat("{0}: <NULL>; ", column.ColumnName);
            }
            return strBldRow.ToString();
        }
    }
}
