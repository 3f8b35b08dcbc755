/*
 * Collects every trace and message the engine writes into a list supplied by the caller, as
 * "level: message", with the exception appended for traces. The context, run-guid and dispose
 * members do nothing.
 */
using System;
using System.Collections.Generic;
using Garvilix.Server;

namespace Garvilix.Tests
{
    /// <summary>
    /// Keeps the engine's log lines for the assertions.
    /// </summary>
    public class ListWriter : ITraceWriter
    {
        private readonly List<string> _lines;

        public ListWriter(List<string> lines) { _lines = lines; }

        public void SetUserCtx(ref IUserSynchronizationContext userCtx) { }

        public void SetRunGuid(Guid runGuid) { }

        public void WriteTrace(Exception ex, string message, LogEntryType traceLevel)
        {
            // Locks the list itself, so a reader that locks the same list sees only whole entries.
            lock (_lines) { _lines.Add(traceLevel + ": " + message + " " + ex); }
        }

        public void WriteMessage(string message, LogEntryType traceLevel)
        {
            lock (_lines) { _lines.Add(traceLevel + ": " + message); }
        }

        public void Dispose() { }
    }
}
