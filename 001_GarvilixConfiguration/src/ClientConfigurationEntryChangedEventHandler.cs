/*
 * Signature for handlers of the manager's per-row configuration change event.
 */
namespace Garvilix.Configuration
{
    public delegate void ClientConfigurationEntryChangedEventHandler(object sender, ClientConfigurationEntryChangedEventArgs e);
}
