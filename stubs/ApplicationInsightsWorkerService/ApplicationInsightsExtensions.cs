// Stand-in for the Microsoft.ApplicationInsights.WorkerService package (not the real library):
// registers one TelemetryClient for the given instrumentation key.
using Microsoft.ApplicationInsights;
using Microsoft.ApplicationInsights.Extensibility;

namespace Microsoft.Extensions.DependencyInjection
{
    public static class ApplicationInsightsExtensions
    {
        public static IServiceCollection AddApplicationInsightsTelemetryWorkerService(this IServiceCollection services, string instrumentationKey)
        {
            var configuration = TelemetryConfiguration.CreateDefault();
            if (!string.IsNullOrEmpty(instrumentationKey))
            {
                configuration.ConnectionString = "InstrumentationKey=" + instrumentationKey;
            }
            services.AddSingleton(configuration);
            services.AddSingleton(new TelemetryClient(configuration));
            return services;
        }
    }
}
