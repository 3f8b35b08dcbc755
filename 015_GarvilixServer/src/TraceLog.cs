/*
 * Fans each log entry out to a list of trace writers, after dropping entries above the configured
 * level unless the call is forced. Init chooses the writers: a debugger adds the system trace
 * writer, a Test caller gets none, and diagnostic logging adds an event-log writer for the Windows
 * service or a file writer for the application. UpdateConfig later adds or removes the diagnostic
 * writers and, on Azure, selects the tenant's container, which StartNewFileIfApplicable uses to
 * upload a log file before a new one begins. Writes share one lock, and a failing writer is
 * skipped. Static helpers format dataset rows, masking sensitive fields.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Diagnostics;
using System.Data;
using System.Security;
using System.Security.Principal;


namespace Garvilix.Server
{
    public class TraceLog : ITraceLog
    {

        /// <summary>
        /// Writers that receive every entry. Each writer type is added at most once.
        /// </summary>
        List<ITraceWriter> logWriters = new List<ITraceWriter>();
        /// <summary>
        /// Entries whose level casts to a larger number than this value are dropped unless forced.
        /// </summary>
        LogEntryType _logLevel;
        /// <summary>
        /// Serializes writes and the adding or removing of diagnostic writers in UpdateConfig.
        /// </summary>
        private object _writeTraceLock = new object();

        
        private Caller owner;
        private bool _enableDiagnosticLogging;
        private LogStorage azureLogStorage = null;



        public TraceLog(Caller caller)
        {
            owner = caller;
            // Blob upload of log files exists only on Azure. Elsewhere azureLogStorage stays null
            // and uploads are skipped.
            if (Globals.IsAzure) {
                azureLogStorage = new LogStorage();
            
            }
        }

        public void Init(bool enableDiagnosticLogging , LogEntryType logLevel)
        {
            if (Debugger.IsAttached)
            {
                this.AddSystemTrace();
            }
            // A Test caller returns before the level and flag are stored, so _logLevel keeps its
            // default, which casts to 0, and _enableDiagnosticLogging stays false.
            if (owner == Caller.Test)
            {
                AddTestLog();
                return;
            }
            try
            {
                if (enableDiagnosticLogging)
                {
                    this.AddDiagnosticLogs();
                }
            }
            catch (Exception ex)
            {
                // If adding writers fails, the error goes to a file through a standalone FileLog,
                // whatever the caller kind, and setup continues.
                FileLog log = new FileLog();
                log.WriteTrace(ex, "Failed at setting up logs", LogEntryType.Error);
            }


            _logLevel = logLevel;
            _enableDiagnosticLogging = enableDiagnosticLogging;
        }



        public void UpdateConfig(ConfigData.ConfigRow config)
        {
            if (azureLogStorage != null) {
                // The tenant ID names the blob container. A failed switch returns false, which is
                // ignored here, and the previous container is kept.
                azureLogStorage.UpdateTenantId(config.OAuthWebApiTenantUid);
            }
            _logLevel = (LogEntryType)config.LogLevel;
            // Writers are added or removed only when the flag changes, and under the write lock,
            // so no entry is sent while the list changes.
            if (config.DiagnosticLoggingEnabled != _enableDiagnosticLogging)
            {
                lock (_writeTraceLock)
                {
                    if (config.DiagnosticLoggingEnabled)
                    {
                        AddDiagnosticLogs();
                    }
                    else
                    {
                        RemoveDiagnosticLogs();
                    }
                    _enableDiagnosticLogging = config.DiagnosticLoggingEnabled;
                }
            }

           
        }


        private void AddDiagnosticLogs()
        {
            // Other caller kinds get no diagnostic writer.
            if (owner == Caller.WindowsService)
            {
                this.AddEventLog();
            }
            else if (owner == Caller.Application)
            {
                this.AddFileLog();
            }
        }

        private void RemoveDiagnosticLogs()
        {
            // Each file or event-log writer is disposed before it is removed. Other writers stay.
            foreach (ITraceWriter writer in logWriters.Where(x => x is FileLog || x is EventLogTraceLog))
            {
                writer.Dispose();
            }
            
            logWriters.RemoveAll(x => x is FileLog || x is EventLogTraceLog);
             
        }

       
        public List<ITraceWriter> GetLogWriters()
        {
            // Returns the live list, not a copy, so a caller that changes it changes which writers
            // receive entries.
            return logWriters;
        }

        public void SetUserCtx(ref IUserSynchronizationContext userCtx)
        {
            // Only writers present now receive the context. A writer added later has none until
            // this is called again.
            foreach(ITraceWriter writer in logWriters)
            {
                writer.SetUserCtx(ref userCtx);
            }


        }

        public void StartNewRun()
        {
            // One GUID per run, shared by all current writers so their entries can be grouped.
            Guid runGuid = Guid.NewGuid();

            foreach(ITraceWriter writer in logWriters)
            {
                writer.SetRunGuid(runGuid);
            }
        }

        public void StartNewFileIfApplicable()
        {
            
            // The upload must come first: it looks up the current file name, and StartNewLogFile
            // then replaces that name. The upload result is ignored.
            this.UploadLastFileLog();

            FileLog log = (FileLog)logWriters.Where(x => x is FileLog).FirstOrDefault();
            if( log != null)
            {            
                log.StartNewLogFile();
            }
        }

        private void UploadLastFileLog()
        {
            if (azureLogStorage == null)
            {
                return;
            }

            // This is null when no file writer exists. Otherwise it is the current name, which may
            // be freshly generated if nothing has been written yet.
            string filename = FileLog.GetFilenameFromLogwriter(this.logWriters);

            if (!String.IsNullOrEmpty(filename)) {
                azureLogStorage.UploadFile(filename);
            }

        }

        private void AddTestLog()
        {
        }

        private void AddSystemTrace()
        {
            // Each Add method returns early when a writer of that type already exists, so repeated
            // calls never duplicate output.
            if (logWriters.Any(x => x is SystemTraceLog))
                return;
            SystemTraceLog trace = new SystemTraceLog();
            logWriters.Add(trace);
        }
        private void AddAppInsights()
        {
            if (logWriters.Any(x => x is AppInsightsLog))
                return;
            AppInsightsLog trace = new AppInsightsLog();
            logWriters.Add(trace);
        }
      
        private void AddEventLog() {

            if (logWriters.Any(x => x is EventLogTraceLog))
                return;
            EventLogTraceLog eventLog = new EventLogTraceLog();
            logWriters.Add(eventLog);
        }
        private void AddFileLog()
        {
            if (logWriters.Any(x => x is FileLog))
                return;            
            FileLog fileLog = new FileLog();
            logWriters.Add(fileLog);
        }



        public void Dispose()
        {
            foreach (ITraceWriter writer in logWriters)
            {
                // A writer that throws on dispose is skipped so the others still get disposed. The
                // list itself is kept.
                try
                {
                    writer.Dispose();
                }
                catch { }
                
            }
            
        }
       


        #region Level specific logging
        public void Information(string message)
        {
            this.WriteMessage(message, LogEntryType.Information);
        }

        public void Information(Exception ex)
        {
            // The overloads without a message pass an empty string, not null.
            this.WriteTrace(ex, "", LogEntryType.Information);
        }

        public void Information(Exception ex, string message)
        {
            this.WriteTrace(ex, message, LogEntryType.Information);
        }
        public void Verbose(string message)
        {
            this.WriteMessage(message, LogEntryType.Verbose);

        }

        public void Verbose(Exception ex)
        {
            this.WriteTrace(ex, "", LogEntryType.Verbose);
        }

        public void Verbose(Exception ex, string message)
        {
            this.WriteTrace(ex, message, LogEntryType.Verbose);
        }
        public void Critical(string message)
        {
            this.WriteMessage(message, LogEntryType.Critical);
        }

        public void Critical(Exception ex)
        {
            this.WriteTrace(ex, "", LogEntryType.Critical);
        }

        public void Critical(Exception ex, string message)
        {
            this.WriteTrace(ex, message, LogEntryType.Critical);
        }
        public void Warning(string message)
        {
            this.WriteMessage(message, LogEntryType.Warning);
        }

        public void Warning(Exception ex)
        {
            this.WriteTrace(ex, "", LogEntryType.Warning);
        }

        public void Warning(Exception ex, string message)
        {
            this.WriteTrace(ex, message, LogEntryType.Warning);
        }

        public void Error(string message)
        {
            WriteMessage(message, LogEntryType.Error);
        }

        public void Error(Exception ex)
        {

            this.WriteTrace(ex, "", LogEntryType.Error);
        }

        public void Error(Exception ex, string message)
        {
            this.WriteTrace(ex, message, LogEntryType.Error);
        }
        #endregion

        #region Force logging
        public void Force(string message, LogEntryType traceLevel)
        {
            // Forced calls skip the level check but still go through the lock and every writer.
            this.WriteMessageToLogWriters(message, traceLevel, true);
        }

        public void Force(Exception ex, LogEntryType traceLevel)
        {
            this.WriteTraceToLogWriters(ex, "", traceLevel, true);
        }

        public void Force(Exception ex, string message, LogEntryType traceLevel)
        {
            this.WriteTraceToLogWriters(ex, message, traceLevel, true);
        }
        #endregion


        public void WriteMessage(string message, LogEntryType traceLevel)
        {
            this.WriteMessageToLogWriters(message, traceLevel, false);
        }

        public void WriteTrace(Exception ex, string message, LogEntryType traceLevel)
        {
            this.WriteTraceToLogWriters(ex, message, traceLevel, false);
        }

 
        private void WriteMessageToLogWriters(string message, LogEntryType traceLevel, bool force)
        {
            // Levels are compared as integers. With _logLevel casting to 2, an entry casting to 3
            // is dropped, and one casting to 2 or less is written.
            if ((int)traceLevel > (int)_logLevel && !force)
            {
                return;
            }

            // The lock keeps entries from interleaving across writers and guards the list against
            // changes from UpdateConfig.
            lock (_writeTraceLock)
            {
                foreach (ITraceWriter writer in logWriters)
                {
                    try
                    {
                        writer.WriteMessage(message, traceLevel);
                    }
                    catch 
                    {
                        //this is to avoid a failure in a single logger, e.g. if enventlog is not configured correctly.
                        continue;
                    }
                }
            }
        }

        private void WriteTraceToLogWriters(Exception ex, string message, LogEntryType traceLevel, bool force)
        {
            // Applies the same level check and per-writer isolation as WriteMessageToLogWriters,
            // but also passes the exception object on.
            if ((int)traceLevel > (int)_logLevel && !force)
            {
                return;
            }

            lock (_writeTraceLock)
            {
                foreach (ITraceWriter writer in logWriters)
                {
                    try
                    {
                        writer.WriteTrace(ex, message, traceLevel);
                       
                    }
                    catch
                    {
                        //this is to avoid a failure in a single logger, e.g. if enventlog is not configured correctly.
                        continue;
                    }
                }
            }
        }


      
        public static string GetSensitiveDataString(string text, bool logSensitiveData, bool forceReturnOfUnsensitiveString = false)
        {
            // The real text is returned only when sensitive logging is on and not overridden. For
            // example, (name, true, true) still yields the placeholder.
            if (logSensitiveData && !forceReturnOfUnsensitiveString)
            {
                return text;
            }
            else
            {
                return ">>sensitive data<<";
            }
        }

        /// <summary>
        /// Gibt bei FALSE den String aus "alternativeText" zurück, sonst 
        /// wird immer der Text zurückgegeben
        /// </summary>
        public static string GetSensitiveDataString(string text, string alternativeText, bool logSensitiveData, bool forceReturnOfUnsensitiveString = false)
        {
            // Format(AbosRow) uses this overload with the task GUID as the replacement for the
            // task name.
            if (logSensitiveData && !forceReturnOfUnsensitiveString)
            {
                return text;
            }
            else
            {
                return alternativeText;
            }
        }


        public static void DataAddApps(Exception ex, datasetApps dtsApps, bool logSensitiveData)
        {
            int i = 0;
            foreach(datasetApps.AppsRow ar in dtsApps.Tables[0].Rows)
            {
                // Keys run App0, App1 and so on. Exception.Data.Add throws if a key such as App0
                // already exists, for example when this is called twice on the same exception.
                ex.Data.Add("App" + i.ToString(), TraceLog.GetAppString(ar, logSensitiveData));
                i++;
            }


        }


        public static void DataAddApps(Exception ex, DataView dv, bool logSensitiveData)
        {
            int i = 0;
            foreach (DataRowView drv in dv)
            {
                // Each view row must wrap an AppsRow, or the cast throws.
                ex.Data.Add("App" + i.ToString(), TraceLog.GetAppString( (datasetApps.AppsRow)drv.Row , logSensitiveData));
                i++;
            }
        }


        public static string GetDatasetAppsString(datasetApps apps, bool logSensitiveData)
        {
            StringBuilder sb = new StringBuilder();

            // Produces one line per row of the Apps table.
            foreach (datasetApps.AppsRow appRow in apps.Apps)
            {
                sb.AppendLine(TraceLog.Format(appRow, logSensitiveData));

            }

            return sb.ToString();
        }

        public static string GetDatasetAbosString(datasetAbos abos, bool logSensitiveData)
        {
            StringBuilder sb = new StringBuilder();

            foreach (datasetAbos.AbosRow aboRow in abos.Abos)
            {
                sb.AppendLine(TraceLog.Format(aboRow, logSensitiveData));

            }

            return sb.ToString();
        }



        public static string GetAppString(datasetApps.AppsRow app, bool logSensitiveData)
        {
            return TraceLog.Format(app, logSensitiveData);
        }

        public static string GetAboString(datasetAbos.AbosRow abo, bool logSensitiveData)
        {
            return TraceLog.Format(abo, logSensitiveData);
        }

        private static string Format(datasetApps.AppsRow appRow, bool logSensitiveData)
        {
            // A null row yields an empty string rather than throwing.
            if(appRow == null)
            {
                return "";
            }

            string subject = string.Empty;
            StringBuilder sb = new StringBuilder();

            if (appRow["APP_SUBJECT"] != System.DBNull.Value)
            {
                // The subject, or the placeholder when masked, is padded and cut to exactly 44
                // characters, so the dates line up in column output.
                subject = TraceLog.GetSensitiveDataString(appRow["APP_SUBJECT"].ToString(), logSensitiveData).ToString().PadRight(44).Substring(0, 44);
            }
            else
            {                
                // When the subject is NULL, this marker comes first and the subject field stays
                // empty, so the line starts with the marker instead of a padded column.
                sb.Append("  Subject: NULL");
            }
        
            // DateTime values get the dd.MM.yy HH:mm:ss format, and a DBNull date prints as empty.
            sb.AppendFormat(
                "{0} {1:dd.MM.yy HH:mm:ss} -> {2:dd.MM.yy HH:mm:ss}",
                subject,
                appRow["APP_START"],
                appRow["APP_END"]
            );
            if (appRow["ALL_WindowsAccount"] != System.DBNull.Value)
            {
                sb.AppendFormat("  {0};", appRow["ALL_WindowsAccount"]);
            }
            // The GUID is written without a NULL check, unlike the optional fields around it.
            sb.AppendFormat("  appGuid: {0};", appRow["APP_GUID"]);

            if (appRow["APP_ENTRY_ID"] != System.DBNull.Value)
            {
                sb.AppendFormat("  appEntryId: {0}", appRow["APP_ENTRY_ID"]);
            }
            else
            {
                sb.Append("  appEntryId: NULL");
            }

            if (appRow["MSP_TASK_NAME"] != System.DBNull.Value)
            {
                sb.AppendFormat("  TaskName: {0}", TraceLog.GetSensitiveDataString(appRow["MSP_TASK_NAME"].ToString(), logSensitiveData));
            }
            else
            {
                sb.Append("  TaskName: NULL");
            }
            if (appRow["ALL_FLAG"] != System.DBNull.Value)
            {
                sb.AppendFormat("  all_flag: {0}", appRow["ALL_FLAG"].ToString());
            }
            else
            {
                sb.Append("  all_flag: NULL");
            }


            return sb.ToString();
        }

        public static string Format(datasetAbos.AbosRow aboRow, bool logSensitiveData)
        {
            // The task and project columns are fixed at 20 characters. When masked, the task shows
            // its GUID cut to 20, and the project shows ">>sensitive data<<" padded with two
            // spaces.
            string t = TraceLog.GetSensitiveDataString(aboRow.TaskName, aboRow.TaskGUID.ToString(), logSensitiveData).ToString().PadRight(20).Substring(0, 20);
            string p = TraceLog.GetSensitiveDataString(aboRow.ProjectName, logSensitiveData).ToString().PadRight(20).Substring(0, 20);

            return string.Format(
                "{0}   {1}   {2:dd.MM.yy HH:mm:ss} -> {3:dd.MM.yy HH:mm:ss}",
                p,
                t,
                aboRow.StartDate,
                aboRow.EndDate
            );
        }


        /// <summary>
        /// Erzeugt Leerzeichen mit der Länge eines standard-Zeitstempels, was an den Zeitstempel im Log erinnert
        /// </summary>
        public string CreateBlankPrefix()
        {
            // Spaces in a DateTime format string are copied literally, so the current time has no
            // effect and only the run of blanks is returned.
            return DateTime.Now.ToString("                  ");
        }
    }



}
