/*
 * Decides whether a new daily work figure for an assignment differs from what is already recorded
 * for that date, in its amount or in whether it is actual or remaining work. The constructor
 * strips the time from the date, then fetches a pending status update and a published per-day
 * record through the service. It must do these lookups before deriving the old and new values and
 * the two difference flags, since those read them. A pending update, when present, takes
 * precedence over the published record.
 */
using System;
using System.Linq;
using Garvilix.DBModelFramework;

namespace Garvilix.Server.PSC 
{
    public class AppointmentUpdateItem : UpdateItemBase 
    {
        public AppointmentUpdateItem(Assignments assn, datasetAbos.AbosRow abo, DateTime tdDate, int tdActWork, int tdRemWork, IPrCService service) : base(assn, abo) 
        {
            PrCService = service;
            TdDate = tdDate.Date;
            TdActWork = tdActWork;
            TdRemWork = tdRemWork;
            // Only positive actual work counts as actual, so zero actual work with nonzero
            // remaining work is treated as remaining work.
            IsActual = tdActWork > 0;
            SetPendingStatusUpdateForAssignmentForDate();
            SetPublishedAssignmentTd();

            SetOldTdWorkValue();
            SetNewTdWorkValue();
            SetWorkValuesAreDifferent();

            SetWorkTypeIsDifferent();
        }

        private void SetOldTdWorkValue() 
        {
            // Stays 0 when neither record exists, so any nonzero new value is flagged as
            // different.
            OldTdWork = 0;
            if (PendingStatusUpdateExists) 
            {
                OldTdWork = (int)PendingStatusUpdate.WorkValue.Value;
                return;
            }
            
            if (PublishedAssignmentTdForDate != null) 
            {
                // The published value is multiplied by 1000 and truncated toward zero, so 1.5
                // becomes 1500.
                OldTdWork = (int)(PublishedAssignmentTdForDate.AssignmentTDWorkValue.Value * 1000);
            }
        }

        private void SetPublishedAssignmentTd() 
        {
            var items = PrCService.GetAssignmentTDsForAssignmentGuid(Assignment.AssignmentGUID);
            PublishedAssignmentTdForDate = items.Where(x => x.AssignmentTDDate.Value.Date == TdDate).FirstOrDefault();
        }

        private void SetPendingStatusUpdateForAssignmentForDate() {
            PendingStatusUpdate = PrCService.GetStatusUpdatesForAssignment(Assignment.AssignmentGUID).Where(x => x.TdDate == TdDate).FirstOrDefault();
        }

        private void SetNewTdWorkValue()
        {
            // For example, actual 0 and remaining 8000 yield 8000.
            NewTdWork = IsActual ? TdActWork : TdRemWork;
        }

        private void SetWorkValuesAreDifferent()
        {
            WorkValuesAreDifferent = OldTdWork == NewTdWork ? false : true;
        }

        private void SetWorkTypeIsDifferent()
        {
            // Stays false when there is no earlier record to compare against.
            WorkTypeIsDifferent = false;

            if (PendingStatusUpdateExists)
            {
                WorkTypeIsDifferent = PendingStatusUpdate.IsActual == IsActual ? false : true;
                return;
            }
            
            if (PublishedAssignmentTdForDate != null)
            {
                WorkTypeIsDifferent = PublishedAssignmentTdForDate.IsActual == IsActual ? false : true;
            }
        }

        public Statusing PendingStatusUpdate { get; set; }
        private AssignmentTDs PublishedAssignmentTdForDate { get; set; }
        public int OldTdWork { get; set; }
        public int NewTdWork { get; set; }
        private IPrCService PrCService { get; set; }

        private int TdActWork { get; set; }
        private int TdRemWork { get; set; }
        public DateTime TdDate { get; set; }

        public bool IsActual { get; set; }

        public bool PendingStatusUpdateExists {
            get {
                if (PendingStatusUpdate == null) {
                    return false;
                }
                
                return true;
            }
        }

        public bool WorkValuesAreDifferent { get; set; }
        public bool WorkTypeIsDifferent { get; set; }
    }
}
