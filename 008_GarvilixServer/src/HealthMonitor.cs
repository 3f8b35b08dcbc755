using System;

namespace Garvilix.Server
{
    /// <summary>
    /// Class for observing the health of the service
    /// </summary>
    public class HealthMonitor
    {
        /// <summary>
        /// This flag is true whento the status information read cycle is completed
        /// 
        /// It will be read by the JobManager to detect when time consuming jobs could be started
        /// </summary>
        private static bool _readWorkDataCompleted;
        /// <summary>
        /// Separate lock from _exceptionLock, so reading the completion flag never waits on fault
        /// updates.
        /// </summary>
        private static readonly object _readWorkDataCompletedLock = new object();

        // Variables for synchronization of the critical part
        private static readonly object _exceptionLock = new object();

        /// <summary>
        /// If ReadWorkDataCompleted is false new jobs should be terminated
        /// </summary>
        public static bool ReadWorkDataCompleted
        {
            get {
                lock(_readWorkDataCompletedLock) {
                    return _readWorkDataCompleted;
                }
            }
            // Each access is locked on its own; a read followed by a write is not atomic.
            set {
                lock(_readWorkDataCompletedLock) {
                    _readWorkDataCompleted = value;
                }
            }
        }

        private static Exception _exception;
        /// <summary>
        /// Observe the current exception
        /// </summary>
        public static Exception Exception
        {
            get {
                lock (_exceptionLock) {
                    return _exception;
                }
            }
            // Assigning null clears the fault and ends the abort signal for jobs that check Abort
            // afterwards.
            set {
                lock (_exceptionLock) {
                    _exception = value;
                }
            }
        }

        /// <summary>
        /// Returns true, if the JobManager must abort any transaction and restart the job.
        /// </summary>
        public static bool Abort {
            get {
                lock (_exceptionLock) {
                    // Any non-null fault means abort, regardless of its type; the same lock as the
                    // setter is taken so the check sees the latest assignment.
                    return _exception != null;
                }
            }
        }
    }
}
