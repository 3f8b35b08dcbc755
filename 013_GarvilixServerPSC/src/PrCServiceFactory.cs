
/*
 * Lazily creates one PrCService per factory instance and returns it on later calls; the trace log
 * and settings from later calls are ignored.
 */
namespace Garvilix.Server.PSC
{
    public class PrCServiceFactory
    {
        private IPrCService _prcServiceSingleton;

        public IPrCService GetPrCService(ref ITraceLog _traceLog, ConfigData.ConfigRow serverSettings)
        {
            if (_prcServiceSingleton == null)
            {
                _prcServiceSingleton = new PrCService(ref _traceLog, serverSettings);
            }

            return _prcServiceSingleton;
        }
    }
}
