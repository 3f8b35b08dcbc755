/*
 * Turns a user's assignments (abos) into in-memory appointment rows and keeps the stored split
 * records from earlier synchronizations in step with them. Each abo's appointments are either
 * split per day or kept as one. InitializeProcess loads the user's stored split rows and builds
 * sorted views over them and over a fresh apps dataset. Split is then called once per abo: it
 * copies that abo's stored parts into a scratch table, chooses one of three engines to build app
 * rows, maps the apps to existing appointment GUIDs and rewrites the stored split rows.
 * FinalizeProcess deletes rows of other sync cycles, commits through the database object, returns
 * a copy of the apps and disposes all run state.
 */
using Garvilix.Server;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text;

namespace Garvilix.Server
{

    /// <summary>
    /// One instance carries the state of one user's run, from InitializeProcess through the Split
    /// calls to FinalizeProcess, in its fields.
    /// </summary>
    public class AboSplittingMachine : IAboSplittingMachine
    {

        /// <summary>
        /// Supplies the subject, location, body, busy status and category for each app row.
        /// </summary>
        private readonly IAppContentProvider _appContentProvider;
        /// <summary>
        /// Source of the user's stored split rows and target of the final commit.
        /// </summary>
        private readonly IHDA _database;
        /// <summary>
        /// Server configuration read throughout: split flags, day offsets and durations, read-only
        /// mode and sync work type.
        /// </summary>
        private readonly ConfigData.ConfigRow _serverSettings;

        private ITraceLog _traceLog;
        /// <summary>
        /// Instance GUID written to every new split row as PSGUID and used to filter the position
        /// lookups.
        /// </summary>
        private Guid _psInstance;
        private IUserSynchronizationContext userCtx;
        /// <summary>
        /// The user's stored split rows in table AbosSPs. It receives the deletes and inserts of
        /// the whole run and is committed by FinalizeProcess.
        /// </summary>
        private DataSet _userAbosSplitsDataSet;
        /// <summary>
        /// Sorted by AboGuid so FindRows returns all current stored rows of one abo, including rows
        /// added in this run.
        /// </summary>
        private DataView _userAboSplitsViewSortedByAboGuid;
        /// <summary>
        /// Sorted by AppGuid so PscAppsCreate can drop any stored row that already carries an app's
        /// GUID.
        /// </summary>
        private DataView _userAboSplitsViewSortedByAppGuid;
        /// <summary>
        /// Scratch copy of the current abo's stored parts, refilled at the start of each Split
        /// call; edits such as Mapped or a trimmed EndDate stay in this copy.
        /// </summary>
        private datasetSplitParts _currentAboExistingSplits;
        /// <summary>
        /// App rows built across all Split calls of one run; a copy of it is the result of
        /// FinalizeProcess.
        /// </summary>
        private datasetApps _pscApps;
        private DataView _pscAppsViewSortedByAboGuid;
        /// <summary>
        /// Holds the apps without an APP_GUID, keyed by abo.
        /// </summary>
        private DataView _pscAppsViewOfNullAppGuidSortedByAboGuid;
        /// <summary>
        /// Holds the apps with an APP_GUID, keyed by abo.
        /// </summary>
        private DataView _pscAppsViewOfNotNullAppGuidSortedByAboGuid;

        /// <summary>
        /// Only stores the dependencies; all per-user state is created by InitializeProcess.
        /// </summary>
        public AboSplittingMachine(ref ITraceLog _traceLog, ConfigData.ConfigRow serverSettings, IHDA database, IAppContentProvider appContentProvider)
        {
            this._traceLog = _traceLog;
            this._serverSettings = serverSettings;
            this._database = database;
            this._appContentProvider = appContentProvider;
        }

        /// <summary>
        /// Must run before Split. It stores the instance and user context, loads the user's stored
        /// splits and builds every view; any failure is wrapped in one exception.
        /// </summary>
        public void InitializeProcess(Guid psInstance, ref IUserSynchronizationContext userCtx)
        {
            try
            {

                this._psInstance = psInstance;
                this.userCtx = userCtx;

                // The apps dataset must exist before the views on its Apps table are created
                // below.
                CreateAppsDataset();
                _userAbosSplitsDataSet = _database.ReadAboSplitsByUser(userCtx.User.UserGUID);
                // The empty row filter and the single sort column let FindRows on the key return
                // every current row for that key.
                _userAboSplitsViewSortedByAboGuid = new DataView(_userAbosSplitsDataSet.Tables["AbosSPs"], string.Empty, "AboGuid", DataViewRowState.CurrentRows);
                _userAboSplitsViewSortedByAppGuid = new DataView(_userAbosSplitsDataSet.Tables["AbosSPs"], string.Empty, "AppGuid", DataViewRowState.CurrentRows);
                _currentAboExistingSplits = new datasetSplitParts();
                _pscAppsViewSortedByAboGuid = new DataView(_pscApps.Apps, string.Empty, "ALL_ABOGUID", DataViewRowState.CurrentRows);
                // The two filtered views divide the apps by whether APP_GUID is set;
                // PscAppsFindUnMappedPartsByPos reads both.
                _pscAppsViewOfNullAppGuidSortedByAboGuid = new DataView(_pscApps.Apps, "APP_GUID is null", "ALL_ABOGUID", DataViewRowState.CurrentRows);
                _pscAppsViewOfNotNullAppGuidSortedByAboGuid = new DataView(_pscApps.Apps, "APP_GUID is not null", "ALL_ABOGUID", DataViewRowState.CurrentRows);
            }
            catch( Exception ex)
            {
                throw new Exception( "Failed to initialize the abo splitting process.", ex);
            }
        }
        #region Apps methods
        /// <summary>
        /// Creates a fresh empty apps dataset and assigns the Apps table's primary key from its
        /// APP_GUID column.
        /// </summary>
        private void CreateAppsDataset()
        {
            _pscApps = new datasetApps();
            DataColumn[] key = new DataColumn[2];
            key[0] = _pscApps.Apps.Columns["APP_GUID"];
            _pscApps.Apps.PrimaryKey = key;
        }

        #endregion

        #region Split

