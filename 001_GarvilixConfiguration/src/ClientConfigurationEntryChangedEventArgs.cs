/*
 * Carries the one configuration row a change event is about; the manager builds one per modified
 * row while saving, and the private parameterless constructor leaves the row-taking constructor as
 * the only public way to create it.
 */
using static Garvilix.Server.ClientConfiguration;

namespace Garvilix.Configuration
{
    public class ClientConfigurationEntryChangedEventArgs : System.EventArgs
    {
        private Garvilix.Server.ClientConfiguration.ClientConfigurationRow _Entry;

        public Garvilix.Server.ClientConfiguration.ClientConfigurationRow Entry
        {
            get { return _Entry; }
        }

        private ClientConfigurationEntryChangedEventArgs()
            : base()
        {
        }

        public ClientConfigurationEntryChangedEventArgs(Garvilix.Server.ClientConfiguration.ClientConfigurationRow entry)
        {
            _Entry = entry;
        }
    }
}
