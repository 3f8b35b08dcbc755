/*
 * Implements the trace writer interface for the debugger case. It stores the user context and run
 * GUID it receives and maps each log level to a padded label, with unknown levels labelled
 * Information.
 */
using System;

namespace Garvilix.Server
{
    internal class SystemTraceLog : ITraceWriter
    {
        private IUserSynchronizationContext userCtx;
        private Guid runGuid;

        public SystemTraceLog()
        {
        }



        /// <summary>
        /// Stores the object reference, so a later reassignment of the caller's variable is not
        /// seen.
        /// </summary>
        public void SetUserCtx(ref IUserSynchronizationContext userCtx)
        {
            this.userCtx = userCtx;
        }

        public void SetRunGuid(Guid runGuid)
        {
            this.runGuid = runGuid;
        }

        /// <summary>
        /// Every label is 16 characters long: the level name padded to 12, then a hyphen and three
        /// spaces, so the hyphens line up.
        /// </summary>
        private string ConvertLogEntryType(LogEntryType traceLevel)
        {
            switch (traceLevel)
            {
                case LogEntryType.Critical:
                    return "Critical    -   ";
                case LogEntryType.Warning:
                    return "Warning     -   ";
                case LogEntryType.Error:
                    return "Error       -   ";
                case LogEntryType.Verbose:
                    return "Verbose     -   ";
                case LogEntryType.Information:
                    return "Information -   ";
                default:
                    return "Information -   ";
            }
        }


        public void WriteMessage(string message, LogEntryType traceLevel)
        {
            string logMessage = ConvertLogEntryType(traceLevel);
        }

        public void WriteTrace(Exception ex, string message, LogEntryType traceLevel)
        {
        }

        public void Dispose()
        {
        }    
    }
}