        /// <summary>
        /// Builds the app rows for one abo, then rewrites its stored split rows. The last three
        /// steps must stay in this order. If PscAppsCreate ran before the delete by AboGuid, the
        /// delete would also remove the rows it had just added, because the view shows added rows
        /// as current.
        /// </summary>
        public void Split(datasetAbos.AbosRow abo, DataSet workValues)
        {
            try
            {
            int pos = 0;
            // Removes the previous abo's parts so the scratch table holds only this abo's stored
            // parts.
            _currentAboExistingSplits.Clear();

            // ImportRow copies each row into the scratch table, so later edits to the copy do not
            // touch the user dataset.
            foreach (DataRowView r in _userAboSplitsViewSortedByAboGuid.FindRows(abo.AboGUID))
                _currentAboExistingSplits.AbosSPs.ImportRow(r.Row);

            // Decides from the item type and the user or server flags whether this abo is split at
            // all.
            bool isSplitted = GetSplitInfos(IsMyTask(abo));
            _traceLog.Information(string.Format("IsSplitted = {0}", isSplitted));

            // Hack for Studip multiday appointments, is not split
            if (_serverSettings.ProjectServerComponent == ProjectServerComponent.Default)
            {

                // With the default server component this replaces the decision above. An abo that
                // starts and ends exactly at midnight is not split, and any other abo is split,
                // whatever GetSplitInfos returned.
                isSplitted = CheckForStudIPMultidayAppointment(abo);
            }

            // Converted to the item type enum; NoSplitEngine uses it to decide whether to extend
            // the finish date by a day.
            var itemType = (ItemType)Conversions.ToInteger(userCtx.UserSettings.CreateTaskAsOutlookType);
                var startDate = abo.StartDate;
                var endDate = abo.EndDate;

            if (isSplitted)
            {
                // Derived from the abo length and the server flags only; the engines may still
                // override it per day.
                var splitAsEvent = GetSplitAsEvent(abo);

                // Own tasks follow the per-day work values in workValues. Other abos get a full
                // 480-minute day on each weekday of their period.
                if (IsMyTask(abo) )
                {
                        _traceLog.Information("NewSplitEngine2");
                      NewSplitEngine2(workValues, abo, pos, splitAsEvent);
                }
                else
                {
                        _traceLog.Information("ClassicSplitEnginePerPeriod2");
                        ClassicSplitEnginePerPeriod2(abo, ref pos, splitAsEvent,startDate,endDate);
                }
            }
            else
            {
                    // An unsplit abo becomes a single appointment over its whole period.
                    NoSplitEngine(abo, pos, true, startDate, endDate, itemType);
            }
                // First gives unmapped apps the GUIDs of stored parts by position, then replaces
                // this abo's stored rows with rows built from the apps.
                PscAppsFindUnMappedPartsByPos(abo.AboGUID);
                PscAppsDeleteByAboGuid(abo.AboGUID);
                PscAppsCreate(abo.AboGUID);
            }
            catch (Exception ex)
            {
                throw new Exception("Split of abo failed.", ex);
            }
        }



        /// <summary>
        /// Splits become all-day events only when the server flag is on. If the 8-hours-or-longer
        /// flag is also on, only abos of at least 8 hours qualify. Example: a 6-hour abo with both
        /// flags on gives isShorterThan8h true, splitAsEventGpl true and a result of false.
        /// </summary>
        private bool GetSplitAsEvent(datasetAbos.AbosRow abo)
        {
            bool isShorterThan8h = (abo.EndDate - abo.StartDate).TotalHours < 8;
            bool splitAsEventGpl = isShorterThan8h && _serverSettings.SplitMyTasksAsADEOnly8hOrLonger;
            bool splitAsEventCst = _serverSettings.SplitMyTasksAsAllDayEvents && !splitAsEventGpl;
            return splitAsEventCst;
        }

        /// <summary>
        /// A null IsMyTask column counts as not an own task.
        /// </summary>
        private bool IsMyTask(datasetAbos.AbosRow abo)
        {
            return !abo.IsIsMyTaskNull() && abo.IsMyTask;
        }

        /// <summary>
        /// Returns false only when both the start and the end time of day are exactly midnight, as
        /// in 00:00 on one day to 00:00 three days later. The check compares the TimeSpan string
        /// form.
        /// </summary>
        private bool CheckForStudIPMultidayAppointment(datasetAbos.AbosRow abo)
        {
            // Hack for Studip multiday appointments, is not split
            if (abo.StartDate.TimeOfDay.ToString() == "00:00:00")
            {
                if (abo.EndDate.TimeOfDay.ToString() == "00:00:00")
                {
                    return false;
                }
            }
            return true;
        }

        /// <summary>
        /// The Task item type turns splitting off entirely. Otherwise a user setting that is not
        /// DBNull overrides the server default, with separate settings for own tasks and for other
        /// abos.
        /// </summary>
        private bool GetSplitInfos(bool isMyTask)
        {
            if ( userCtx.UserSettings.CreateTaskAsOutlookType == (int)ItemType.Task)
            {
                return false;
            }
            else if (isMyTask)
            {
                if (Information.IsDBNull(userCtx.UserSettings.SplitMyTasks))
                    return _serverSettings.SplitAssign;
                else
                    return userCtx.UserSettings.SplitMyTasks;
            }
            else
            {
                if (Information.IsDBNull(userCtx.UserSettings.SplitOtherTasks))
                    return _serverSettings.SplitAbos;
                else
                    return userCtx.UserSettings.SplitOtherTasks;
            }
        }

        #region NewSplitEngine2

