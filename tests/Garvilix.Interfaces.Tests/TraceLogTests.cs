/*
 * Checks TraceLog's level filtering by attaching a writer that records each entry it receives as
 * "level:message". With the level set to Warning, Information and Verbose are expected to be
 * dropped and Warning and Error to pass. Force is expected to pass even at Information. The
 * entries must arrive in the order they were written.
 */
using System;
using System.Collections.Generic;
using Xunit;

namespace Garvilix.Server.Tests
{
    public class TraceLogTests
    {
        /// <summary>
        /// Only the two write methods record anything; the other members only satisfy ITraceWriter.
        /// </summary>
        private class RecordingWriter : ITraceWriter
        {
            public readonly List<string> Entries = new List<string>();

            public void SetUserCtx(ref IUserSynchronizationContext userCtx) { }

            public void SetRunGuid(Guid runGuid) { }

            public void WriteTrace(Exception ex, string message, LogEntryType traceLevel) { Entries.Add(traceLevel + ":" + message); }

            public void WriteMessage(string message, LogEntryType traceLevel) { Entries.Add(traceLevel + ":" + message); }

            public void Dispose() { }
        }

        [Fact]
        public void EntriesBelowTheLevelAreDroppedUnlessForced()
        {
            var log = new TraceLog(Caller.Application);
            log.Init(false, LogEntryType.Warning);
            var writer = new RecordingWriter();
            // The writer is added to the collection the log returns, and from then on the log
            // sends entries to it.
            log.GetLogWriters().Add(writer);

            log.Information("info");
            log.Verbose("verbose");
            log.Warning("warning");
            log.Error(new InvalidOperationException(), "error");
            log.Force("forced", LogEntryType.Information);

            Assert.Equal(new[] { "Warning:warning", "Error:error", "Information:forced" }, writer.Entries);
        }
    }
}
