/*
 * Lazily creates one PrCRepository per factory instance and returns it on every later call,
 * ignoring the settings passed on later calls.
 */
namespace Garvilix.Server.PSC
{
    internal class PrCRepositoryFactory
    {
        private IPrCRepository _prcRepositorySingleton;

        public IPrCRepository GetPrCRespository(ConfigData.ConfigRow serverSettings)
        {
            if (_prcRepositorySingleton == null)
            {
                _prcRepositorySingleton = new PrCRepository(serverSettings);
            }

            return _prcRepositorySingleton;
        }
    }
}