        /// <summary>
        /// Walks each row of the first table of workValues, a date range with one work value per
        /// day, and builds apps day by day. It reuses the stored parts of a day when they can be
        /// mapped. Consecutive absence days covered by a stored all-day part extend the previous
        /// app instead of adding one. Work left over after all rows goes to
        /// CreatePscAppsForRemWork2.
        /// </summary>
        private void NewSplitEngine2(DataSet workValues, datasetAbos.AbosRow abo, int pos, bool allDayEvent)
        {
            // Remaining work in the same unit as WWORK_VALUE, thousandths of a minute; each
            // processed day subtracts its row's value.
            decimal remWork = abo.ASSN_WORK;
            DataTable tableWork = workValues.Tables[0];
            // Carried from one day to the next: the last app and whether it was all-day, plus the
            // stored part that made it all-day.
            bool lastPscAppIsADE = false;
            datasetApps.AppsRow lastPscApp = null;
            datasetSplitParts.AbosSPsRow lastMappedSplitPart = null;

            // build Apps
            foreach (DataRow r in tableWork.Rows)
            {
                var workDateStart = Conversions.ToDate(r["WWORK_START"]);
                var workDateFinish = Conversions.ToDate(r["WWORK_FINISH"]);
                // Inclusive day count: a row from Monday to Wednesday gives 2 + 1 = 3 days.
                int workDays = workDateFinish.Subtract(workDateStart).Days + 1;
                int workValue = Conversions.ToInteger(r["WWORK_VALUE"]);
                _traceLog.Information(string.Format("WorkValue {0}-{1}: {2} ", workDateStart, workDateFinish, workValue));

                // Converts thousandths of a minute to minutes, so 480000 becomes 480. A row below
                // one minute creates nothing and does not reduce remWork.
                double dayWorkMinutes = workValue / 1000d;
                if (dayWorkMinutes >= 1)
                {
                    // Unless unlimited durations are configured, a day is capped at 960 minutes
                    // (16 hours), and the cut is traced with the task and resource.
                    if (_serverSettings.SplitDurationUnlimited == false && dayWorkMinutes > 16 * 60)
                    {
                        var builder = new StringBuilder();
                        builder.AppendFormat("-> Work per day reduced from {0} min", dayWorkMinutes);
                        builder.AppendFormat(" to {0} min ", 16 * 60);
                        builder.AppendFormat("for task {0} ", abo.TaskName);
                        builder.AppendFormat("{0}-{1} ", abo.StartDate, abo.EndDate);
                        if (!abo.IsResourceNameNull() && !string.IsNullOrEmpty(abo.ResourceName))
                        {
                            builder.AppendFormat("{0}", abo.ResourceName);
                        }
                        dayWorkMinutes = 16 * 60;
                        _traceLog.Information(builder.ToString());
                    }

                    // this must be done always, because of 24h bug (8:17)
                    for (int i = 1, loopTo = workDays; i <= loopTo; i++)
                    {
                        int j = i - 1;
                        var calcDate = workDateStart.AddDays(j);
                        bool bMappedSplitPartFound = false;
                        // Stored parts of this abo whose start falls on calcDate, in start order.
                        DataRow[] splitPartsCalcDate = GetSplitPartsByDay(calcDate);
                        bool splitAsEvent = allDayEvent;

                        // Reset last EndDate of last abo if calcDate does not perfectly follows the previous one
                        if (lastPscApp == null || calcDate.Subtract(lastPscApp.APP_END).TotalDays > 1)
                        {
                            lastPscAppIsADE = false;
                            lastMappedSplitPart = null;
                        }

                        // UPDATE CONTINUOUS ABSENCE BY MAPPED SPLIT PART

                        bool bContinuousAbsenceTaskUpdate = false;
                        // Stored parts are reused only when write-back is on or the abo is an
                        // absence task.
                        if (splitPartsCalcDate.Count() > 0 && (_serverSettings.WriteBack || IsAbsenceTask(abo)))
                        {
                            // use the current split when there are no other matching parts
                            if (splitPartsCalcDate.Count() == 1)
                            {
                                var mappedSplitPart = (datasetSplitParts.AbosSPsRow)splitPartsCalcDate[0];

                                // Outside the default component, an own task being split, with
                                // all-day splitting off and no absence, stays timed. In every
                                // other case the stored part's own shape decides.
                                if (_serverSettings.ProjectServerComponent != ProjectServerComponent.Default)
                                {
                                    if (userCtx.UserSettings.SplitMyTasks &&
                                        IsMyTask(abo) &&
                                        _serverSettings.SplitMyTasksAsAllDayEvents == false &&
                                        IsAbsenceTask(abo) == false)
                                    {
                                        splitAsEvent = false;
                                    }
                                    else
                                    {
                                        splitAsEvent = IsAllDayEvent(mappedSplitPart);
                                    }
                                }
                                else
                                {
                                    splitAsEvent = IsAllDayEvent(mappedSplitPart);
                                }

                                // An all-day stored part goes through the classic day engine,
                                // which still takes its AppGuid, and is remembered so that
                                // following days can extend the same app.
                                if (splitAsEvent)
                                {
                                    //continuous adjacent absence

                                    bMappedSplitPartFound = false;
                                    lastMappedSplitPart = mappedSplitPart;
                                }
                                else
                                {
                                    bMappedSplitPartFound = true;
                                }
                            }
                            else // this only occurs in cases of mapped parts and searched splits in edge cases
                            {
                                // Several parts on one day are always mapped one by one by
                                // SplitPerDayBySplitParts2.
                                bMappedSplitPartFound = true;
                            }
                        }
                        else if (lastPscAppIsADE == true && IsAbsenceTask(abo) == true && lastMappedSplitPart != null)
                        {
                            if (lastMappedSplitPart.EndDate.Date >= calcDate)
                            {
                                lastPscApp.APP_END = calcDate.Date.AddDays(1);
                                bContinuousAbsenceTaskUpdate = true;
                            }
                        }

                        // SPLIT PER DAY
                        if (bContinuousAbsenceTaskUpdate == false)
                        {
                            if (bMappedSplitPartFound)
                            {
                                SplitPerDayBySplitParts2(abo, ref pos, splitAsEvent, dayWorkMinutes, splitPartsCalcDate);
                            }
                            else
                            {
                                ClassicSplitEnginePerDay2(abo, ref pos, splitAsEvent, dayWorkMinutes, calcDate, splitAsEvent);
                            }
                        }

                        // SUM-UP POSITIVE WORK, will be possibly negative in edge cases
                        remWork = remWork - Conversions.ToDecimal(workValue);

                        // for next day comparison
                        lastPscApp = _pscApps.Apps[(_pscApps.Apps.Count - 1)];
                        lastPscAppIsADE = lastPscApp.APP_ALL_DAY_EVENT;
                    }
                }
            }

            // split remaining work: build Apps
            if (remWork >= 1000 & (_serverSettings.SyncWorkType == 2 | _serverSettings.SyncWorkType == 1))
            {
                // Extra tracing for one body layout only; the same check recurs in the methods
                // below.
                if (_serverSettings.BodyLayoutFor == "Jalvenix")
                {
                    _traceLog.Warning("AboSplittingMachine: remWork > 0");
                    _traceLog.Warning(string.Format("CreatePscAppsForRemWork2 for Abo {0}. RemWork={1}. allDayEvent={2}", abo.TaskName, remWork, allDayEvent));
                }
                CreatePscAppsForRemWork2(abo, ref pos, allDayEvent, ref remWork, tableWork);
            }

        }

