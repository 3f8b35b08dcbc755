/*
 * Base control for one configuration page that edits several rows at once. The manager hands it
 * the shared row list, then rebuilds the multiple-value cache and calls UpdateUI. Helpers turn
 * columns whose values differ across rows into an indeterminate checkbox or a "Multiple" combo
 * entry. The manager calls SaveConfiguration before it checks row states.
 */
using static Garvilix.Server.ClientConfiguration;
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Garvilix.Configuration.UI
{
    public class ClientConfigurationDialog : System.Windows.Forms.UserControl
    {
        protected IReadOnlyList<Garvilix.Server.ClientConfiguration.ClientConfigurationRow> ConfigurationElements
        {
            get;
            private set;
        }

        public virtual string Title
        {
            get { return ""; }
        }

        public System.Drawing.Image Image
        {
            get { return null; }
        }

        /// <summary>
        /// Holds only columns whose values differ across rows; a missing key means all rows agree.
        /// </summary>
        private readonly System.Collections.Generic.Dictionary<string, bool> _MultipleValueCache = new System.Collections.Generic.Dictionary<string, bool>();

        protected int ConfigurationRowCount => ConfigurationElements.Count;

        protected Garvilix.Server.ClientConfiguration.ClientConfigurationRow this[int index] => ConfigurationElements[index];

        protected bool HasMultipleValues(string columnName) => _MultipleValueCache.ContainsKey(columnName) && _MultipleValueCache[columnName];

        protected CheckState GetTriState(string columnName)
        {
            if(HasMultipleValues(columnName))
                return CheckState.Indeterminate;

            // With no mixed values, row 0 speaks for all rows; this needs at least one row and a
            // bool value.
            var val = (bool)this[0][columnName];
            if(!val)
                return CheckState.Unchecked;
            return CheckState.Checked;
        }

        internal void UpdateMultipleValueCache()
        {
            // Cleared first, so an empty row list leaves no column marked as mixed.
            _MultipleValueCache.Clear();
            if(ConfigurationRowCount == 0)
                return;
            var cols = this[0].Table.Columns.Count;
            var isUndet = new bool[cols];
            foreach(var row in ConfigurationElements)
                for(int i = 0; i < cols; i++)
                    if(!isUndet[i])
                        if(this[0].IsNull(i) && !row.IsNull(i) || !this[0][i].Equals(row[i]))
                            isUndet[i] = true;

            for(int i = 0; i < cols; i++)
                if(isUndet[i])
                    _MultipleValueCache[this[0].Table.Columns[i].ColumnName] = true;
        }

        /// <summary>
        /// The -1 check comes first because SelectedItem is null when nothing is selected.
        /// </summary>
        protected bool IsUndetermined(ComboBox box) => box.SelectedIndex != -1 && box.SelectedItem.Equals("Multiple");
        protected bool IsUndetermined(CheckBox checkbox) => checkbox.CheckState == CheckState.Indeterminate;

        protected void EnsureMultipleSelectionEntry(ComboBox box)
        {
            var i = box.Items.IndexOf("Multiple");
            // The entry is added only once, however often this is called.
            if(i == -1)
                i = box.Items.Add("Multiple");
            box.SelectedIndex = (i);
        }

        protected void SelectComboBoxItemByStringValue(ComboBox box, string value)
        {
            // A value not in the list gives -1, which clears the selection.
            box.SelectedIndex = box.Items.IndexOf(value);
        }

        protected void DeleteMultipleSelectionEntry(ComboBox box)
        {
            if(box.Items.Contains("Multiple"))
                box.Items.Remove("Multiple");
        }

        internal void Initialize(IReadOnlyList<ClientConfigurationRow> configuration)
        {
            this.ConfigurationElements = configuration;
        }

        protected internal virtual void SaveConfiguration()
        {
        }

        protected internal virtual void UpdateUI()
        {
        }
    }
}
