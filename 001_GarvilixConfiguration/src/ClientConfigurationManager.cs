/*
 * Holds the configuration rows being edited and the dialogs that edit them, and raises a change
 * event for each modified row on save. Every registered dialog gets this same list instance, so
 * changing its contents is seen by all of them. Saving lets each dialog write its controls into
 * the rows before row states are checked.
 */
using System;
using Garvilix.Configuration.UI;

namespace Garvilix.Configuration
{
    public class ClientConfigurationManager
    {
        private readonly System.Collections.Generic.List<Garvilix.Server.ClientConfiguration.ClientConfigurationRow> _ConfigurationElements = new System.Collections.Generic.List<Garvilix.Server.ClientConfiguration.ClientConfigurationRow>();
        private readonly System.Collections.Generic.List<ClientConfigurationDialog> _ConfigurationDialogs = new System.Collections.Generic.List<ClientConfigurationDialog>();

        public event ClientConfigurationEntryChangedEventHandler ClientConfigurationEntryChanged;

        private void OnClientConfigurationEntryChanged(ClientConfigurationEntryChangedEventArgs e)
        {
            this.ClientConfigurationEntryChanged?.Invoke(this, e);
        }


        public void ClearConfigurationElements(bool saveChanges)
        {
            if(saveChanges)
                SaveChanges();
            _ConfigurationElements.Clear();
        }

        public void RegisterConfigurationDialog(ClientConfigurationDialog dialog)
        {
            _ConfigurationDialogs.Add(dialog);
            // The dialog keeps the live list, but its multiple-value cache is only filled on the
            // next ChangeConfigurationElements.
            dialog.Initialize(_ConfigurationElements);
        }

        public void SaveChanges()
        {
            if(_ConfigurationElements.Count == 0) // dont notify to prevent flooding when there are nothing to save
                return;

            // Dialogs write first so that their edits are reflected in RowState before it is
            // checked below.
            foreach (var dialog in _ConfigurationDialogs)
                dialog.SaveConfiguration();
            
            foreach (var row in _ConfigurationElements)
                if(row.RowState != System.Data.DataRowState.Unchanged) // dont notify if there are no changes
                    OnClientConfigurationEntryChanged(new ClientConfigurationEntryChangedEventArgs(row));
        }

        public void ChangeConfigurationElements(System.Collections.Generic.IEnumerable<Garvilix.Server.ClientConfiguration.ClientConfigurationRow> elements, bool saveChanges)
        {
            if(elements == null)
                throw new ArgumentNullException(nameof(elements));
            // Any save runs here, while the old rows are still in the list.
            ClearConfigurationElements(saveChanges);
            foreach(var element in elements)
                _ConfigurationElements.Add(element);

            foreach(var dialog in _ConfigurationDialogs)
            {
                // The cache is rebuilt from the new rows before UpdateUI runs.
                dialog.UpdateMultipleValueCache();
                dialog.UpdateUI();
            }
        }

        public void Remove(Guid id)
        {
            // Removes every row whose UserGUID matches; an unknown id removes nothing.
            _ConfigurationElements.RemoveAll((e)=> e.UserGUID == id);
        }
    }
}