        /// <summary>
        /// Gives each weekday from the start date to the end date a full 480-minute day and skips
        /// Saturdays and Sundays. Example: Friday to Monday gives days = 4 and apps on Friday and
        /// Monday.
        /// </summary>
        private void ClassicSplitEnginePerPeriod2(datasetAbos.AbosRow abo, ref int pos, bool allDayEvent, DateTime startDate, DateTime endDate)
        {
            // add 1 day since end date points to last day midnight instead of end of last day
            int days = (int)DateAndTime.DateDiff(DateInterval.Day, startDate, endDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1;
            DateTime calcDate;
            int loopTo = days;
            for (int i = 1; i <= loopTo; i++)
            {
                calcDate = startDate.AddDays(i - 1);
                if (calcDate.DayOfWeek != DayOfWeek.Saturday & calcDate.DayOfWeek != DayOfWeek.Sunday)
                {
                    ClassicSplitEnginePerDay2(abo, ref pos, allDayEvent, 480d, calcDate, _serverSettings.SplitMyTasksAsAllDayEvents);
                }
            }
        }

        /// <summary>
        /// Builds either one all-day app or one or two timed apps for calcDate. It reuses the
        /// AppGuids of up to two stored parts of that day in start order; a missing one stays
        /// Guid.Empty and gets a new GUID in AssignAppValues2. splitAsEvent picks the shape, while
        /// allDayEvent is the flag stored on the rows.
        /// </summary>
        private void ClassicSplitEnginePerDay2(datasetAbos.AbosRow abo, ref int pos, bool allDayEvent, double dayWorkMinutes, DateTime calcDate, bool splitAsEvent)
        {
            DataRow[] splitPartsCalcDate = GetSplitPartsByDay(calcDate);
            int splitPartsCount = splitPartsCalcDate.Count();
            Guid[] appGuids = new[] { Guid.Empty, Guid.Empty }; // 0 and 1

            for (int i = 0, loopTo = 1; i <= loopTo; i++)
            {
                if (i < splitPartsCount)
                {
                    var rowSplit = (datasetSplitParts.AbosSPsRow)splitPartsCalcDate[i];
                    appGuids[i] = rowSplit.AppGuid;
                }
                else
                    appGuids[i] = Guid.Empty;
            }

            if (splitAsEvent)
            {
                if (_serverSettings.BodyLayoutFor == "Jalvenix")
                {
                    _traceLog.Warning("ClassicSplitEnginePerDay2, splitAsEvent");
                    _traceLog.Warning(string.Format("TaskName={0}, Start={1}, Finish={2}", abo.TaskName, abo.StartDate, abo.EndDate));
                    _traceLog.Warning(string.Format("Parameter Info: allDayEvent={0}, splitAsEvent={1}, pos={2}, calcDate={3}",
                                                                            allDayEvent, splitAsEvent, pos, calcDate));
                }
                // All-day shape: from the midnight of calcDate to the next midnight.
                pos = AppCreateInMem2(appGuids[0], calcDate.Date, calcDate.Date.AddDays(1), abo, pos, allDayEvent);
            }
            else
            {
                // breaks a task split if the workinterval is in 2 days
                if (_serverSettings.SplitRemovalForNightShift)
                {
                    var diffDates = TimeSpan.Zero;
                    var dateStart = DateTime.MinValue;
                    var dateEnd = DateTime.MinValue;

                    diffDates = abo.EndDate.Subtract(abo.StartDate);
                    dateStart = abo.StartDate.Date;
                    dateEnd = abo.EndDate.Date;

                    bool toBreak;

                    // Night-shift pattern: at most 10 hours, starting at 16:00 or later and ending
                    // by 06:59 on the next calendar day. Example: 22:00 to 06:00 is 8 hours, start
                    // hour 22, one day apart and end hour 6, so toBreak is true.
                    if (diffDates.TotalHours <= 10d && DateAndTime.Hour(abo.StartDate) >= 16 && (int)Math.Round(dateEnd.Subtract(dateStart).TotalDays) == 1 && DateAndTime.Hour(abo.EndDate) <= 6)
                    {
                        toBreak = true;
                    }
                    else
                    {
                        toBreak = false;
                    }

                    if (toBreak)
                    {
                        // The whole shift is booked on its first day with its real length, and the
                        // second day gets nothing.
                        if (calcDate.Date == dateStart)
                        {
                            dayWorkMinutes = diffDates.TotalMinutes;
                        }
                        else if (calcDate.Date == dateEnd)
                        {
                            return;
                        }
                    }
                }

                // The first interval depends on the split mode. The second holds any minutes left
                // after it and starts after the configured break.
                var split1 = CalculateSplit1Interval(calcDate, dayWorkMinutes, abo.StartDate);
                var split2 = CalculateSplit2Interval(calcDate, dayWorkMinutes, split1);
                if (_serverSettings.BodyLayoutFor == "Jalvenix")
                {
                    if (IsAllDayEvent(split1.Start, split1.Finish))
                    {
                        _traceLog.Warning(string.Format("TaskName={0}, Start={1}, Finish={2}", abo.TaskName, abo.StartDate, abo.EndDate));
                        _traceLog.Warning(string.Format("Split1 is ADE: Start={0}, Finish={1}", split1.Start, split1.Finish));
                        _traceLog.Warning(string.Format("Parameter Info: allDayEvent={0}, splitAsEvent={1}, pos={2}, calcDate={3}",
                                                                                    allDayEvent, splitAsEvent, pos, calcDate));
                        if (split2 == null)
                        {
                            _traceLog.Warning("Split2 is nothing");
                        }
                        else
                        {
                            _traceLog.Warning(string.Format("Split2: {0} - {1}", split2.Start, split2.Finish));
                        }
                    }
                }
                if (_serverSettings.BodyLayoutFor == "Jalvenix" && split2 != null)
                {
                    if (IsAllDayEvent(split2.Start, split2.Finish))
                    {
                        _traceLog.Warning(string.Format("TaskName={0}, Start={1}, Finish={2}", abo.TaskName, abo.StartDate, abo.EndDate));
                        _traceLog.Warning(string.Format("Split1 is ADE: Start={0}, Finish={1}", split2.Start, split2.Finish));
                        _traceLog.Warning(string.Format("Parameter Info: allDayEvent={0}, splitAsEvent={1}, pos={2}, calcDate={3}",
                                                                                allDayEvent, splitAsEvent, pos, calcDate));
                    }
                }
                pos = AppCreateInMem2(appGuids[0], split1.Start, split1.Finish, abo, pos, allDayEvent);

                if (split2 != null)
                {
                    pos = AppCreateInMem2(appGuids[1], split2.Start, split2.Finish, abo, pos, allDayEvent);
                }
            }
        }

        /// <summary>
        /// Returns null when the first interval used all the minutes, within 0.001. Example: offset
        /// 8 h, split duration 240 min, break 30 min and 480 work minutes with a 240-minute first
        /// interval. The break starts at 12:00, and the second interval starts at the break's
        /// Finish with 240 minutes.
        /// </summary>
        private TimeInterval CalculateSplit2Interval(DateTime day, double dayWorkMinutes, TimeInterval split1)
        {
            double restMinutes = dayWorkMinutes - split1.DurationInMinutes;

            // rest is 0
            if (Math.Abs(restMinutes - 0) < .001)
            {
                return null;
            }

            TimeInterval breakInterval = this.CalculateBreakInterval(day.Date);
            return new TimeInterval(breakInterval.Finish, restMinutes);
        }

        /// <summary>
        /// A first day is the day the abo starts on; a full day is at least 480 minutes.
        /// </summary>
        private TimeInterval CalculateSplit1Interval(DateTime day, double dayWorkMinutes, DateTime aboStart)
        {
            TimeInterval interval = new TimeInterval();
            bool isFirstDay = aboStart.Date == day.Date;
            bool isFullDayWork = dayWorkMinutes >= 480;
            SplitMode splitMode = GetSplitMode(isFirstDay, isFullDayWork);
            switch (splitMode)
            {
                // Starts at the abo's own start and books the whole day's work in one piece.
                case SplitMode.SplitWorkInterval:
                    interval.Start = aboStart;
                    interval.DurationInMinutes = dayWorkMinutes;
                    break;

                // Runs from the abo start to the break start when that gap is positive and no
                // longer than the day's work; otherwise it books the whole day's work. Example:
                // start 10:00, break at 12:00 and 480 minutes give 120 minutes.
                case SplitMode.SplitStartOnBreakStart:
                    interval.Start = aboStart;
                    TimeInterval breakInterval = this.CalculateBreakInterval(day.Date);
                    double durationMinutes = breakInterval.Start.Subtract(interval.Start).TotalMinutes;
                    if (durationMinutes > 0 && durationMinutes <= dayWorkMinutes)
                    {
                        interval.DurationInMinutes = durationMinutes;
                    }
                    else
                    {
                        interval.DurationInMinutes = dayWorkMinutes;
                    }
                    break;

                // Starts at the configured offset after midnight and is capped at the split
                // duration. Example: offset 8 and 240 minutes with 480 work minutes give 08:00 for
                // 240 minutes.
                case SplitMode.SplitStartOnRegularInterval:
                    interval.Start = day.Date.AddHours(_serverSettings.SplitStartOffsetInHours);
                    interval.DurationInMinutes = Math.Min(_serverSettings.SplitDurationInMinutes, dayWorkMinutes);
                    break;
            }
            return interval;
        }

        /// <summary>
        /// With ProjectServerComponent 0 the work interval mode is always used, except for the
        /// SOLRINEX layout. Any other SplitStartOnTaskStartMode value throws.
        /// </summary>
        private SplitMode GetSplitMode(bool isFirstDay, bool isFullDayWork)
        {
            if (_serverSettings.ProjectServerComponent == ProjectServerComponent.Default && _serverSettings.BodyLayoutFor != "SOLRINEX")
            {
                return SplitMode.SplitWorkInterval;
            }
            else if (_serverSettings.SplitStartOnTaskStart && isFirstDay)
            {
                // The task-start modes apply only on the abo's first day; the setting is converted
                // to the enum before matching.
                switch ((SplitStartOnTaskStartMode)Conversions.ToInteger(_serverSettings.SplitStartOnTaskStartMode))
                {
                    // A full day on the start day still uses the regular offset interval; a
                    // shorter day starts at the abo's start.
                    case SplitStartOnTaskStartMode.SplitDurationExceptionByDayWork:
                        if (isFullDayWork)
                            return SplitMode.SplitStartOnRegularInterval;
                        else
                            return SplitMode.SplitWorkInterval;

                    case SplitStartOnTaskStartMode.SplitStartOnBreakStart:
                        return SplitMode.SplitStartOnBreakStart;

                    default:
                        throw new NotSupportedException("SplitStartOnTaskStartMode not supported!");
                }
            }
            else
            {
                // Later days, or task-start splitting turned off, use the regular offset interval.
                return SplitMode.SplitStartOnRegularInterval;
            }
        }

        /// <summary>
        /// The break begins at the offset plus the first split's duration and lasts the configured
        /// break minutes.
        /// </summary>
        private TimeInterval CalculateBreakInterval(DateTime day)
        {
            DateTime breakStart = day.AddHours(_serverSettings.SplitStartOffsetInHours).AddMinutes(_serverSettings.SplitDurationInMinutes);
            return new TimeInterval(breakStart, _serverSettings.SplitBreakInMinutes);
        }

        /// <summary>
        /// Creates one app for the abo and reuses the AppGuid of the first stored part if there is
        /// one. With either of the two listed connector names, or none set, start and finish are
        /// cut to midnight. Appointment items then get one extra day so the last day is included.
        /// Example: 3rd 09:00 to 5th 17:00 becomes 3rd 00:00 to 6th 00:00.
        /// </summary>
        private void NoSplitEngine(datasetAbos.AbosRow abo, int pos, bool notSplitted, DateTime assnStartDate, DateTime assnFinishDate, ItemType itemType)
        {
            int count = _currentAboExistingSplits.AbosSPs.Rows.Count;
            Guid appGuid;

            if (count >= 1)
                appGuid = _currentAboExistingSplits.AbosSPs[0].AppGuid;
            else
                appGuid = Guid.Empty;

            bool bOutlookConnector; 
            if (!userCtx.UserSettings.IsGroupwareConnectorNull())
                bOutlookConnector = userCtx.UserSettings.GroupwareConnector == "Outlook" | userCtx.UserSettings.GroupwareConnector == "Exchange";
            else
                bOutlookConnector = true;

            if (notSplitted & bOutlookConnector)
            {
                assnStartDate = assnStartDate.Date;
                assnFinishDate = assnFinishDate.Date;
                if (itemType == ItemType.ItemAppointment)
                    assnFinishDate = assnFinishDate.AddDays(1);
            }

            // notSplitted also becomes the row's all-day flag; Split always passes true.
            AppCreateInMem2(appGuid, assnStartDate, assnFinishDate, abo, pos, notSplitted);
        }

        /// <summary>
        /// Runs only when none of this abo's apps has an APP_GUID. Each app without one is then
        /// matched to a stored part by position and takes that part's AppGuid.
        /// </summary>
        private void PscAppsFindUnMappedPartsByPos(Guid aboGuid)
        {
            DataRowView[] arr = _pscAppsViewOfNotNullAppGuidSortedByAboGuid.FindRows(aboGuid);
            if (arr.Count() > 0)
                return;

            arr = _pscAppsViewOfNullAppGuidSortedByAboGuid.FindRows(aboGuid);
            foreach (DataRowView r in arr)
            {
                var row = (datasetApps.AppsRow)r.Row;
                Guid aboSpAppGuid = new Guid();
                // True on a single match, which is also marked Mapped; several matches throw.
                if (AbosSpsFindByPos(row.MSP_PROJ_ID, row.MSP_TASK_UID, row.MSP_ASSN_UID, row.ALL_Pos, ref aboSpAppGuid))
                {
                    row.APP_GUID = aboSpAppGuid;
                }
            }
        }

        /// <summary>
        /// Marks every stored row of this abo in the user dataset as deleted; on a read-only server
        /// nothing changes.
        /// </summary>
        private void PscAppsDeleteByAboGuid(Guid aboGuid)
        {
            if (_serverSettings.ServerIsReadOnly == false)
            {
                try
                {
                    DataRowView[] arr = _userAboSplitsViewSortedByAboGuid.FindRows(aboGuid);
                    foreach (DataRowView r in arr)
                        r.Delete();
                }
                catch (Exception)
                {
                    throw;
                }
            }
        }

        /// <summary>
        /// Writes one stored split row for each app of this abo. Any current stored row with the
        /// same AppGuid, even under another abo, is deleted first. An app without a GUID gets the
        /// GUID generated in PscAppCreate written back.
        /// </summary>
        private void PscAppsCreate(Guid aboGuid)
        {
            if (_serverSettings.ServerIsReadOnly == false)
            {
                DataRowView[] arr = _pscAppsViewSortedByAboGuid.FindRows(aboGuid);
                foreach (DataRowView r in arr)
                {
                    var row = (datasetApps.AppsRow)r.Row;
                    object objGuid;
                    if (row.IsAPP_GUIDNull() == true)
                    {
                        objGuid = DBNull.Value;
                    }
                    else
                    {
                        objGuid = row.APP_GUID;
                        DataRowView[] arr2 = _userAboSplitsViewSortedByAppGuid.FindRows(row.APP_GUID);
                        foreach (DataRowView r2 in arr2)
                            r2.Delete();
                    }
                    var returnedGuid = new Guid();
                    PscAppCreate(objGuid, aboGuid, row, ref returnedGuid);
                    if (row.IsAPP_GUIDNull() == true)
                    {
                        row.APP_GUID = returnedGuid;
                    }
                }
            }
        }

        /// <summary>
        /// Fills a new AbosSPs row from the app and the run context. It stamps the current sync
        /// cycle, so DeleteAboSplitsFromPreviousSynchronizations keeps the row.
        /// </summary>
        private void PscAppCreate(object objGuid, Guid aboGuid, datasetApps.AppsRow row, ref Guid returnedGuid)
        {
            if (_serverSettings.ServerIsReadOnly == false)
            {
                object assnId;
                if (row.IsMSP_ASSN_UIDNull() == true)
                    assnId = DBNull.Value;
                else
                    assnId = row.MSP_ASSN_UID;

                // DBNull means a new GUID is generated and handed back through returnedGuid.
                if (objGuid == DBNull.Value)
                    objGuid = Guid.NewGuid();

                var nyGuid = (Guid)objGuid;
                DataRow drCell = _userAbosSplitsDataSet.Tables["AbosSPs"].NewRow();
                drCell["SyncCycle"] = userCtx.CycleNumber;
                drCell["AppGuid"] = nyGuid;
                drCell["AboGuid"] = aboGuid;
                drCell["UserGuid"] = userCtx.User.UserGUID;
                drCell["PSGUID"] = _psInstance;
                drCell["PROJ_ID"] = row.MSP_PROJ_ID;
                drCell["TASK_UID"] = row.MSP_TASK_UID;
                drCell["ASSN_UID"] = assnId;
                drCell["StartDate"] = row.APP_START;
                drCell["EndDate"] = row.APP_END;
                drCell["Pos"] = row.ALL_Pos;
                _userAbosSplitsDataSet.Tables["AbosSPs"].Rows.Add(drCell);

                returnedGuid = nyGuid;
            }
        }

        /// <summary>
        /// Uses the sortable ISO format inside # delimiters, the DataTable expression form for
        /// dates. The range runs from midnight inclusive to the next midnight exclusive.
        /// </summary>
        private DataRow[] GetSplitPartsByDay(DateTime calcDate)
        {
            var startDate = calcDate.Date;
            var endDate = startDate.AddDays(1d);
            string strStartDate = startDate.ToString("s");
            string strEndDate = endDate.ToString("s");

            string filter = string.Format("StartDate >= #{0}# AND StartDate < #{1}#", strStartDate, strEndDate);
            return _currentAboExistingSplits.AbosSPs.Select(filter, "StartDate ASC");
        }

        /// <summary>
        /// An abo is an absence task only when the send-only flag is set and its project name
        /// contains the configured text.
        /// </summary>
        private bool IsAbsenceTask(datasetAbos.AbosRow rowAbo)
        {
            bool result = _serverSettings.AbsenceTaskSendOnly && rowAbo.ProjectName.Contains(_serverSettings.AbsenceFilterProjNameLike);
            return result;
        }

        /// <summary>
        /// A stored part counts as all-day only for the two listed groupware connectors and only
        /// when its span passes the date check.
        /// </summary>
        private bool IsAllDayEvent(datasetSplitParts.AbosSPsRow splitPart)
        {
            if (userCtx.UserSettings.GroupwareConnector == "Outlook" | userCtx.UserSettings.GroupwareConnector == "Exchange")
            {
                if (IsAllDayEvent(splitPart.StartDate, splitPart.EndDate))
                {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Maps the day's work onto the stored parts in order and reuses each part's AppGuid and
        /// times. A part longer than the remaining minutes is trimmed, and the loop stops once the
        /// work is used up. Example: 480 minutes over two 300-minute parts gives 300 minutes and
        /// then a part cut to 180.
        /// </summary>
        private void SplitPerDayBySplitParts2(datasetAbos.AbosRow abo, ref int pos, bool allDayEvent, double dayWorkMinutes, IEnumerable<DataRow> splitPartsCalcDate)
        {
            // Method is explicitly called when some SpliParts are already mapped! Otherwise there would have to be a handling of the ParentRows!!!

            double remDayWorkMinutes = dayWorkMinutes;
            foreach (DataRow SpR in splitPartsCalcDate)
            {
                var splitPart = (datasetSplitParts.AbosSPsRow)SpR;
                int durationMinutes = (int)Math.Round(splitPart.EndDate.Subtract(splitPart.StartDate).TotalMinutes);
                if (durationMinutes > remDayWorkMinutes)
                {
                    splitPart.EndDate = splitPart.StartDate.AddMinutes(remDayWorkMinutes);
                }

                // set to true BEFORE AppCreateInMem!
                splitPart.Mapped = true;

                pos = AppCreateInMem2(splitPart.AppGuid, splitPart.StartDate, splitPart.EndDate, abo, pos, allDayEvent);
                if (_serverSettings.BodyLayoutFor == "Jalvenix")
                {
                    if (IsAllDayEvent(splitPart.StartDate, splitPart.EndDate))
                    {
                        _traceLog.Warning("SplitPerDayBySplitParts2: ADE was created");
                        _traceLog.Warning(string.Format("TaskName={0}, Start={1}, Finish={2}", abo.TaskName, abo.StartDate, abo.EndDate));
                        _traceLog.Warning(string.Format("SplitStart={0}, Finish={1}", splitPart.StartDate, splitPart.EndDate));
                        _traceLog.Warning(string.Format("Parameter Info: allDayEvent={0}, dayWorkMinutes={1}, pos={2}, splitPartsCalcDate={3}",
                                                                    allDayEvent, dayWorkMinutes, pos, splitPartsCalcDate.Count()));

                    }
                }

                // Measured after any trimming, so this is the time actually booked on this part.
                remDayWorkMinutes -= splitPart.EndDate.Subtract(splitPart.StartDate).TotalMinutes;

                // stop as soon as possible, otherwise exception when parts are not splitted but next dayWorkMinutes is different from previous one
                if (Math.Abs(remDayWorkMinutes - 0) < .001)
                {
                    break;
                }
            }

            // Minutes left after all parts extend the last app. Example: one 300-minute part
            // against 480 work minutes moves that app's end 180 minutes later.
            if (remDayWorkMinutes > 0)
            {
                // update last Apps.END
                int n = _pscApps.Apps.Rows.Count - 1;
                _pscApps.Apps[n].APP_END = _pscApps.Apps[n].APP_END.AddMinutes(remDayWorkMinutes);
                if (_serverSettings.BodyLayoutFor == "Jalvenix")
                {
                    _traceLog.Warning("SplitPerDayBySplitParts2: remDayWorkMinutes > 0");
                    _traceLog.Warning(string.Format("APP_END was changed to {0} by adding {1} minutes", _pscApps.Apps[n].APP_END, remDayWorkMinutes));
                }
            }
        }

        /// <summary>
        /// Places the work not covered by the work table. Stored parts that start on or after the
        /// day after the last row's finish are used first. Then weekdays of up to 480 minutes
        /// follow until at most 1000 units remain.
        /// </summary>
        private void CreatePscAppsForRemWork2(datasetAbos.AbosRow abo, ref int pos, bool allDayEvent, ref decimal remWork, DataTable tableWork)
        {
            DateTime start;
            if (tableWork.Rows.Count > 0)
            {
                int n = tableWork.Rows.Count;
                var row = tableWork.Rows[n - 1];
                var finish = Conversions.ToDate(row["WWORK_FINISH"]);
                start = finish.AddDays(1);
            }
            else
            {
                // With no work rows, the server's configured start date is the starting point.
                start = _serverSettings.StartDate.Date;
            }

            start = start.Date;
            var filter = string.Format("StartDate >= #{0}#", start.ToString("s"));
            var splitParts = _currentAboExistingSplits.AbosSPs.Select(filter, "StartDate ASC");
            foreach (DataRow r in splitParts)
            {
                var splitPart = (datasetSplitParts.AbosSPsRow)r;
                // Minutes are multiplied by 1000 so the duration compares with remWork in the same
                // unit.
                var duration = splitPart.EndDate.Subtract(splitPart.StartDate).TotalMinutes * 1000;
                if (Conversions.ToDecimal(duration) > remWork)
                    splitPart.EndDate = splitPart.StartDate.AddMinutes((double)(remWork / 1000));
                pos = AppCreateInMem2(splitPart.AppGuid, splitPart.StartDate, splitPart.EndDate, abo, pos, allDayEvent);
                remWork = remWork - Conversions.ToDecimal(splitPart.EndDate.Subtract(splitPart.StartDate).TotalMinutes) * 1000;
                // Generated days continue from the day after the last stored part used.
                start = splitPart.EndDate.Date;
                start = start.AddDays(1);
                if (remWork <= 0m)
                    break;
            }

            // Example: remWork 600000 gives a 480-minute weekday and then a 120-minute weekday; a
            // weekend day uses no work but still advances the date.
            while (remWork > 1000)
            {
                // A start equal to the configured start date is moved to the abo's own start date.
                if (start == _serverSettings.StartDate.Date)
                {
                    start = abo.StartDate.Date;
                    _traceLog.Warning("StartDate for RemWork manually set");
                }
                int workday = 0;
                if (start.DayOfWeek != DayOfWeek.Saturday & start.DayOfWeek != DayOfWeek.Sunday)
                {
                    if (remWork >= 480000)
                        workday = 480;
                    else
                        workday = Conversions.ToInteger(remWork / 1000);
                    bool splitAsEvent = _serverSettings.SplitMyTasksAsAllDayEvents;
                    // An absence task with a full day becomes an all-day event whatever the server
                    // flag says.
                    if (IsAbsenceTask(abo) & workday >= 480)
                        splitAsEvent = true;
                    ClassicSplitEnginePerDay2(abo, ref pos, allDayEvent, workday, start, splitAsEvent);
                }
                remWork = remWork - Conversions.ToDecimal(workday) * 1000;
                start = start.AddDays(1);
            }
        }

        // note that pos is incremented in AppCreateInMem
        private int AppCreateInMem2(Guid appGuid, DateTime startDate, DateTime endDate, datasetAbos.AbosRow abo, int pos, bool allDayEvent)
        {
            // pos is raised before the row is filled and then returned, so each new app gets the
            // next number as APP_ID and ALL_Pos. pos starts at 0 in each Split call, so an abo's
            // first app gets 1.
            var newApp = _pscApps.Apps.NewAppsRow();
            pos += 1;
            AssignAppValues2(appGuid, newApp, abo, startDate, endDate, ref pos, allDayEvent);
            _pscApps.Apps.AddAppsRow(newApp);
            return pos;
        }

        /// <summary>
        /// True when start is at midnight and the span is a whole number of days, as in 00:00 to
        /// the next 00:00; a zero-length span also counts.
        /// </summary>
        private bool IsAllDayEvent(DateTime start, DateTime finish)
        {
            if (start == start.Date)
                return finish.Subtract(start).TotalDays % 1 == 0;
            return false;
        }

        /// <summary>
        /// Looks up a stored part of the current abo by instance, project and position, plus task
        /// or assignment UID. A single hit is marked Mapped and its AppGuid is returned, and
        /// several hits throw.
        /// </summary>
        private bool AbosSpsFindByPos(int projectId, int taskUid, int assnUid, int pos, ref Guid returnedGuid)
        {
            string filter = string.Format("PSGUID='{0}' AND PROJ_ID={1} AND Pos={2}", _psInstance, projectId, pos);

            // Note!!!: TASK_UID is used for split only if it is an Announcement (ASSN_UID=0 or -1);
            if (assnUid == 0 | assnUid == -1)
                filter += string.Format(" AND TASK_UID={0}", taskUid);
            else
                filter += string.Format(" AND ASSN_UID={0}", assnUid);

            DataRow[] drWsps = _currentAboExistingSplits.Tables[0].Select(filter);
            if (drWsps.Count() == 0)
            {
                return false;
            }
            else if (drWsps.Count() == 1)
            {
                drWsps[0]["Mapped"] = true;
                returnedGuid = (Guid)drWsps[0]["AppGuid"];
                return true;
            }
            else
            {
                throw new Exception("More than one abo split were found by position.");
            }
        }

        /// <summary>
        /// Fills an app row from the abo, the content provider and the user context. An empty
        /// appGuid gets a fresh GUID, so every app leaves here with an APP_GUID.
        /// </summary>
        private void AssignAppValues2(Guid appGuid, datasetApps.AppsRow newApp, datasetAbos.AbosRow abo,
            DateTime startDate, DateTime endDate, ref int pos, bool allDayEvent)
        {
            newApp.APP_ID = pos;
            newApp.APP_START = startDate;
            newApp.APP_END = endDate;
            newApp.MSP_TASK_NAME = Null2Empty(abo.TaskName);
            newApp.APP_SUBJECT = _appContentProvider.CreateSubject(abo);
            newApp.APP_MESSAGE_CLASS = _appContentProvider.CreateLocation(abo, userCtx.UserSettings);
            newApp.APP_BODY = _appContentProvider.CreateBody(abo, appGuid, userCtx.TimeZone);
            newApp.MSP_WASSN_ID = abo.WassnId;
            newApp.MSP_TASK_UID = Null2Zero(abo.TASK_UID);
            newApp.MSP_PROJ_ID = abo.PROJ_ID;
            newApp.MSP_RES_EUID = Null2Zero(abo.RES_EUID);
            newApp.MSP_ASSN_UID = abo.ASSN_UID;
            newApp.ALL_Pos = pos;
            newApp.ALL_ABOGUID = abo.AboGUID;

            if (appGuid.Equals(Guid.Empty))
                newApp.APP_GUID = Guid.NewGuid();
            else
                newApp.APP_GUID = appGuid;

            // APP_DURATION is set only for sync work type 0, in whole minutes from start to end.
            switch (_serverSettings.SyncWorkType)
            {
                case 0:
                    {
                        newApp.APP_DURATION = (int)DateAndTime.DateDiff(DateInterval.Minute, startDate, endDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1);
                        break;
                    }
            }

            newApp.APP_BUSY_STATUS = (int)_appContentProvider.GetBusyStatus(abo, userCtx.UserSettings);
            newApp.APP_CATEGORIES = _appContentProvider.CreateCategory(abo, userCtx.UserSettings);

            newApp.APP_ALL_DAY_EVENT = allDayEvent;

            newApp.ALL_UserGuid = userCtx.User.UserGUID;

            // Percent complete needs both work values. A zero total gives 0; otherwise it is
            // actual over total, rounded, so 1200 of 4800 gives 25.
            decimal dWorkActual = 0;
            if (abo.IsASSN_ACT_WORKNull() == false)
            {
                dWorkActual = abo.ASSN_ACT_WORK;
                newApp.APP_ACTUAL_WORK = dWorkActual;
            }

            decimal dWorkTotal = 0;
            if (abo.IsASSN_WORKNull() == false)
            {
                dWorkTotal = abo.ASSN_WORK;
                newApp.APP_TOTAL_WORK = dWorkTotal;
            }

            if (abo.IsASSN_WORKNull() == false && abo.IsASSN_ACT_WORKNull() == false)
            {
                if (dWorkTotal == 0)
                {
                    newApp.APP_PERCENT_COMPLETE = 0;
                }
                else
                {
                    newApp.APP_PERCENT_COMPLETE = decimal.Round(dWorkActual / dWorkTotal * 100, 0);
                }
            }
        }

        /// <summary>
        /// DBNull becomes an empty string; any other value goes through the VB string conversion.
        /// </summary>
        private string Null2Empty(object invalue)
        {
            if (invalue == DBNull.Value)
                return string.Empty;
            return Conversions.ToString(invalue);
        }

        /// <summary>
        /// DBNull becomes 0; any other value goes through the VB integer conversion.
        /// </summary>
        private int Null2Zero(object invalue)
        {
            if (invalue == DBNull.Value)
                return 0;
            return Conversions.ToInteger(invalue);
        }

        #endregion

        #endregion

        #region FinalizeProcess

        /// <summary>
        /// Ends the run: drops stored rows of other cycles, commits the user dataset and returns a
        /// copy of the apps. The copy is needed because Clear disposes the originals in finally,
        /// which runs even after a failure.
        /// </summary>
        public datasetApps FinalizeProcess()
        {
            try
            {
                DeleteAboSplitsFromPreviousSynchronizations();
                _database.CommitAboSplitsChanges(_userAbosSplitsDataSet);
                return (datasetApps)_pscApps.Copy();
            }
            catch (Exception ex)
            {
                throw new Exception("Failed to finalize the abo splitting process.", ex);
            }
            finally
            {
                Clear();
            }
        }

        /// <summary>
        /// Disposes the views before the datasets they read and sets every field to null, so a new
        /// run needs InitializeProcess first.
        /// </summary>
        private void Clear()
        {
            if (_pscAppsViewOfNotNullAppGuidSortedByAboGuid is object)
            {
                _pscAppsViewOfNotNullAppGuidSortedByAboGuid.Dispose();
                _pscAppsViewOfNotNullAppGuidSortedByAboGuid = null;
            }

            if (_pscAppsViewOfNullAppGuidSortedByAboGuid is object)
            {
                _pscAppsViewOfNullAppGuidSortedByAboGuid.Dispose();
                _pscAppsViewOfNullAppGuidSortedByAboGuid = null;
            }

            if (_pscAppsViewSortedByAboGuid is object)
            {
                _pscAppsViewSortedByAboGuid.Dispose();
                _pscAppsViewSortedByAboGuid = null;
            }

            if (_userAboSplitsViewSortedByAppGuid is object)
            {
                _userAboSplitsViewSortedByAppGuid.Dispose();
                _userAboSplitsViewSortedByAppGuid = null;
            }

            if (_userAboSplitsViewSortedByAboGuid is object)
            {
                _userAboSplitsViewSortedByAboGuid.Dispose();
                _userAboSplitsViewSortedByAboGuid = null;
            }

            if (_currentAboExistingSplits is object)
            {
                _currentAboExistingSplits.Clear();
                _currentAboExistingSplits.Dispose();
                _currentAboExistingSplits = null;
            }

            if (_userAbosSplitsDataSet is object)
            {
                _userAbosSplitsDataSet.Clear();
                _userAbosSplitsDataSet.Dispose();
                _userAbosSplitsDataSet = null;
            }

            if (_pscApps is object)
            {
                _pscApps.Clear();
                _pscApps.Dispose();
                _pscApps = null;
            }
        }

        /// <summary>
        /// Deletes each stored row whose SyncCycle differs from the current cycle, so the commit
        /// removes rows not rewritten by PscAppsCreate in this run. A read-only server keeps
        /// everything.
        /// </summary>
        private void DeleteAboSplitsFromPreviousSynchronizations()
        {
            if (_serverSettings.ServerIsReadOnly == false)
            {
                string filter = string.Format("SyncCycle <> {0}", userCtx.CycleNumber);
                // The view is filtered when it is created and covers current rows only; rows added
                // in this cycle do not match the filter.
                var splitsToDelete = new DataView(_userAbosSplitsDataSet.Tables["AbosSPs"], filter, null, DataViewRowState.CurrentRows);
                foreach (DataRowView r in splitsToDelete)
                    r.Delete();
            }
        }
        #endregion

    }
}
