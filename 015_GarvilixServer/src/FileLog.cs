/*
 * Writes timestamped log lines to a text file in a LOG folder under the parent of the assembly's
 * folder, each file named by a new GUID. PhysicalWrite runs under a lock and resolves the current
 * file through get_LogFilename, which creates a name and folder on first use or when a new file is
 * requested. StartNewLogFile switches to a fresh file. The static Maintenance deletes old files,
 * and GetFilenameFromLogwriter lets other code find the current file through a list of writers.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;


namespace Garvilix.Server
{
    public class FileLog : ITraceWriter
    {
        /// <summary>
        /// Path of the current log file. It is null until the first write or name lookup.
        /// </summary>
        private string filename;
        private object _physicalWriteLock = new object();
        internal const string C_Diagnostic_Log_FolderName = "LOG";

        public FileLog() { }


        public void SetUserCtx(ref IUserSynchronizationContext userCtx) { }

        public void SetRunGuid(Guid runGuid) { }

        public void WriteMessage(string message, LogEntryType traceLevel)
        {
            Write(message, traceLevel);
        }         
        
        public void WriteTrace(Exception ex, string message, LogEntryType traceLevel)
        {
            // ex must not be null. The text gets its own timestamp here, and Write adds another
            // prefix in front of it.
            string eMsg = string.Format("{0}Message: {1}\r\nException: {2}", this.CreateDateTimeStampPrefix(), message, ex.ToString());
            Write(eMsg, traceLevel);
        }

        public void Dispose() {}


        public void StartNewLogFile()
        {
            // Writing with append set to false requests a new file name, so the new file starts
            // with one empty line.
            PhysicalWrite("", false);
        }

        private string CreateDateTimeStampPrefix()
        {
            return DateTime.Now.ToString("dd.MM.yy HH:mm:ss ");
        }

        /// <summary>
        /// The line is the timestamp with its trailing space, then " - ", the level name, " - " and
        /// the text. For Warning and "Disk low" it ends in " - Warning - Disk low".
        /// </summary>
        private void Write(string traceMsg, LogEntryType traceLevel)
        {
            string fullMessage = CreateDateTimeStampPrefix() + 
                                " - " + traceLevel.ToString() +
                                " - " + traceMsg;
            PhysicalWrite(fullMessage, true);
        }


        /// <summary>
        /// With append false, a new file name is generated and the file is overwritten. With append
        /// true, the current name is reused and created on first use. The lock keeps concurrent
        /// writes from interleaving or racing on the name.
        /// </summary>
        private void PhysicalWrite(string text, bool append) 
        {
            lock (_physicalWriteLock)
            {         
                string filename = get_LogFilename(!append);
                using (StreamWriter sw = new StreamWriter(filename, append))
                {
                    sw.WriteLine(text);
                    sw.Flush();
                }
                
            }
            
        }

        /// <summary>
        /// Appends the directory separator only if one is missing, e.g. C:\App becomes C:\App\.
        /// </summary>
        internal static string AddBs(string folder)
        {
            if (!folder.EndsWith(Path.DirectorySeparatorChar.ToString()))
            {
                return folder + Path.DirectorySeparatorChar;
            }
            else
            {
                return folder;
            }
        }

        /// <summary>
        /// Creates missing ancestors first, then the folder itself, and returns its full path with
        /// a trailing separator.
        /// </summary>
        private string EnsureExistenceOfFolder(string folderName)
        {
            DirectoryInfo di = new DirectoryInfo(folderName);
            if (di.Parent != null && !di.Parent.Exists)
            {
                this.EnsureExistenceOfFolder(di.Parent.FullName);
            }
            if (!di.Exists)
            {
                di.Create();
            }
            return AddBs(di.FullName);
        }

        public string get_LogFilename(bool createNew)
        {

            // A new GUID name is made when requested or when none exists yet, so reading the name
            // never returns null and may create the LOG folder.
            if (createNew || string.IsNullOrEmpty(filename))
            {
                filename = (EnsureExistenceOfFolder(FileLog.AddBs(GetServerPath() + FileLog.C_Diagnostic_Log_FolderName))) + Guid.NewGuid().ToString() + ".LOG";
            }          
                        
            return filename;            
        }

        internal static string GetServerPath()
        {
            // Uses the parent of the assembly's folder; for example, C:\App\bin\x.dll gives
            // C:\App\. A folder without a parent is used as is.
            FileInfo fi = new FileInfo(Assembly.GetExecutingAssembly().Location);
            string dir = fi.Directory.FullName;
            if (fi.Directory.Parent != null)
            {
                dir = AddBs(fi.Directory.Parent.FullName);
            }
       
            return dir;
        }

        public static void Maintenance(ConfigData.ConfigRow serverSettings)
        {
            // The path ends in a separator, so FileInfo.Directory is the LOG folder itself.
            FileInfo fi = new FileInfo(AddBs(GetServerPath() + C_Diagnostic_Log_FolderName));
            if (fi.Directory.Exists)
            {
                FileInfo[] files = fi.Directory.GetFiles();

                for (int i = 0; i < files.Length; i++)
                {
                    // Age is rounded to whole hours with banker's rounding. With a limit of 24, a
                    // file 24.5 hours old rounds to 24 and is kept, while one 24.6 hours old
                    // rounds to 25 and is deleted.
                    int hoursSinceCreationTime = (int)Math.Round(DateTime.Now.Subtract(files[i].CreationTime).TotalHours);
                    if (hoursSinceCreationTime > serverSettings.DiagnosticLoggingNumberOfHoursToStoreLogFiles)
                    {
                        files[i].Delete();
                    }
                }
            }
            else
            {
                fi.Directory.Create(); //if Directory doesn't exist, create it
            }
        }

        
        public static string GetFilenameFromLogwriter(List<ITraceWriter> writers)
        {
            // Returns the current file name of the first FileLog, or null when the list holds
            // none. Asking may generate a name if none exists yet.
            FileLog writer = (FileLog)writers.Where(x => x is FileLog).FirstOrDefault();

            return writer?.get_LogFilename(false);
        }

    }
}
