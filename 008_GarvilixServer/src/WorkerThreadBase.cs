/*
 * Runs a subclass's TryRun once per Start call on a thread-pool thread, with a ManualResetEvent
 * that lets callers block until the run ends. Run logs any exception and stores it in
 * HealthMonitor instead of propagating it. The event is set in finally, so WaitToComplete returns
 * after both success and failure. The event starts unsignaled, and Dispose closes it and sets it
 * to null, after which WaitToComplete returns at once.
 */
using System;
using System.Threading;

namespace Garvilix.Server
{
    public abstract class WorkerThreadBase : IDisposable
    {
        private ManualResetEvent _resetEvent = new ManualResetEvent(false);
        protected ConfigData.ConfigRow serverSettings;
        private ITraceLog _traceLog;
        private IUserSynchronizationContext _userContext;
        protected abstract void TryRun();

        public IUserSynchronizationContext UserContext
        {
            get { return _userContext; }
            set {_userContext = value; }
        }

        public ITraceLog TraceLog
        {
            get { return _traceLog; }
            set { _traceLog = value; }
        }

        public void Start()
        {
            _resetEvent.Reset();
            ThreadPool.QueueUserWorkItem(new WaitCallback(Run));
        }
        public void WaitToComplete()
        {
            if (_resetEvent != null)
            {
                _resetEvent.WaitOne();
            }

        }

        private void Run(object stateInfo)
        {
            try
            {
                TryRun();
            }
            catch (Exception exc)
            {
                // TraceLog must be assigned before Start, because failures are reported through
                // it.
                _traceLog.Error(exc);
                HealthMonitor.Exception = exc;

            }
            finally
            {
                _resetEvent.Set();
            }
        }

        public void Dispose()
        {
            if (_resetEvent != null)
            {
                _resetEvent.Close();
                _resetEvent = null;
            }
            GC.SuppressFinalize(this);
        }
    }
}
