namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// A page of the configuration tool. MainForm hands every page the configuration row on load,
    /// and asks every page to write its edits back into that row before the row is saved.
    /// </summary>
    public interface IConfigurationDialog
    {
        /// <summary>
        /// Fills the page from the row; the page keeps the row for SaveConfiguration.
        /// </summary>
        void LoadConfiguration(ConfigData.ConfigRow configuration);

        /// <summary>
        /// Writes the page's edits into the row given to LoadConfiguration. Runs on a thread-pool
        /// thread; an exception stops the save and brings the page into view.
        /// </summary>
        void SaveConfiguration();
    }
}
