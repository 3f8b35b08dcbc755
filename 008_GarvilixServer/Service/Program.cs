using System;
using System.Threading;
using Mono.Unix;
using Mono.Unix.Native;

namespace Garvilix.Server.Service
{
    /// <summary>
    /// Start of the sync service: a console program that keeps one HSC for the process and runs
    /// its sync cycle every GarvilixIntervallSec until Ctrl-C (SIGINT) or SIGTERM.
    /// </summary>
    internal static class Program
    {
        private static int Main()
        {
            ITraceLog traceLog = new TraceLog(Caller.Application);
            var helper = new Helper(ref traceLog);
            traceLog.Init(helper.DiagnosticLoggingEnabled(), helper.GetLogLevel());

            HSC hsc;
            try
            {
                hsc = new HSC(Caller.Service, ref helper, ref traceLog);
            }
            catch (Exception ex)
            {
                traceLog.Error(ex, "Garvilix Server could not be started");
                Console.Error.WriteLine(ex);
                traceLog.Dispose();
                return 1;
            }

            traceLog.Information($"Garvilix Server started, sync interval {hsc.GarvilixTimerInterval / 1000} s");
            using (var timer = new Timer(hsc.GarvilixTimerElapsed, null, 0, hsc.GarvilixTimerInterval))
            {
                // Blocks until one of the signals arrives; the cycle runs on the timer's thread.
                UnixSignal.WaitAny(new[] { new UnixSignal(Signum.SIGINT), new UnixSignal(Signum.SIGTERM) });

                traceLog.Information("Garvilix Server stopping");
                hsc.IsStopping = true;
                timer.Change(Timeout.Infinite, Timeout.Infinite);
            }

            // A cycle that is running ends after its current user.
            do
            {
                Thread.Sleep(200);
            }
            while (hsc.IsRunning);

            hsc.Dispose();
            traceLog.Information("Garvilix Server stopped");
            traceLog.Dispose();
            return 0;
        }
    }
}
