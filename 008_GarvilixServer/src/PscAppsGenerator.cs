/*
 * Turns a set of abos into a dataset of apps with a producer–consumer pipeline. Reader threads
 * take abos from a shared queue, read each one's timephased work data, and push (abo, work data)
 * pairs onto a second queue. A single creator thread drains that queue in batches and passes each
 * pair to a splitting machine, whose finalized dataset becomes the result. Both queues are shared
 * by reference and guarded by locking the queue objects themselves. The static HealthMonitor flags
 * coordinate the run: Abort stops the loops, ReadWorkDataCompleted tells the creator that reading
 * is over, and Exception carries a failure back to GenerateApps.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Threading;
using Garvilix.Server.PSC;
using Garvilix.Common;
using Garvilix.Common.Extensions;

namespace Garvilix.Server
{
    /// <summary>
    /// Owns both queues and all worker threads, and runs them once per GenerateApps call; the same
    /// instance can be reused for several runs because each run resets the queues, flags and
    /// result.
    /// </summary>
    public class PscAppsGenerator : IDisposable
    {
        /// <summary>
        /// Input side of the pipeline; only the reader threads consume it.
        /// </summary>
        private Queue<datasetAbos.AbosRow> _aboQueue;
        /// <summary>
        /// Hand-off between readers (producers) and the creator (consumer); every access on either
        /// side locks this queue instance.
        /// </summary>
        private Queue<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>> _workDataQueue;
        private List<TimephasedDataReaderThread> _timephasedDataReaders;
        private PscAppsCreatorThread _appsCreator;
        private PscAppsGeneratorResult _result;
        private ITraceLog _traceLog;

        public PscAppsGenerator(ref ITraceLog traceLog, HSC hsc, Guid psInstanceGuid)
        {
            _aboQueue = new Queue<datasetAbos.AbosRow>();
            _workDataQueue = new Queue<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>>();
            // The creator receives only the work data queue, never the abo queue, so it learns
            // that reading has ended only through HealthMonitor.ReadWorkDataCompleted.
            _appsCreator = new PscAppsCreatorThread(ref traceLog, _workDataQueue, hsc.IHDA, psInstanceGuid, hsc.ServerSettings);
            _traceLog = traceLog;

            CreateTimephasedDataReaders(hsc);
        }

        private void CreateTimephasedDataReaders(HSC hsc)
        {
            _timephasedDataReaders = new List<TimephasedDataReaderThread>();
            // Exactly one reader is created here, but the rest of the class iterates the list, so
            // adding readers needs no other change.
            _timephasedDataReaders.Add(new TimephasedDataReaderThread(_aboQueue, _workDataQueue, hsc.ServerSettings));
        }

        /// <summary>
        /// The steps must run in this order: the queues and flags are reset before any thread
        /// starts, and apps are collected only after every thread has finished. The stopwatch
        /// covers everything except gathering the statistics.
        /// </summary>
        public PscAppsGeneratorResult GenerateApps(IEnumerable<datasetAbos.AbosRow> abos, ref IUserSynchronizationContext context)
        {
            Stopwatch stopwatch = new Stopwatch();

            stopwatch.Start();

            InitializeProcess(abos, ref context);
            StartThreads();
            WaitThreadsToComplete();
            CollectApps();

            stopwatch.Stop();

            CollectStatistics(stopwatch);

            return _result;
        }

        private void InitializeProcess(IEnumerable<datasetAbos.AbosRow> abos, ref IUserSynchronizationContext context)
        {
            // The abo queue is cleared separately inside EnqueueAbos; together these keep
            // leftovers from an earlier run out of this one.
            _workDataQueue.Clear();
            EnqueueAbos(abos);

            SetWorkerThreadsContext(ref context);

            // Reset before the threads start; if the flag were still true from a previous run, the
            // creator's loop would exit immediately.
            HealthMonitor.ReadWorkDataCompleted = false;
            HealthMonitor.Exception = null;

            _result = new PscAppsGeneratorResult();
            _result.Statistics = new GenerateAppsStatistics();
            _result.Statistics.AbosCount = abos.Count();
        }

        private void SetWorkerThreadsContext(ref IUserSynchronizationContext context)
        {
            foreach (var timephasedDataReaderWorker in _timephasedDataReaders)
            {
                // All readers and the creator share the same context object, so it must tolerate
                // use from several threads.
                timephasedDataReaderWorker.UserContext = context;
                timephasedDataReaderWorker.TraceLog = _traceLog;
            }

            _appsCreator.UserContext = context;
        }

        private void CollectStatistics(Stopwatch stopwatch)
        {
            _result.Statistics.MaxLoadForCreateApps = _appsCreator.MaxLoad;
            _result.Statistics.AvgLoadForCreateApps = _appsCreator.AvgLoad;
            _result.Statistics.DurationInMilliseconds = stopwatch.ElapsedMilliseconds;
            // Reads the dataset set by CollectApps, so this must run after it; when CollectApps
            // throws, this step is never reached.
            _result.Statistics.AppsCount = _result.PscApps.Apps.Rows.Count;
        }

        private void EnqueueAbos(IEnumerable<datasetAbos.AbosRow> abos)
        {
            _aboQueue.Clear();
            foreach (var abo in abos)
            {
                _aboQueue.Enqueue(abo);
            }
        }

        private void CollectApps()
        {
            // An exception recorded during the run is rethrown here on the caller's thread, so a
            // failed run produces no result.
            if (HealthMonitor.Exception != null)
            {
                throw HealthMonitor.Exception;
            }

            // The result receives a copy rather than the creator's own dataset instance.
            _result.PscApps = (datasetApps)_appsCreator.PscApps
                .Copy();            
        }

        private void WaitThreadsToComplete()
        {
            // Readers are awaited first so that every pair is already in the work data queue
            // before the flag below is raised.
            foreach (var w in _timephasedDataReaders)
            {
                w.WaitToComplete();
            }

            // Raising this flag earlier could let the creator take its single final drain while a
            // reader was still enqueuing, and that last pair would never be split.
            HealthMonitor.ReadWorkDataCompleted = true;

            _appsCreator.WaitToComplete();
        }

        private void StartThreads()
        {
            // The creator starts first so it can begin consuming as soon as the first reader
            // enqueues a pair.
            _appsCreator.Start();

            foreach (var w in _timephasedDataReaders)
            {
                w.Start();
            }
        }        

        public void Dispose()
        {
            if (_aboQueue != null)
            {
                _aboQueue.Clear();
                _aboQueue = null;
            }

            if (_workDataQueue != null)
            {
                _workDataQueue.Clear();
                _workDataQueue = null;
            }

            if (_timephasedDataReaders != null)
            {
                DisposeList(ref _timephasedDataReaders);
            }

            if (_appsCreator != null)
            {
                _appsCreator.Dispose();
                _appsCreator = null;
            }

            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Disposes every non-null element, then clears the list and, through ref, sets the
        /// caller's field to null, so a second Dispose skips it.
        /// </summary>
        private void DisposeList<T>(ref List<T> list)
            where T : IDisposable
        {
            if (list == null)
            {
                return;
            }

            foreach (var i in list.Where(i => i != null))
            {
                var d = (IDisposable)i;
                d.Dispose();
            }

            list.Clear();
            list = null;
        }
    }

    /// <summary>
    /// Consumer thread: polls the work data queue, splits each pair, and after reading ends drains
    /// once more and finalizes the apps dataset.
    /// </summary>
    public class PscAppsCreatorThread : WorkerThreadBase
    {
        private IAboSplittingMachine _splittingMachine;
        private Guid _psInstanceGuid;
        private datasetApps _pscApps;
        private Queue<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>> _workDataQueue;

        /// <summary>
        /// Largest batch size taken from the queue in one pass.
        /// </summary>
        private int _maxLoad;

        /// <summary>
        /// Sum and count of batch sizes, used to compute AvgLoad.
        /// </summary>
        private int _loadsSum;

        private int _loadsCount;

        public datasetApps PscApps
        {
            get
            {
                return _pscApps;
            }
        }

        public int MaxLoad
        {
            get
            {
                return _maxLoad;
            }
        }

        public double AvgLoad
        {
            get
            {
                // With no batches the average is 0 rather than a division by zero; for batches of
                // 3, 1 and 2 it is 6 / 3 = 2.0.
                if (_loadsCount == 0)
                {
                    return 0;
                }

                return (double)_loadsSum / _loadsCount;
            }
        }

        public PscAppsCreatorThread(ref ITraceLog _traceLog, Queue<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>> workDataQueue, 
            IHDA garvilixDatabase, Guid psInstanceGuid, ConfigData.ConfigRow serverSettings)
            : base()
        {
            _workDataQueue = workDataQueue;
            _psInstanceGuid = psInstanceGuid;
            // The content provider and the splitting machine share the same trace log, settings
            // and database.
            var appContentProvider = new AppContentProvider(ref _traceLog, serverSettings, garvilixDatabase);
            _splittingMachine = new AboSplittingMachine(ref _traceLog, serverSettings, garvilixDatabase, appContentProvider);
            this.serverSettings = serverSettings;
            this.TraceLog = _traceLog;
        }

        protected override void TryRun()
        {
            InitializeStatistics();

            // The splitting machine may replace the context through ref, so the possibly new value
            // is written back to the property.
            var userContext = UserContext;
            _splittingMachine.InitializeProcess(_psInstanceGuid, ref userContext);
            UserContext = userContext;

            // Polls with a 1 ms sleep when the queue is empty, so this loop never blocks on a
            // signal.
            while(!HealthMonitor.Abort && !HealthMonitor.ReadWorkDataCompleted)
            {
                if (IsDataPending())
                {
                    ProcessPendingData();
                }
                else
                {
                    Thread.Sleep(1);
                }
            }

            // After an abort nothing is finalized, and _pscApps keeps whatever it held before.
            if (!HealthMonitor.Abort)
            {
                // One drain is enough because readers had finished before ReadWorkDataCompleted
                // became true, so nothing more can arrive.
                if (IsDataPending())
                {
                    ProcessPendingData();
                }
                
                _pscApps = _splittingMachine.FinalizeProcess();
            }
        }

        private void InitializeStatistics()
        {
            _maxLoad = 0;
            _loadsCount = 0;
            _loadsSum = 0;
        }

        private bool IsDataPending()
        {
            lock (_workDataQueue)
            {
                return _workDataQueue.Any();
            }
        }

        private void ProcessPendingData()
        {
            var pendingData = DequeuePendingData();

            // Counts batches rather than individual pairs; a batch of 4 raises the count by 1 and
            // the sum by 4.
            UpdateStatistics(pendingData.Count);

            foreach (var i in pendingData)
            {
                SplitAbo(i);
            }
        }

        private void UpdateStatistics(int pendingDataCount)
        {
            _loadsCount++;
            _loadsSum += pendingDataCount;
            if (_maxLoad < pendingDataCount)
            {
                _maxLoad = pendingDataCount;
            }
        }

        private List<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>> DequeuePendingData()
        {
            List<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>> pendingData;

            // Taking the snapshot and clearing under one lock means a pair enqueued concurrently
            // lands either in this batch or in the next, and is never lost; splitting then runs
            // outside the lock, so readers are not blocked.
            lock (_workDataQueue)
            {
                pendingData = _workDataQueue.ToList();
                _workDataQueue.Clear();
            }

            return pendingData;
        }

        private void SplitAbo(KeyValuePair<datasetAbos.AbosRow, datasetWebWork> workData)
        {
            try
            {
                _splittingMachine.Split(workData.Key, workData.Value);                
            }
            catch (Exception ex)
            {                
                // Attaches a description of the failing abo, with sensitive data only if
                // LogSensitiveData allows it, then logs the exception and rethrows it; the rest of
                // the batch is not processed.
                ex.Data["Abo"] = Garvilix.Server.TraceLog.GetAboString(workData.Key, serverSettings.LogSensitiveData);
                TraceLog.Error(ex);
                throw;
            }
        }
    }

    public class GenerateAppsStatistics
    {
        private int _abosCount;
        public long DurationInMilliseconds { get; set; }

        /// <summary>
        /// For example, 5000 ms over 20 abos gives 250 ms; with zero abos it returns 0.
        /// </summary>
        public double AvgDurationPerAboInMilliseconds
        {
            get
            {
                if (_abosCount == 0)
                {
                    return 0;
                }
                return (double)DurationInMilliseconds / _abosCount;
            }
        }

        //Number of pending abos when CreateApps thread iterates its loop for a new pending (data has been read)
        public int MaxLoadForCreateApps { get; set; }
        public double AvgLoadForCreateApps { get; set; }

        public int AbosCount
        {
            get
            {
                return _abosCount;
            }
            set
            {
                _abosCount = value;
            }
        }

        public int AppsCount { get; set; }

        public override string ToString()
        {
            // The total duration is shown in seconds with one decimal, so 5000 ms prints as 5.0s.
            return string.Format("input abos: {0}; output apps: {1}; total duration: {2:0.0}s; avg. duration per abo: {3:0.0}ms; avg./max. pending abos for apps creator thread: {4:0.0}/{5}", 
                AbosCount, AppsCount, DurationInMilliseconds / 1000.0, AvgDurationPerAboInMilliseconds, AvgLoadForCreateApps, MaxLoadForCreateApps);
        }
    }

    public class PscAppsGeneratorResult
    {
        private datasetApps _pscApps;
        private GenerateAppsStatistics _statistics;

        public GenerateAppsStatistics Statistics
        {
            get
            {
                return _statistics;
            }
            set
            {
                _statistics = value;
            }
        }

        public datasetApps PscApps
        {
            get
            {
                return _pscApps;
            }
            set
            {
                _pscApps = value;
            }
        }
    }

    /// <summary>
    /// Stores only a start and a finish; the duration is always derived from these two.
    /// </summary>
    public class TimeInterval
    {
        private DateTime _start;
        private DateTime _finish;

        public DateTime Start
        {
            get
            {
                return _start;
            }
            set
            {
                _start = value;
            }
        }

        public DateTime Finish
        {
            get
            {
                return _finish;
            }
            set
            {
                _finish = value;
            }
        }        

        public double DurationInMinutes
        {
            get
            {
                return _finish.Subtract(_start).TotalMinutes;
            }

            // Moves the finish relative to the current start, so Start must be set first, as the
            // constructor does; with a start of 10:00 and 90 minutes, the finish becomes 11:30.
            set
            {
                _finish = _start.AddMinutes(value);
            }
        }        

        public TimeInterval()
        {
        }

        public TimeInterval(DateTime start, double durationInMinutes)
        {
            Start = start;
            DurationInMinutes = durationInMinutes;
        }
    }

    /// <summary>
    /// Producer thread: takes abos one at a time, reads their work data, and enqueues each result
    /// for the creator.
    /// </summary>
    public class TimephasedDataReaderThread : WorkerThreadBase
    {
        private ConfigData.ConfigRow _serverSettings;
        private Queue<datasetAbos.AbosRow> _aboQueue;
        private Queue<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>> _workDataQueue;
        
        public TimephasedDataReaderThread(Queue<datasetAbos.AbosRow> aboQueue, Queue<KeyValuePair<datasetAbos.AbosRow, datasetWebWork>> workDataQueue, 
            ConfigData.ConfigRow serverSettings) 
            : base()
        {
            _aboQueue = aboQueue;
            _workDataQueue = workDataQueue;
            _serverSettings = serverSettings;
        }        

        protected override void TryRun()
        {
            // The emptiness check and the dequeue take the lock separately, so another reader can
            // empty the queue in between; ProcessAbo's null check covers that case.
            while (!HealthMonitor.Abort && AnyAboLeft())
            {
                ProcessAbo();
            }
        }

        private void ProcessAbo()
        {
            var abo = DequeueAbo();

            if (abo == null)
            {
                return;
            }

            // Reading happens outside any lock, so other readers can dequeue while this one waits
            // on the read.
            var workData = ReadWorkData(abo);
            lock (_workDataQueue)
            {
                _workDataQueue.Enqueue(new KeyValuePair<datasetAbos.AbosRow, datasetWebWork>(abo, workData));
            }
        }

        private datasetAbos.AbosRow DequeueAbo()
        {
            lock (_aboQueue)
            {
                if (_aboQueue.Any())
                {
                    return _aboQueue.Dequeue();
                }
                else
                {
                    return null;
                }
            }
        }

        private bool AnyAboLeft()
        {
            lock (_aboQueue)
            {
                return _aboQueue.Any();
            }
        }

        private datasetWebWork ReadWorkData(datasetAbos.AbosRow abo)
        {
            // Only abos whose IsMyTask is set and true get their data read; any other abo still
            // gets an empty dataset and is enqueued, so the creator sees every abo.
            if (!abo.IsIsMyTaskNull() && abo.IsMyTask)
            {
                try
                {
                    // GetWorkType sits inside the try, so an unsupported SyncWorkType also comes
                    // out wrapped in the message below.
                    var wt = GetWorkType(abo);
                    return UserContext.Psc.AssignmentReadTD(UserContext.User, UserContext.UserSettings, abo, wt);
                }
                catch (Exception ex)
                {
                    var error = new System.Text.StringBuilder();
                    error.AppendLine("Garvilix has failed to read the timephased data of the assignment. The following was detected:");
                    error.AppendLine(ex.Message);

                    var newException = new Exception(error.ToString(), ex);
                    newException.Data["Abo"] = Garvilix.Server.TraceLog.GetAboString(abo, _serverSettings.LogSensitiveData);
                    throw newException;
                }
            }

            return new datasetWebWork();
        }

        private WorkType GetWorkType(datasetAbos.AbosRow abo)
        {
            // A value of 0 always yields normal work. A value of 2 yields regular work when
            // updates go to all users; otherwise an abo with UpdateNeeded gets normal work and any
            // other abo gets regular work. Every other value throws.
            switch (_serverSettings.SyncWorkType)
            {
                case 0:
                    return WorkType.TimephasedNormalWork;
                case 2:
                    if (_serverSettings.SendUpdateForAllUsers)
                    {
                        return WorkType.TimePhasedRegularWork;
                    }
                    else
                    {
                        return abo.UpdateNeeded ? WorkType.TimephasedNormalWork : WorkType.TimePhasedRegularWork;
                    }
                default:
                    throw new NotSupportedException("SyncWorkType other then 0 or 2 not supported. Please correct value in config.xml");
            }
        }
    }
}
