/*
 * Writes log entries to a Windows event log. On construction it registers two sources and tries to
 * cap the log size through the registry. Each write picks its source from the outermost stack
 * frame and maps the level to an event entry type by name. Exception traces get an event ID chosen
 * by the exception type. When a write fails because the log is full, the log is cleared and
 * configured again. User context and run GUID are ignored.
 */
using System;
using System.Data.SqlClient;
using System.Linq;
using System.Text;
using System.Diagnostics;
using Microsoft.Win32;

namespace Garvilix.Server
{
    /// <summary>
    /// Writes to the Windows event log "Garvilix Log" under the source "Windows Service" or "Web
    /// Service".
    /// </summary>
    internal class EventLogTraceLog : ITraceWriter
    {
        private object _writeTraceLock = new object();

        public EventLogTraceLog()
        {
            ConfigureEventLog();
        }

        /// <summary>
        /// Also runs again after a full log has been cleared. Any failure, whether in creating
        /// sources or in writing the registry, is swallowed, so the log keeps whatever size and
        /// retention it already had.
        /// </summary>
        private void ConfigureEventLog()
        {
            try
            {
                // Create the event source if it does not exist.

                if (!EventLog.SourceExists("Windows Service"))
                    EventLog.CreateEventSource("Windows Service", "Garvilix Log");


                if (!EventLog.SourceExists("Web Service"))
                    EventLog.CreateEventSource("Web Service", "Garvilix Log");


                RegistryKey key = Registry.LocalMachine;
                key = key.CreateSubKey(@"SYSTEM\CurrentControlSet\Services\EventLog\Garvilix Log\");
                key.SetValue("MaxSize", 8388608); //8 MB
                key.SetValue("Retention", 0);

            }
            catch
            {
                //can't write to the registy to set the 
                //size of the eventlog so leave as default.
            }
        }


        public void Dispose()
        {
        }

        public void SetUserCtx(ref IUserSynchronizationContext userCtx) { }

        public void SetRunGuid(Guid runGuid) { }

        public void WriteTrace(Exception ex, string message, LogEntryType traceLevel)
        {
            // An entry with neither an exception nor a message is rejected before anything is
            // written.
            if (ex == null & string.IsNullOrEmpty(message))
            {
                throw new ArgumentException("Either the ex or the message parameter must be set!");
            }

            lock (_writeTraceLock)
            {
                StringBuilder logMessage = new StringBuilder();
                // A newline is added only when the message lacks one, so the exception text starts
                // on its own line without a blank line between them.
                if (!string.IsNullOrEmpty(message))
                {
                    logMessage.Append(message);

                    if (!message.EndsWith(Environment.NewLine))
                    {
                        logMessage.AppendLine();
                    }
                }

                // Event ID 5 is the default, and the exception type can replace it; for example, a
                // SqlException gives 10.
                int eventId = 5;
                if (ex != null)
                {
                    logMessage.Append(ex.ToString());

                    if (ex is NullReferenceException)
                        eventId = 9; //DBNull
                    else if (ex is SqlException)
                        eventId = 10; //SQL
                    else if (ex is System.IO.FileNotFoundException)
                        eventId = 11; //FileNotFound
                }
                WriteToEventLog(logMessage.ToString(), traceLevel, eventId);
            }
        }

        /// <summary>
        /// Plain messages always use event ID 5 and, unlike WriteTrace, take no lock.
        /// </summary>
        public void WriteMessage(string message, LogEntryType traceLevel)
        {
            WriteToEventLog(message, traceLevel, 5);
        }


        private void WriteToEventLog(string message, LogEntryType traceLevel, int eventID)
        {
            System.Diagnostics.EventLog eventLog = new EventLog();

            // The mapping is by name. A LogEntryType name without an EventLogEntryType member
            // maps to Error for Critical and to Information otherwise.
            EventLogEntryType eventType;
            // For example, Warning and Error parse directly, while Verbose has no matching member
            // and becomes Information.
            if (!Enum.TryParse(traceLevel.ToString(), out eventType))
                eventType = traceLevel == LogEntryType.Critical ? EventLogEntryType.Error : EventLogEntryType.Information;

            // If the declaring type of the outermost stack frame is named ISAPIRuntime, the entry
            // goes under Web Service; otherwise it goes under Windows Service.
            if ("ISAPIRuntime".Equals(GetCaller(), StringComparison.OrdinalIgnoreCase))
            {
                eventLog.Source = "Web Service";
            }
            else
            {
                eventLog.Source = "Windows Service";
            }
            try
            {
                eventLog.WriteEntry(message, eventType, eventID);
            }
            catch (Exception ex)
            {
                // Only an out-of-space error whose token is found at an index above zero is
                // handled: the log is cleared, a warning is written with the log name as its
                // source, and ConfigureEventLog runs again. The entry that failed is not retried,
                // and any other error is dropped.
                if (ex.Message.ToUpper().IndexOf("ERROR_ALLOTTED_SPACE_EXCEEDED") > 0)
                {
                    eventLog.Clear();
                    EventLog.WriteEntry("Garvilix Log", "EventLog wegen Überlauf gelöscht", EventLogEntryType.Warning);
                    ConfigureEventLog();

                }
            }
        }

        private string GetCaller()
        {
            StackTrace st = new StackTrace(true);
            // Frame FrameCount - 1 is the bottom of the stack, that is, the first method in the
            // current thread's call chain.
            return st.GetFrame(st.FrameCount - 1).GetMethod().DeclaringType.Name;
        }

    }
}
