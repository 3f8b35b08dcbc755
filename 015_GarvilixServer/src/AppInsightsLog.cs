/*
 * Sends log entries to Application Insights as trace and exception telemetry. Each entry is tagged
 * with the Kubernetes namespace read from the environment and, once they are set, the run GUID and
 * the user context. The constructor builds a private dependency-injection container only to obtain
 * a TelemetryClient. SetUserCtx and SetRunGuid store values that later writes read, and Dispose
 * flushes whatever the client still holds.
 */
using System;
using Microsoft.ApplicationInsights;
using Microsoft.ApplicationInsights.DataContracts;
using Microsoft.Extensions.Configuration;
using Microsoft.Extensions.DependencyInjection;

namespace Garvilix.Server
{
    internal class AppInsightsLog : ITraceWriter
    {
        private TelemetryClient appInsights;
        private IUserSynchronizationContext userCtx;
        private Guid runGuid;
        string k8sNamespace;
    
        public AppInsightsLog()
        {
            // The empty configuration and the local service collection exist only so the
            // worker-service telemetry registration can build a TelemetryClient, using the
            // instrumentation key from the environment.
            IConfiguration Configuration = new ConfigurationBuilder().Build();
            var services = new ServiceCollection();

            services.AddSingleton(Configuration);
            services.AddApplicationInsightsTelemetryWorkerService(Environment.GetEnvironmentVariable("APPINSIGHTS_INSTRUMENTATIONKEY"));

            ServiceProvider serviceProvider = services.BuildServiceProvider();
            appInsights = serviceProvider.GetRequiredService<TelemetryClient>();
          
            // Until SetRunGuid is called, every entry carries the string of Guid.Empty as RunGuid.
            runGuid = Guid.Empty;
            k8sNamespace = Environment.GetEnvironmentVariable("K8S_NAMESPACE");

        }



        /// <summary>
        /// The ref parameter is only read. The current object is stored, so later changes to that
        /// object are seen here, but a later reassignment of the caller's variable is not.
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
        /// Each level maps to the severity of the same name, and any unlisted value falls back to
        /// Information.
        /// </summary>
        private SeverityLevel ConvertLogEntryType(LogEntryType traceLevel)
        {
            switch (traceLevel)
            {
                case LogEntryType.Critical:
                    return SeverityLevel.Critical;
                case LogEntryType.Warning:
                    return SeverityLevel.Warning;
                case LogEntryType.Error:
                    return SeverityLevel.Error;
                case LogEntryType.Verbose:
                    return SeverityLevel.Verbose;
                case LogEntryType.Information:
                    return SeverityLevel.Information;
                default:
                    return SeverityLevel.Information;
            }
        }


        public void WriteMessage(string message, LogEntryType traceLevel)
        {            
            // Each entry is marked as sampled in, so proactive sampling keeps it. When no user
            // context has been set, CycleNumber and EMail are added with null values.
            TraceTelemetry traceTelemetry = new TraceTelemetry
            {
                Message = message,
                ProactiveSamplingDecision = SamplingDecision.SampledIn,
                SeverityLevel = ConvertLogEntryType(traceLevel)        
            };

            traceTelemetry.Properties.Add("NAMESPACE", k8sNamespace);
            traceTelemetry.Properties.Add("RunGuid", runGuid.ToString());
            traceTelemetry.Properties.Add("CycleNumber", userCtx?.CycleNumber.ToString());
            traceTelemetry.Properties.Add("EMail", userCtx?.EMail);
            appInsights.TrackTrace(traceTelemetry);
        }

        /// <summary>
        /// Sends two items: a trace whose text is the message, a colon and ex.Message, and an
        /// exception telemetry that carries the full exception. The exception telemetry has
        /// UserSettings but no RunGuid. ex must not be null.
        /// </summary>
        public void WriteTrace(Exception ex, string message, LogEntryType traceLevel)
        {

            string logMessage = message + ": " + ex.Message;
            WriteMessage(logMessage, traceLevel);

            ExceptionTelemetry exceptionTelemetry = new ExceptionTelemetry()
            {
                Exception = ex,             
                Message = message,
                ProactiveSamplingDecision = SamplingDecision.SampledIn,               
                SeverityLevel = ConvertLogEntryType(traceLevel)
            };

            exceptionTelemetry.Properties.Add("NAMESPACE",k8sNamespace);
            exceptionTelemetry.Properties.Add("CycleNumber", userCtx?.CycleNumber.ToString());
            exceptionTelemetry.Properties.Add("EMail", userCtx?.EMail);
            exceptionTelemetry.Properties.Add("UserSettings", userCtx?.UserSettings.ToString());

            appInsights.TrackException(exceptionTelemetry);

        }

        /// <summary>
        /// Flushes the telemetry the client still buffers, so entries are not lost when the writer
        /// is dropped.
        /// </summary>
        public void Dispose()
        {
            appInsights.Flush();
        }

    }
}
