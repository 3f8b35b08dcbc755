/*
 * Compares one assignment's stored work and dates with the values in an Abos row, in thousandths
 * of a work unit, and records whether work or start/finish changed enough to matter. The
 * constructor computes everything once. It sets old and new work values first, because the
 * difference check reads them, and then the dates, because the change flag reads those.
 */
using System;
using Garvilix.DBModelFramework;

namespace Garvilix.Server.PSC
{
    internal class TaskUpdateItem : UpdateItemBase
    {
        private bool _taskStartFinishModificationEnabled;

        public Statusing PendingActualWorkStatusUpdate { get; set; }
        public Statusing PendingRemainingWorkStatusUpdate { get; set; }

        public int OldRemainingWork { get; set; }
        public int NewRemainingWork { get; set; }
        public int OldActualWork { get; set; }
        public int NewActualWork { get; set; }
        public int OldScheduledWork { get; set; }
        public int NewScheduledWork { get; set; }
        public int OldPercentWorkComplete { get; set; }
        public int NewPercentWorkComplete { get; set; }
        public bool WorkValuesAreDifferent { get; set; }

        public DateTime OldStart { get; set; }
        public DateTime NewStart { get; set; }
        public DateTime OldFinish { get; set; }
        public DateTime NewFinish { get; set; }
        public bool StartOrFinishChanged { get; set; }

        public TaskUpdateItem(ref ITraceLog _traceLog, Assignments assn, datasetAbos.AbosRow abo, ConfigData.ConfigRow serverSettings) : base(assn, abo)
        {
            // Read once here. When the setting is off, StartOrFinishChanged stays false whatever
            // the dates are.
            _taskStartFinishModificationEnabled = serverSettings.PrCESCTaskStartFinishModificationEnabled;
            SetOldTaskWorkValues();
            SetNewTaskWorkValues();
            SetWorkValuesAreDifferent(ref _traceLog);

            SetTaskStartFinishValues();
            SetStartFinishChanged();
        }

        private void SetTaskWorkValues()
        {
            SetOldTaskWorkValues();
            SetNewTaskWorkValues();
        }

        private void SetNewTaskWorkValues()
        {
            // Scheduled work keeps Abo's unscaled value cut to an integer. The percent therefore
            // divides the scaled actual work by it and by 10: work 8 and actual 2 give 2000 / 8 /
            // 10 = 25.
            NewScheduledWork = (int)Abo.ASSN_WORK;
            NewActualWork = (int)Math.Round(Abo.ASSN_ACT_WORK * 1000);
            NewRemainingWork = (int)Math.Round((Abo.ASSN_WORK - Abo.ASSN_ACT_WORK) * 1000);
            NewPercentWorkComplete = 0;
            if (NewScheduledWork > 0)
            {
                NewPercentWorkComplete = (int)Math.Round((decimal)NewActualWork / NewScheduledWork / 10);
            }
        }

        private void SetOldTaskWorkValues()
        {
            // Each value is scaled by 1000 and then rounded, so 7.6 becomes 7600.
            OldScheduledWork = (int)Math.Round((decimal)Assignment.AssignmentWork * 1000);
            OldActualWork = (int)Math.Round((decimal)Assignment.AssignmentActualWork * 1000);
            OldRemainingWork = (int)Math.Round((decimal)Assignment.AssignmentRemainingWork * 1000);
            OldPercentWorkComplete = 0;
            if (OldScheduledWork > 0)
            {
                // Math.Round on decimal rounds halves to even: 3000 * 100 / 8000 = 37.5 becomes
                // 38, and 2500 * 100 / 8000 = 31.25 becomes 31.
                OldPercentWorkComplete = (int)Math.Round((decimal)OldActualWork * 100 / OldScheduledWork);
            }
        }

        private void SetWorkValuesAreDifferent(ref ITraceLog _traceLog)
        {
            // Only a difference above 1000, more than one whole unit, marks the item. For example,
            // old actual 3000 and new 3500 differ by 500, so only a warning is logged and the flag
            // stays false, while a new value of 4200 would set it.
            var actualDiff = Math.Abs(OldActualWork - NewActualWork);
            var remainingDiff = Math.Abs(OldRemainingWork - NewRemainingWork);
            if (actualDiff > 1000 || remainingDiff > 1000)
            {
                WorkValuesAreDifferent = true;
                return;
            }
            if ((actualDiff > 0 && actualDiff <= 1000) || (remainingDiff > 0 && remainingDiff <= 1000))
            {
                _traceLog.Warning($"A status update for task '{Abo.TaskName}' will not be created since work value change is under threshold of 1000. ActualWorkDiff: {actualDiff} RemWorkDiff: {remainingDiff}");
            }
            WorkValuesAreDifferent = false;
        }

        private void SetTaskStartFinishValues()
        {
            // Value throws when the assignment has no start or finish date. Dates are cut to the
            // day, so a change in time of day alone does not count as a change.
            OldStart = Assignment.AssignmentStartDate.Value.Date;
            OldFinish = Assignment.AssignmentFinishDate.Value.Date;
            NewStart = Abo.StartDate.Date;
            NewFinish = Abo.EndDate.Date;
        }

        private void SetStartFinishChanged()
        {
            if (!_taskStartFinishModificationEnabled)
            {
                StartOrFinishChanged = false;
                return;
            }

            if (OldStart != NewStart || OldFinish != NewFinish)
            {
                StartOrFinishChanged = true;
                return;
            }
            StartOrFinishChanged = false;
        }
    }
}
